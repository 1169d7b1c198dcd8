''' <summary>
''' Lets the user either insert a stored 3D drill pattern drawing into the open CAD document or
''' build a new pattern from selected entities and save it to a folder. The folder comes from the
''' "Pfad"/"DWG3D" value. LochbildVerzeichniseinlesn fills the list from the .DWG files found there,
''' shows a preview and the companion .TXT data through XdatenInfoAk, and a FileSystemWatcher runs
''' it again on each folder change. The aktuall flag stays False until Load has finished. Methods
''' that set controls in code clear and restore it, so change handlers neither write settings nor
''' re-enter validation. Erstellen wraps both modes in paired CAD save and restore calls and picks
''' the mode from the stored "W" value.
''' </summary>
Public Class Bohrbild3D
    Public Const Key As String = "3_BB"
    ''' <summary>
    ''' Gate for the change, move and menu handlers: False until the end of Load, and saved, cleared
    ''' and restored by WahlAktive and ErstellenPrüfen while they set controls.
    ''' </summary>
    Public aktuall As Boolean
    Public Const StartCode As String = "3_BB"
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle
    Private Sub Bohrbild3D_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        ' User-changeable values are set with Reg.Vorgabe, while the width and height bounds below
        ' are written with Reg.Schreiben on every load; Hmin and Hmax are both 600, so only the
        ' width has a range.
        Reg.Vorgabe(Key, "L", 0) 'Vorgaben
        Reg.Vorgabe(Key, "T", 0)
        Reg.Schreiben(Key, "Wmin", 295)
        Reg.Schreiben(Key, "Wmax", 650)
        Reg.Schreiben(Key, "Hmin", 600)
        Reg.Schreiben(Key, "Hmax", 600)
        ' Defaults: mode 1 (insert) for "W" and format 1 (fields 1 to 3) for the "F" info filter
        ' used by XdatenInfoAk.
        Reg.Vorgabe(Key, "W", 1)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "D_Lpos", 0)
        Reg.Vorgabe(Key, "D_Namen", "Bohrbild 001")
        Reg.Vorgabe(Key, "F", 1)
        Me.Text = Sp.BB3(0) & Programm.Überschrift

        NamenT.Text = "Zeichnungsnamen eingeben:"
        ErstellenAnzeige.Text = ""
        Ha.Text = Sp.AL3(0)
        Ma.Text = Sp.AL3(1)

        F0.Text = "nur Bezeichnung"
        F1.Text = "Bezeichnung und Maße"
        F2.Text = "alles"


        Me.Visible = False 'Einstellen
        ' Tooltips and the control box are switched on only when the "Einstellungen"/"mTT" value
        ' is true; otherwise the tooltip component is deactivated and no tooltip text is set.
        If Reg.Lesen("Einstellungen", "mTT") Then
            Me.ControlBox = True
            TT.Active = True
            W1.ToolTipText = "Füge ein 3D² Bohrbild in einen Festkörper ein."
            W2.ToolTipText = "Erstellt ein 3D² Bohrbild aus 3D²-Elemente und speichert es ab."
            TT.SetToolTip(Zeichen_D, "Sonderzeichen am Cursor einfügen (Strg + D)")
            TT.SetToolTip(Zeichen_G, "Sonderzeichen am Cursor einfügen (Strg + G)")
            TT.SetToolTip(VorSchauBild, Sp.Alle(67))
            TT.SetToolTip(ListeErstellen, "Zeichnungsnamen zum Einfügen wählen")
            mnuEimCadÖffnen.ToolTipText = "Öffnet die markierte Zeichnung um Sie in BricsCAD zubearbeiten"
            mnuElöschen.ToolTipText = "Löscht die markierte Zeichnung mit Vorschau"
            mnuEkopieren.ToolTipText = "Kopiert den markierten Listentext als neuen Zeichnungsnameneingabe (erstellen)"
            mnuEumbenennen.ToolTipText = "Benennent die markierte Zeichnung um"
            mnuEzpWechseln.ToolTipText = "Wählt einen neuen Zeichnungspfad" & vbNewLine & Reg.Lesen("Pfad", "DWG3D").ToString
            mnuEzpÖffnen.ToolTipText = "Zeigt das Zeichnungverzeichnis mit dem Explorer an"
            TT.SetToolTip(XdatenInfo, "Zeigt Informationen des Bohrbildes an")
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsOnlineBil.ToolTipText = Sp.OB(0) & vbNewLine & Sp.OB(17)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            Me.ControlBox = False
            TT.Active = False
        End If

        mnuE.Cursor = Cursors.Hand
        W.Cursor = Cursors.Hand
        ' aktuall is still False here, so restoring the name and the checkboxes below does not run
        ' ErstellenPrüfen or write the values back through their change handlers.
        Namen.Text = Reg.Lesen(Key, "D_Namen")


        Ha.Checked = Reg.Lesen("Einstellungen", "Ha3D")
        Ma.Checked = Reg.Lesen("Einstellungen", "Ma3D")

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        ' WahlAktive also writes the value back under "W", which Erstellen later reads to choose
        ' between inserting and creating.
        WahlAktive(Reg.Lesen(Key, "W"))

        ' A stored "F" outside 0 to 2 leaves all three format buttons unchecked.
        Select Case CInt(Reg.Lesen(Key, "F"))
            Case 0
                F0.Checked = True
            Case 1
                F1.Checked = True
            Case 2
                F2.Checked = True
        End Select

        ' aktuall becomes True only after the window has been adjusted, so from here on the
        ' handlers store changes.
        Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, "") : aktuall = True
    End Sub
    Private Sub Bohrbild3D_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' FileSystemWatcher.Path throws for a folder that does not exist, so it is set only after
        ' a successful read. Otherwise a new folder is asked for. The watcher maps no "\" (Mono),
        ' so its path gets the system's separator.
        If LochbildVerzeichniseinlesn() = True Then
            FSW_Bohrbild.Path = Reg.Lesen("Pfad", "DWG3D").ToString.Replace("\", IO.Path.DirectorySeparatorChar)
        Else
            neuesVerzeichnisWählen()
        End If
        ' Runs after the list has been read (or a new folder chosen), so the name colour and
        ' message reflect the current list.
        ErstellenPrüfen()
        Fu3D.HilfslinieEinAus(Ha)
        Fu3D.MittellinieEinAus(Ma)

        Fu.Anhalten(0.1)
        ' The list is disabled only through AnzeigeEinfügen(False), i.e. when the folder is
        ' missing or holds no .DWG file; then the online library is offered after the
        ' "OB"/"Programm" value is set to "BB".
        If ListeErstellen.Enabled = False Then
            If MsgBox("Es sind keine Bohrbilder vorhanden!" & vbNewLine & vbTab & "Erstellen Sie ein Bohrbilder oder " & vbNewLine & _
                      vbNewLine & "Möchten Sie Bohrbilder downloaden?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + _
                      MsgBoxStyle.MsgBoxSetForeground, Me.Text) = MsgBoxResult.Yes Then : Reg.Schreiben("OB", "Programm", "BB") : OnlineBibliothek.ShowDialog()
            End If
        End If

    End Sub
    Private Sub Bohrbild3D_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("3d2_bohrbild.html")
    End Sub
    Private Sub Closed_Form(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Fu.StarteBefehl(Me, Nothing)
    End Sub
    Private Sub Übersicht_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Fu.SchließePmKomplett()
    End Sub
    Private Sub Bohrbild3D_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' Moves during Load, including those from Fu.FensterAnpassen, are not passed on because
        ' aktuall is still False then.
        If aktuall = True Then Fu.FormMove(Me)
    End Sub
    Private Sub ha_CheckedChanged(sender As Object, e As EventArgs) Handles Ha.CheckedChanged
        ' After Load, each toggle is stored under "Einstellungen"/"Ha3D" and applied at once with
        ' Fu3D.HilfslinieEinAus.
        If aktuall = True Then : Reg.Schreiben("Einstellungen", "Ha3D", Ha.Checked) : Fu3D.HilfslinieEinAus(Ha) : End If
    End Sub
    Private Sub Ma_CheckedChanged(sender As Object, e As EventArgs) Handles Ma.CheckedChanged
        If aktuall = True Then : Reg.Schreiben("Einstellungen", "Ma3D", Ma.Checked) : Fu3D.MittellinieEinAus(Ma) : End If
    End Sub
    Private Sub VorSchauBild_Click(sender As Object, e As EventArgs) Handles VorSchauBild.Click
        Fu.ZoomBildAnzeigen(VorSchauBild.Tag, VorSchauBild.BackColor)
    End Sub
#Region "Vorlagen"
#Region "W"
    Private Sub W_Click(sender As Object, e As EventArgs) Handles W1.Click, W2.Click
        ' The Tag is passed late-bound; only 1 and 2 match a case in WahlAktive, any other value
        ' leaves panels and buttons unchanged but is still stored as "W".
        WahlAktive(sender.Tag)
    End Sub
    Private Sub W_DoubleClick(sender As Object, e As EventArgs) Handles W1.DoubleClick, W2.DoubleClick
        ' A double-click runs Erstellen in the mode stored under "W", which the preceding click
        ' has just set.
        Erstellen()
    End Sub
    ''' <summary>
    ''' Mode 1 shows the insert panel, the info box and the filter panel; mode 2 shows the create
    ''' panel and selects the name text. aktuall is cleared while the panels change and restored
    ''' before the radio states are set.
    ''' </summary>
    Private Sub WahlAktive(ByVal W As Short)
        Dim aktuallSpeicher As Boolean
        ' Both entries start False, so only the chosen mode's button ends up checked.
        Dim KnopfAktive(1) As Boolean
        aktuallSpeicher = aktuall
        aktuall = False
        Select Case W
            Case 1
                KnopfAktive(0) = True
                PanelEinfügen.Visible = True
                PanelErstellen.Visible = False
                mnuTsOK.ToolTipText = "Füge ein 3D² Bohrbild in einen Festkörper ein."
                XdatenInfo.Visible = True
                PanelFilter.Visible = True
            Case 2
                KnopfAktive(1) = True
                PanelEinfügen.Visible = False
                PanelErstellen.Visible = True
                Namen.SelectAll()
                mnuTsOK.ToolTipText = "Erstellt ein 3D² Bohrbild aus 3D²-Elemente und speichert es ab."
                XdatenInfo.Visible = False
                PanelFilter.Visible = False
        End Select
        aktuall = aktuallSpeicher
        W1.Checked = KnopfAktive(0)
        W2.Checked = KnopfAktive(1)
        Reg.Schreiben(Key, "W", W)
    End Sub
#End Region
#Region "Menü"
    Private Sub Liste_Click(sender As Object, e As EventArgs) Handles ListeErstellen.Click
        Dim VerzeichnisNamen As String
        VerzeichnisNamen = Reg.Lesen("Pfad", "DWG3D")
        ' The stored position is reused by LochbildVerzeichniseinlesn when the sorted list is
        ' rebuilt.
        Reg.Schreiben(Key, "D_Lpos", ListeErstellen.SelectedIndex)
        ' The folder value is joined to the entry name without a separator, so it has to end with
        ' "\", which neuesVerzeichnisWählen ensures; the preview gets the path without extension.
        Fu.BildAnzeigen(VerzeichnisNamen & ListeErstellen.SelectedItem.ToString, VorSchauBild)
        XdatenInfoAk()
    End Sub
    Private Sub Liste_DoubleClick(sender As Object, e As EventArgs) Handles ListeErstellen.DoubleClick
        Erstellen()
    End Sub
    Private Sub mnuEimCadÖffnen_Click(sender As Object, e As EventArgs) Handles mnuEimCadÖffnen.Click
        Dim P As Short = ListeErstellen.SelectedIndex
        Dim STemp, VerzeichnisNamen, ListeEintrag As String
        'DWG öffnen
        VerzeichnisNamen = Reg.Lesen("Pfad", "DWG3D")
        ' The list holds names without extension, so ".DWG" is appended to open the drawing; it is
        ' opened only when CAD.Start returns True.
        ListeEintrag = ListeErstellen.SelectedItem
        STemp = VerzeichnisNamen & ListeEintrag & ".DWG"

        If CAD.Start(False, False) Then : CAD.DocOpen(STemp) : End If
    End Sub
    Private Sub mnuEumbenennen_Click(sender As Object, e As EventArgs) Handles mnuEumbenennen.Click
        Bohrbild3Dumbenennen.ShowDialog()
    End Sub
    Private Sub mnuElöschen_Click(sender As Object, e As EventArgs) Handles mnuElöschen.Click
        'Pfadnamen lesen
        Dim VerzeichnisNamen As String = Reg.Lesen("Pfad", "DWG3D")

        'Listefeld Namen
        Dim ListeEintrag As String = ListeErstellen.SelectedItem
        ' Base path without extension; each delete below appends its own, and the three files
        ' share the list entry's name.
        Dim DateiName As String = VerzeichnisNamen & ListeEintrag

        If MsgBox("Möchten Sie die gewählte Zeichnung löschen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxSetForeground, Me.Text) = MsgBoxResult.Yes Then
            'löschen
            Try
                ' The .TXT and .WMF may be missing, so their errors are ignored, and only a failed
                ' .DWG delete is reported. Removing the .DWG triggers the watcher, which reloads
                ' the list. FileIO.FileSystem, because Mono's My.Computer.FileSystem.DeleteFile with
                ' these three arguments deletes a directory.
                FileIO.FileSystem.DeleteFile(DateiName & ".TXT", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
            Catch ex As Exception
            End Try
            Try
                FileIO.FileSystem.DeleteFile(DateiName & ".WMF", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
            Catch ex As Exception
            End Try
            Try
                FileIO.FileSystem.DeleteFile(DateiName & ".DWG", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
            Catch ex As Exception
                MsgBox("Fehler beim Löschen einer Zeichnung" & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, Me.Text)
            End Try
        End If
    End Sub
    Private Sub mnuEkopieren_Click(sender As Object, e As EventArgs) Handles mnuEkopieren.Click
        ' Copying an existing entry makes the name equal to a list item, so the TextChanged
        ' handler runs ErstellenPrüfen, which turns the name red with "Der Zeichnungsname schon
        ' ist vorhanden".
        Namen.Text = ListeErstellen.SelectedItem
    End Sub
    Private Sub mnuEzpWechseln_Click(sender As Object, e As EventArgs) Handles mnuEzpWechseln.Click
        ' After the folder change the name is checked again against the newly read list.
        neuesVerzeichnisWählen()
        ErstellenPrüfen()
    End Sub
    Private Sub mnuEzpÖffnen_Click(sender As Object, e As EventArgs) Handles mnuEzpÖffnen.Click
        Try
            ' The Windows folder is taken as the parent of the system directory, e.g.
            ' C:\Windows\System32 gives C:\Windows and the command "C:\Windows\explorer.exe
            ' /e,<folder>"; any failure shows Sp.ND(41).
            Dim STemp As String = New System.IO.DirectoryInfo(Environment.SystemDirectory).Parent.FullName
            Dim SPfadName As String = Reg.Lesen("Pfad", "DWG3D")
            Shell(STemp & "\explorer.exe /e," & SPfadName, AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox(Sp.ND(41), vbInformation + vbMsgBoxSetForeground, Me.Text)
        End Try
        ErstellenPrüfen()
    End Sub
    ''' <summary>
    ''' Rebuilds the list from the folder and returns True whenever the folder exists, even when it
    ''' holds no drawings; False only when it is missing, in which case Shown asks for a new folder.
    ''' Placeholder texts are added when there is nothing to list.
    ''' </summary>
    Private Function LochbildVerzeichniseinlesn() As Boolean
        Dim I As Short
        Dim VerzeichnisNamen As String
        Dim Dateiname As String
        Dim StartNamen As Short
        Dim EndNamen As Short

        VerzeichnisNamen = Reg.Lesen("Pfad", "DWG3D")
        Try
            ListeErstellen.Items.Clear()
        Catch ex As Exception
        End Try
        ' The list is sorted, so the stored "D_Lpos" index refers to a position in alphabetical
        ' order, not in GetFiles order.
        ListeErstellen.Sorted = True
        If System.IO.Directory.Exists(VerzeichnisNamen) Then
            ' "*.DWG" as the watcher's filter and the names built from the list: under Mono the
            ' pattern is case-sensitive.
            Dim files = My.Computer.FileSystem.GetFiles _
                    (VerzeichnisNamen, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.DWG")
            If files.Count = 0 Then
                AnzeigeEinfügen(False)
                ListeErstellen.Items.Add("Im Verzeichnis ist keine Zeichnungen!")
                XdatenInfo.Text = ""
            Else
                AnzeigeEinfügen(True)
                For I = 0 To files.Count - 1
                    ' Name between the last separator and the last dot: for "C:\BB\Platte 01.DWG"
                    ' the separator is at 6 and the dot at 16 (1-based), the length is 16 - 6 - 1
                    ' = 9, and Substring(6, 9) gives "Platte 01".
                    StartNamen = InStrRev(files.Item(I), IO.Path.DirectorySeparatorChar, -1, CompareMethod.Binary)
                    EndNamen = InStrRev(files.Item(I), ".", -1, CompareMethod.Binary)
                    EndNamen = EndNamen - StartNamen - 1
                    Dateiname = files.Item(I).Substring(StartNamen, EndNamen)
                    ListeErstellen.Items.Add(Dateiname)
                Next I
                Try
                    ' A stored index that is out of range throws, so the first entry is selected
                    ' and the stored position reset to 0. Setting SelectedIndex raises no Click,
                    ' so the preview and info are refreshed explicitly below.
                    ListeErstellen.SelectedIndex = Reg.Lesen(Key, "D_Lpos")
                Catch ex As Exception
                    ListeErstellen.SelectedIndex = 0
                    Reg.Schreiben(Key, "D_Lpos", 0)
                End Try
                Try
                    Fu.BildAnzeigen(VerzeichnisNamen & ListeErstellen.SelectedItem.ToString, VorSchauBild)
                Catch ex As Exception
                    ' If the selection cannot be shown, the preview is called with an empty path
                    ' instead.
                    Fu.BildAnzeigen("", VorSchauBild)
                End Try

                XdatenInfoAk()
            End If
            ErstellenPrüfen()
            LochbildVerzeichniseinlesn = True
        Else
            AnzeigeEinfügen(False)
            ListeErstellen.Items.Add("Das Verzeichniss ist nicht vorhanden!")
            ErstellenPrüfen()
            LochbildVerzeichniseinlesn = False
        End If
    End Function
    ''' <summary>
    ''' Enables or disables every control that needs a selected drawing; Shown uses the list's
    ''' Enabled state to decide whether to offer downloads.
    ''' </summary>
    Private Sub AnzeigeEinfügen(Ein As Boolean)
        ListeErstellen.Enabled = Ein
        mnuEimCadÖffnen.Enabled = Ein
        mnuEumbenennen.Enabled = Ein
        mnuElöschen.Enabled = Ein
        mnuEkopieren.Enabled = Ein
        VorSchauBild.Visible = Ein
    End Sub
    ''' <summary>
    ''' Builds the info text from the .TXT beside the selected drawing. Records are split at "♪" and
    ''' fields at "|", and field 0 is never shown. A missing file, or a record with fewer fields
    ''' than J1 requires, throws, and the catch empties the whole text, header included.
    ''' </summary>
    Private Sub XdatenInfoAk()
        Dim SPfadName As String = Reg.Lesen("Pfad", "DWG3D")
        Dim TextTemp As String
        Dim Texte() As String
        Dim TeilText() As String
        Dim J As Integer = 0
        Dim K As Integer
        Dim J1 As Integer
        If ListeErstellen.SelectedItem Is Nothing Then
            XdatenInfo.Text = ""
            Exit Sub
        End If
        ' Header: a blank line, the drawing name, then another blank line before the records.
        XdatenInfo.Text = vbNewLine & _
                          ListeErstellen.SelectedItem.ToString & vbNewLine & _
                          vbNewLine
        Try
            Dim Buchstabe As Integer
            TextTemp = System.IO.File.ReadAllText(SPfadName & ListeErstellen.SelectedItem.ToString & ".TXT")
            TeilText = TextTemp.Split("♪")
            For J = 0 To TeilText.Length - 1
                Texte = TeilText(J).Split("|")
                XdatenInfo.Text = XdatenInfo.Text & "  - "
                ' "F" picks the last field shown: 0 shows field 1 only, 1 shows fields 1 to 3 and
                ' 2 shows all. Any other value keeps J1 at its start value 0, so no fields appear.
                Select Case CInt(Reg.Lesen(Key, "F"))
                    Case 0 : J1 = 1
                    Case 1 : J1 = 3
                    Case 2 : J1 = Texte.Length - 1
                End Select

                For K = 1 To J1
                    If Texte(K) <> "" Then
                        Buchstabe = Asc(Texte(K).ToString.Substring(0, 1))
                        ' From field 4 on, a field starting with an ASCII capital (65 to 90) is
                        ' treated as a label and followed by "="; others get "_" turned into ","
                        ' and three spaces. With F = 2, "x|M8|10_5|20|D|8" gives "  - M8   10,5
                        ' 20   D=8   ".
                        If Buchstabe > 64 And Buchstabe < 91 And K > 3 Then
                            XdatenInfo.Text = XdatenInfo.Text & Texte(K).ToString & "="
                        Else
                            XdatenInfo.Text = XdatenInfo.Text & Texte(K).ToString.Replace("_", ",") & "   "
                        End If
                    End If
                Next K
                XdatenInfo.Text = XdatenInfo.Text & vbNewLine
            Next J
        Catch ex As Exception
            XdatenInfo.Text = ""
        End Try
    End Sub
#End Region
#Region "Reiter Erstellen"
    Private Sub D_Namen_TextChanged(sender As Object, e As EventArgs) Handles Namen.TextChanged
        ' Every edit of the name is validated only once Load has finished.
        If aktuall = True Then ErstellenPrüfen()
    End Sub
    Private Sub Zeichen_D_Click(sender As Object, e As EventArgs) Handles Zeichen_D.Click
        TextAmCursorEinfügen(Zeichen_D.Text)
    End Sub
    Private Sub Zeichen_G_Click(sender As Object, e As EventArgs) Handles Zeichen_G.Click
        TextAmCursorEinfügen(Zeichen_G.Text)
    End Sub
    ''' <summary>
    ''' Passes the name through Fu.SonderZeichenEntfernenErsetzen and writes it back, then compares
    ''' it with each list entry. It marks a match in red with a message; an empty name gets only a
    ''' message. aktuall is cleared so writing Namen.Text does not re-enter this method through
    ''' TextChanged. The name is stored under "D_Namen" in every case, empty included.
    ''' </summary>
    Private Sub ErstellenPrüfen()
        Dim Bohrbild As Short
        Dim NamenSchonVorhanden As Boolean
        Dim aktuallSpeicher As Boolean
        aktuallSpeicher = aktuall
        aktuall = False
        NamenSchonVorhanden = False
        Namen.Text = Fu.SonderZeichenEntfernenErsetzen(Namen.Text, "")
        If Namen.TextLength = 0 Then
            ErstellenAnzeige.Text = "Noch kein Zeichnungsname eingegeben"
        Else
            For Bohrbild = 0 To ListeErstellen.Items.Count - 1
                If ListeErstellen.Items(Bohrbild).ToString = Namen.Text Then
                    NamenSchonVorhanden = True
                End If
            Next Bohrbild
            If NamenSchonVorhanden = True Then
                Namen.ForeColor = Drawing.Color.Red
                ErstellenAnzeige.Text = "Der Zeichnungsname schon ist vorhanden"
            Else
                Namen.ForeColor = Drawing.Color.Black
                ErstellenAnzeige.Text = ""
            End If
        End If
        Reg.Schreiben(Key, "D_Namen", Namen.Text)
        aktuall = aktuallSpeicher

    End Sub
    ''' <summary>
    ''' Inserts at the caret and places the caret one character further, which fits the
    ''' single-character button texts; the insert raises TextChanged and so ErstellenPrüfen.
    ''' </summary>
    Private Sub TextAmCursorEinfügen(ByVal Text As String)
        With Namen
            Dim SZahl As Short
            SZahl = .SelectionStart
            .Text = .Text.Insert(SZahl, Text)
            .Focus()
            .SelectionStart = SZahl + 1
            .SelectionLength = 0
        End With
    End Sub
    Private Sub Bohrbild3D_KeyDown(sender As Object, e As KeyEventArgs) Handles Namen.KeyDown
        ' KeyData must equal the exact combination, so Ctrl+Shift+D or Ctrl+Alt+G insert nothing;
        ' the key event is not marked handled.
        Select Case e.KeyData
            Case Keys.Control Or Keys.D
                TextAmCursorEinfügen(Zeichen_D.Text)
            Case Keys.Control Or Keys.G
                TextAmCursorEinfügen(Zeichen_G.Text)
        End Select
    End Sub
    Private Sub F0_CheckedChanged(sender As Object, e As EventArgs) Handles F0.CheckedChanged, F1.CheckedChanged, F2.CheckedChanged
        If aktuall = True Then
            ' The button's Tag is stored as "F", so F0 to F2 must carry 0 to 2 to match the Select
            ' in Load and XdatenInfoAk.
            Reg.Schreiben(Key, "F", sender.Tag)
            XdatenInfoAk()
        End If
    End Sub
#End Region
#Region "mnuT"
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall = True Then
            ' The extended-view toggle is stored only after Load, while the fixed toggle below is
            ' stored on every click; both pass their mode letter to Fu.FensterAnpassen.
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, "E")
        End If
    End Sub
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, "F")
    End Sub
    Private Sub mnuTsOK_Click(sender As Object, e As EventArgs) Handles mnuTsOK.Click
        Erstellen()
    End Sub
    Private Sub mnuTsOnlineBil_Click(sender As Object, e As EventArgs) Handles mnuTsOnlineBil.Click
        Reg.Schreiben("OB", "Programm", "BB") : OnlineBibliothek.ShowDialog()
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared while minimizing so the resulting Move event is not passed to
        ' Fu.FormMove.
        aktuall = False : Me.WindowState = FormWindowState.Minimized : aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("3d2_bohrbild.html")
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub
#End Region
#Region "FSW_"
    Private Sub FSW_Bohrbild_Changed(sender As Object, e As System.IO.FileSystemEventArgs) Handles FSW_Bohrbild.Changed, FSW_Bohrbild.Created, FSW_Bohrbild.Deleted, FSW_Bohrbild.Renamed
        ' Each change, creation, deletion or rename rereads the whole folder, resets the list and
        ' its selection, and runs ErstellenPrüfen.
        LochbildVerzeichniseinlesn()
    End Sub
#End Region
#End Region
#Region "Spezial für die Anwendung"
    ''' <summary>
    ''' Runs only when CAD.Start(True, True) succeeds. The window is hidden, and the undo markers
    ''' (ZurückAnfang/ZurückEnde), the saved coordinate system and the saved system variables are
    ''' set up before the mode's work and restored after it. Mode 1 inserts the selected list entry;
    ''' mode 2 creates a pattern and then calls CAD.ZurückZumAnfang. The window is shown again at
    ''' the end.
    ''' </summary>
    Private Sub Erstellen()
        If CAD.Start(True, True) Then
            Fu.FensterEinAus(Me, False, False)  'ausblenden
            CAD.ZurückAnfang()
            CAD.BksSichernWsetzen()
            CAD.AltParameterSichern()
            CAD.ParameterSet("UCSDETECT", 1)
            Select Case CInt(Reg.Lesen(Key, "W"))
                Case 1
                    If ListeErstellen.SelectedItem IsNot Nothing Then LochbildEinfügen()
                Case 2
                    ' This checks block references in the open drawing, separately from
                    ' ErstellenPrüfen's check against the folder list.
                    If CAD.SearchBlockRef(Namen.Text) Is Nothing Then
                        Namen.ForeColor = Drawing.Color.Black
                        ErstellenAnzeige.Text = ""
                        If Namen.ForeColor = Drawing.Color.Black Then
                            LochbildErstellen()
                        End If
                    Else
                        Namen.ForeColor = Drawing.Color.Red
                        ErstellenAnzeige.Text = "Name ist in der Zeichnung schon vorhanden!"
                    End If
            End Select
            Fu3D.MittellinieEinAus(Ma)
            Fu3D.HilfslinieEinAus(Ha)

            CAD.StatusAnzeige("", False)
            CAD.AltParameterSetzen()
            CAD.BksSetzen()
            CAD.ZurückEnde()
            If CInt(Reg.Lesen(Key, "W")) = 2 Then CAD.ZurückZumAnfang()

            Fu.FensterEinAus(Me, True, False)
        End If
    End Sub
    ''' <summary>
    ''' Inserts the selected drawing with _BMINSERT through a generated Lisp command and attaches
    ''' the stored data to the new object. The .TXT content (empty if unreadable) gets a header
    ''' record from Fu3D.StrXdata in front, joined by "♪", in the same record format XdatenInfoAk
    ''' splits. The return value is always "".
    ''' </summary>
    Private Function LochbildEinfügen() As String
        Dim SBibname As String = Reg.Lesen("Pfad", "DWG3D").ToString
        ' Inside the Lisp string literal a "\" would start an escape, so the path uses "/" there,
        ' e.g. "C:\BB\" becomes "C:/BB/".
        Dim SBibnameTemp As String = SBibname.Replace("\", "/")
        Dim SDateiname As String = ListeErstellen.SelectedItem.ToString
        Dim STempXdata, Abrufcode, SLisp As String
        Try
            STempXdata = System.IO.File.ReadAllText(SBibname & SDateiname & ".TXT")
        Catch ex As Exception
            STempXdata = ""
        End Try
        STempXdata = Fu3D.StrXdata("BB", "Lochbild", SDateiname, "", "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1) & "♪" & STempXdata
        Abrufcode = Fu.KomponentenAnzeige("Lochbild", SDateiname)
        ' The path is wrapped in (chr 34) quotes so names with spaces survive, followed by "_N"
        ' and the Abrufcode from Fu.KomponentenAnzeige, each sent with its own return.
        SLisp = "(defun C:PM_3D_BohrbildEinfuegen()" & _
                "(vla-sendcommand(vla-get-activedocument(vlax-get-acad-object))" & _
                "(strcat""_BMINSERT""""\n""(chr 34)""" & SBibnameTemp & SDateiname & _
                """(chr 34)(chr 13) ""_N""""\n"" """ & Abrufcode & _
                """(chr 13)   ))(princ))"
        CAD.LispCodeStart(SLisp, "PM_3D_BohrbildEinfuegen", 2, True)
        ' The inserted object is taken to be among the last entities: the range ZB - 1 to ZB is
        ' passed to AuswahlSatzErstellen, and the first result element receives the data.
        Dim ZB As Integer = CAD.LetztesElement()
        Dim lngAusw As Object
        lngAusw = CAD.AuswahlSatzErstellen(ZB - 1, ZB)
        CAD.OBVAZA3D_Schreiben(lngAusw(0), STempXdata)
        Return ""
    End Function
    ''' <summary>
    ''' Asks for a base point and a window selection, then explodes every block reference in it,
    ''' collecting its data, and unites the bodies on layer Layer.BricsysNamen(0). All resulting
    ''' entities are tagged, everything else is hidden, and a Lisp command writes the .WMF image and
    ''' the drawing. Finally the collected data is saved as .TXT. Any exception ends the run
    ''' silently, and ErstellenPrüfen runs afterwards in every case.
    ''' </summary>
    Private Sub LochbildErstellen()
        Dim lngAnfangPunkt(0, 3) As Double
        Dim BohrSatzEnthalt As Boolean
        ' The tick count is the tag shared by all entities of this run; two runs get different
        ' tags unless they fall into the same tick.
        Dim BohrSatzVerschoben As String = System.DateTime.Now.Ticks.ToString
        ' The "/" form goes into the Lisp code, the original form is used by File.WriteAllText for
        ' the .TXT.
        Dim SDateiname As String = Reg.Lesen("Pfad", "DWG3D").ToString.Replace("\", "/") & Namen.Text
        Dim SDateinameTemp As String = Reg.Lesen("Pfad", "DWG3D").ToString & Namen.Text
        ' Collects the bodies found on layer Layer.BricsysNamen(0) so they can be united into one
        ' object.
        Dim BohrSatz As BricscadApp.AcadSelectionSet = CAD.AuswahlSatzLeerErstellen("OBVAZA_PM_L_") 'Satz für die Verschiebung der Body
        Dim STempXdata As String = ""
        Dim oLinks As Object
        Dim SDaten As String
        Try
            oLinks = BCadObj.ActiveDocument.Utility.GetPoint(, Sp.Eingabe(0))
            If oLinks IsNot Nothing Then
                lngAnfangPunkt(0, 0) = oLinks(0)
                lngAnfangPunkt(0, 1) = oLinks(1)
                lngAnfangPunkt(0, 2) = oLinks(2)

                Dim BohrS As BricscadApp.AcadSelectionSet
                BohrS = CAD.AuswahlsatzFenster("")
                CAD.StatusAnzeige("Bitte warten...", False)
                CAD.Prompt("Bohrlochbild wird erstellt. Bitte warten...", 2)
                If BohrS.Count <> 0 Then
                    Dim Bohr As Short
                    Dim BohrAlle As Short
                    Dim BohrT As BricscadDb.AcadEntity
                    Dim Lspeicher As Array
                    Dim LSatzobjekt As Object
                    ' BohrS shrinks and grows inside the loop, so its count is read on every pass.
                    Bohr = 0
                    Do While Bohr < BohrS.Count
                        BohrT = BohrS.Item(Bohr)
                        If BohrT.EntityName.ToString = "AcDbBlockReference" Then
                            CAD.OBVAZA3D_Lesen(BohrT)
                            ' Non-empty block data is appended with a trailing "♪"; the last
                            ' separator is trimmed before saving.
                            SDaten = CAD.OBVAZA3D_Lesen(BohrT)
                            If SDaten <> "" Then
                                STempXdata = STempXdata & SDaten & "♪"
                            End If
                            ' The block is taken out of BohrS and its exploded parts are added in
                            ' its place, so nested blocks are exploded in later passes. Bohr is
                            ' lowered so that, after the increment, the same index is examined
                            ' again.
                            CAD.AuswahlSatzLeerHinzuEntfernen(False, BohrT, BohrS)
                            Lspeicher = CObj(BohrT).Explode()
                            BohrT.Delete()
                            BohrT = Nothing
                            Bohr = Bohr - 1
                            CAD.AuswahlSatzLeerHinzuEntfernen(True, Lspeicher, BohrS)
                        End If
                        ' BohrT is Nothing after an explode, which skips the layer test for that
                        ' pass.
                        If BohrT IsNot Nothing Then
                            If BohrS.Item(Bohr).Layer = Layer.BricsysNamen(0) Then
                                ' Bodies on the layer are moved from BohrS to BohrSatz, and the
                                ' index is lowered again because the set shrank.
                                CAD.AuswahlSatzLeerHinzuEntfernen(True, BohrS.Item(Bohr), BohrSatz)
                                CAD.AuswahlSatzLeerHinzuEntfernen(False, BohrS.Item(Bohr), BohrS)
                                Bohr = Bohr - 1
                            End If
                        End If
                        Bohr = Bohr + 1
                    Loop
                    ' No body: nothing to add. One body: returned to BohrS. Several: all are
                    ' united into the first with CAD.Union3D, which then goes back into BohrS.
                    Select Case BohrSatz.Count
                        Case 0
                        Case 1
                            LSatzobjekt = BohrSatz.Item(0)
                            CAD.AuswahlSatzLeerHinzuEntfernen(True, LSatzobjekt, BohrS)
                        Case Else
                            LSatzobjekt = BohrSatz.Item(0)
                            Dim M As Object
                            For Bohr = 1 To BohrSatz.Count - 1
                                M = BohrSatz.Item(Bohr)
                                CAD.Union3D(LSatzobjekt, M)
                            Next Bohr
                            BohrS.AddItems(New Object() {LSatzobjekt})
                            CAD.AuswahlSatzLeerHinzuEntfernen(True, LSatzobjekt, BohrS)
                    End Select

                    'Xdata Schreiben
                    For Bohr = 0 To BohrS.Count - 1
                        ' Every entity of the pattern gets the same tick-based tag. The Lisp below
                        ' finds them again with ssget "X" on "OBVAZA_PM_AuswahlSatz_" plus that
                        ' number.
                        CAD.OBVAZA_AuswahlSatz_Schreiben(BohrS.Item(Bohr), BohrSatzVerschoben)
                    Next

                    Dim BohrSEA As BricscadApp.AcadSelectionSet = CAD.AuswahlsatzAlles("")
                    ' Everything in the drawing whose handle is not in BohrS is made invisible,
                    ' leaving only the pattern visible for the zoom and image output in the Lisp
                    ' below.
                    For BohrAlle = 0 To BohrSEA.Count - 1
                        BohrSatzEnthalt = True
                        For Bohr = 0 To BohrS.Count - 1
                            If BohrS.Item(Bohr).Handle = BohrSEA.Item(BohrAlle).Handle Then
                                BohrSatzEnthalt = False
                                Exit For
                            End If
                        Next
                        If BohrSatzEnthalt = True Then
                            BohrSEA.Item(BohrAlle).Visible = False
                            BohrSatzEnthalt = True
                        End If
                    Next
                    Layer.BricsysErstellen(0)
                    Layer.NummerSeiteSetzen(7, "3E", False)
                    CAD.ParameterSet("UCSICON", 3)
                    CAD.ParameterSet("PDMODE", 99)
                    CAD.ParameterSet("OSMODE", 0)
                    ' The base point is added as a point entity, shown with PDMODE 99 and placed
                    ' after OSMODE 0 was set.
                    CAD.AddPoint(lngAnfangPunkt, 0)
                    ' With SDateiname "C:/BB/Platte", the command selects all entities carrying
                    ' the run's tag, zooms to them, shades in 2D, writes "C:/BB/Platte.WMF" and
                    ' calls _BMFORM with the base point from Fu.ObjektInList to save
                    ' "C:/BB/Platte".
                    Dim sLspCode As String = "(defun C:PM_BohrbildErstellen()" &
                            "(setq as(ssget""X""'((-3 (""OBVAZA_PM_AuswahlSatz_" & BohrSatzVerschoben & """))))) " &
                            "(command""_zoom"" ""_ob"" as"""")" &
                            "(command""_shademode""""_2D""""_shade""""_bmpout""""" & SDateiname & ".WMF"")" &
                            "(command""_BMFORM""as""""""_E""" & Fu.ObjektInList(oLinks) & " """ &
                             SDateiname & """)" &
                            "(princ))"
                    CAD.LispCodeStart(sLspCode, "PM_BohrbildErstellen", 2, True)
                    ' Without the trailing separator the saved file splits into exactly the
                    ' collected records; with no block data an empty .TXT is written.
                    STempXdata = STempXdata.TrimEnd("♪")
                    System.IO.File.WriteAllText(SDateinameTemp & ".TXT", STempXdata)
                End If
                CAD.StatusAnzeige("", False)
            End If
        Catch ex As Exception
        End Try
        ErstellenPrüfen()
    End Sub
    ''' <summary>
    ''' Lets the user pick the drawing folder. The watcher is off while its path changes. A chosen
    ''' path is stored with exactly one trailing "\", e.g. "D:\Zeichnungen\\" becomes
    ''' "D:\Zeichnungen\", then handed to the watcher with system separators before the list is
    ''' reread and aktuall is set True. On Cancel nothing is stored.
    ''' </summary>
    Private Sub neuesVerzeichnisWählen()
        Dim OrdnerAusgabe As New System.Windows.Forms.FolderBrowserDialog
        FSW_Bohrbild.EnableRaisingEvents = False
        OrdnerAusgabe.SelectedPath = Reg.Lesen("Pfad", "DWG3D").ToString
        OrdnerAusgabe.Description = "Neuer Zeichnungspfad wählen"
        If OrdnerAusgabe.ShowDialog() <> System.Windows.Forms.DialogResult.Cancel Then
            Reg.Schreiben("Pfad", "DWG3D", OrdnerAusgabe.SelectedPath.TrimEnd("\") & "\")
            mnuEzpWechseln.ToolTipText = "Neuer Zeichnungspfad wählen" & vbNewLine & Reg.Lesen("Pfad", "DWG3D").ToString
            FSW_Bohrbild.Path = Reg.Lesen("Pfad", "DWG3D").ToString.Replace("\", IO.Path.DirectorySeparatorChar)
            LochbildVerzeichniseinlesn()
            aktuall = True
        End If
        Try
            ' Events are switched back on in both branches; any error doing so is ignored.
            FSW_Bohrbild.EnableRaisingEvents = True
        Catch ex As Exception
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Moving the mouse over any of the listed controls calls Fu.FormVordergrund with this window.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles _
        PanelErstellen.MouseMove, PanelEinfügen.MouseMove, _
        ListeErstellen.MouseMove, mnuE.MouseMove, _
        NamenT.MouseMove, Namen.MouseMove, mnuTsAus.MouseMove, mnuTS.MouseMove, W.MouseMove, _
        SC1.Panel1.MouseMove
        Fu.FormVordergrund(Me)
    End Sub
    Private Sub mnuDownload_Click(sender As Object, e As EventArgs)
        Reg.Schreiben("OB", "Programm", "BB") : OnlineBibliothek.ShowDialog()
    End Sub
    Private Sub FormVordergrund(sender As Object, e As MouseEventArgs) Handles _
        PanelErstellen.MouseMove, PanelEinfügen.MouseMove, _
        ListeErstellen.MouseMove, mnuE.MouseMove, _
        NamenT.MouseMove, Namen.MouseMove, mnuTsAus.MouseMove, mnuTS.MouseMove, W.MouseMove, _
        SC1.Panel1.MouseMove
        Fu.FormVordergrund(Me)
    End Sub

End Class
