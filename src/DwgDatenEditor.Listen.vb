' Fills and drives the grid L1 of title-block fields. Each row pairs a label with an attribute key
' and gathers up to three sources into columns: attributes of a title-block insert in the active
' BricsCAD drawing (ATT), custom properties from the drawing's summary info (DWG), and one line of
' the project database file (DBF). A five-character state string records which sources are
' present. It chooses the hint text, whether AnzeigeDatenSichern is called, and which source fills
' the editable Wert column. Selection and edit events keep LetztegewählteMenüZeile and
' EditWertVorher current, and the selected row is mapped to a list file name used by the context
' menu, the tree list L2 and the stored tree positions.
Imports System.IO

Partial Public Class DwgDatenEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' First argument to Reg.Schreiben when L2_NodeMouseClick stores the clicked tree node, paired
    ''' with a key built per list file.
    ''' </summary>
    Public Const Key As String = "DE"



    ''' <summary>
    ''' Rebuilds L1 from scratch and builds CadZustand one character per condition: characters 1-2
    ''' come from CAD.ObjektSuchen (0 gives "00", 1 gives "10", 2 gives "11"), 3 means a title block
    ''' was found, 4 means ProjektVerwaltung is visible, and 5 means the drawing and project folders
    ''' match. Only "11111" counts as every source present.
    ''' </summary>
    Private Sub L1_DatenInListeEinlesen()

        Dim Ri As Integer, NewRi As Integer, Si As Integer

        Dim aktuallMerken As Boolean
        Dim AttSicht As New Definitionen.LiAtt
        Dim AktivObj As Object
        Dim InfoObj As BricscadDb.AcadSummaryInfo
        Dim Inhalt As String = ""
        Dim ATT_Name As String
        Dim DWG_Name As String
        Dim DBF_Name As String
        Dim CadZustand As String = ""

        ' aktuall stays False for the whole rebuild so that L1_SelectionChanged, fired by
        ' Rows.Clear and Rows.Add, doesn't call L2_DatenSchreiben; the saved value is restored at
        ' the very end.
        aktuallMerken = aktuall
        aktuall = False

        Select Case CAD.ObjektSuchen()
            Case 0
                CadZustand = "00"
            Case 1
                CadZustand = "10"
            Case 2
                CadZustand = "11"
        End Select

        'Liste aufbauen
        L1.Rows.Clear()

        '1. Leeren L1 Aufbauen

        For i = 0 To 11
            L1.Rows.Add()
        Next
        L1.Rows(0).HeaderCell.Value = "Dateinamen"
        L1.Rows(1).HeaderCell.Value = Sp.DE(25)
        L1.Rows(2).HeaderCell.Value = Sp.DE(26)
        L1.Rows(3).HeaderCell.Value = Sp.DE(27)
        L1.Rows(4).HeaderCell.Value = Sp.DE(28)
        L1.Rows(5).HeaderCell.Value = Sp.DE(29)
        L1.Rows(6).HeaderCell.Value = Sp.DE(30)
        L1.Rows(7).HeaderCell.Value = Sp.DE(31)
        L1.Rows(8).HeaderCell.Value = Sp.DE(32)
        L1.Rows(9).HeaderCell.Value = Sp.DE(33)
        L1.Rows(10).HeaderCell.Value = Sp.DE(34)
        L1.Rows(11).HeaderCell.Value = Sp.DE(35)

        ' ATT_BEZ holds the key matched against attribute names and summary-info custom keys; row
        ' 0 (DN) carries file names instead of a field value.
        L1.Rows(0).Cells("ATT_BEZ").Value = "DN"
        L1.Rows(1).Cells("ATT_BEZ").Value = "ZK_BN1"
        L1.Rows(2).Cells("ATT_BEZ").Value = "ZK_BN2"
        L1.Rows(3).Cells("ATT_BEZ").Value = "ZK_ZN"
        L1.Rows(4).Cells("ATT_BEZ").Value = "ZK_BN"
        L1.Rows(5).Cells("ATT_BEZ").Value = "ZK_BD"
        L1.Rows(6).Cells("ATT_BEZ").Value = "ZK_WB"
        L1.Rows(7).Cells("ATT_BEZ").Value = "ZK_OF"
        L1.Rows(8).Cells("ATT_BEZ").Value = "ZK_MA"
        L1.Rows(9).Cells("ATT_BEZ").Value = "ZK_WS"
        L1.Rows(10).Cells("ATT_BEZ").Value = "ZK_RG"
        L1.Rows(11).Cells("ATT_BEZ").Value = "ZK_BE"

        ' Each pass adds three rows for number, date and name: i = 1 gives rows 12-14 (ZK_AE_NR_1,
        ' ZK_AE_DA_1, ZK_AE_NA_1), and i = 8 gives rows 33-35, so the grid ends with 36 rows. The
        ' padding pushes the date and name labels to the right.
        For i = 1 To 8
            NewRi = L1.Rows.Add()
            L1.Rows(NewRi).HeaderCell.Value = Sp.DE(36) & " " & i.ToString
            L1.Rows(NewRi).Cells("ATT_BEZ").Value = "ZK_AE_NR_" & i.ToString

            NewRi = L1.Rows.Add()
            L1.Rows(NewRi).HeaderCell.Value = Sp.DE(37).PadLeft(25, " ") & " " & i.ToString
            L1.Rows(NewRi).Cells("ATT_BEZ").Value = "ZK_AE_DA_" & i.ToString

            NewRi = L1.Rows.Add()
            L1.Rows(NewRi).HeaderCell.Value = Sp.DE(38).PadLeft(25, " ") & " " & i.ToString
            L1.Rows(NewRi).Cells("ATT_BEZ").Value = "ZK_AE_NA_" & i.ToString

        Next

        ' 2. aktiven BricsCAD
        If CadZustand.Substring(0, 2) = "11" Then

            L1.Rows(0).Cells("ATT").ToolTipText = ""
            L1.Rows(0).Cells("DWG").ToolTipText = ""

            '--- Prüfen ob im Schriftkopf mindestenz ein Schriftfeld vorhanden ist.
            AktivObj = CAD.AuswahlsatzAlles("Insert")
            For Ri = 0 To AktivObj.count - 1
                Try
                    ' And binds tighter than Or, so an insert matches if it has attributes and is
                    ' named SCHRATT, or if its name starts with FOR_. Names shorter than four
                    ' characters throw in Substring and are passed over by the empty Catch, and
                    ' the first insert yielding at least one attribute ends the search.
                    If AktivObj.item(Ri).HasAttributes And AktivObj.item(Ri).Name = "SCHRATT" Or AktivObj.item(Ri).Name.ToString.Substring(0, 4) = "FOR_" Then
                        AttSicht = CAD.GetAttributes(AktivObj.item(Ri))
                        If AttSicht.Anzahl > 0 Then Exit For
                    End If
                Catch ex As Exception

                End Try

            Next Ri

            ' A saved drawing puts its folder (FullName minus Name) in the tooltip and its name
            ' without extension in the cell; an unsaved drawing has an empty FullName, so its
            ' window title is used. A non-empty tooltip here is what later sets the third flag.
            If AttSicht.Anzahl > 0 Then
                If Definitionen.BCadObj.ActiveDocument.FullName = "" Then
                    L1.Rows(0).Cells("ATT").ToolTipText = Definitionen.BCadObj.ActiveDocument.WindowTitle
                    L1.Rows(0).Cells("ATT").Value = Definitionen.BCadObj.ActiveDocument.WindowTitle
                Else
                    L1.Rows(0).Cells("ATT").ToolTipText = Definitionen.BCadObj.ActiveDocument.FullName.Replace(Definitionen.BCadObj.ActiveDocument.Name, "")
                    L1.Rows(0).Cells("ATT").Value = Definitionen.BCadObj.ActiveDocument.Name.Substring(0, InStrRev(Definitionen.BCadObj.ActiveDocument.Name, ".") - 1)
                End If

                ' --- Dateinamen aus Schriftkopf herauslesen

                For Ri = 1 To L1.Rows.Count - 1
                    ' Row 0 is skipped because it holds file names; for every other row,
                    ' attributes 0 to Anzahl are scanned for a name equal to the row's key, and
                    ' the first match's value is copied.
                    For Si = 0 To AttSicht.Anzahl
                        If L1.Rows(Ri).Cells("ATT_BEZ").Value = AttSicht.La(Si).BE Then
                            L1.Rows(Ri).Cells("ATT").Value = AttSicht.La(Si).We.ToString
                            Exit For
                        End If
                    Next
                Next
            End If

            ' Row 0 of DWG is filled whenever a drawing is open, title block or not, and its
            ' tooltip folder is what gets compared with the project folder for the fifth flag.
            L1.Rows(0).Cells("DWG").ToolTipText = Definitionen.BCadObj.ActiveDocument.FullName.Replace(Definitionen.BCadObj.ActiveDocument.Name, "")
            L1.Rows(0).Cells("DWG").Value = Definitionen.BCadObj.ActiveDocument.Name.Substring(0, InStrRev(Definitionen.BCadObj.ActiveDocument.Name, ".") - 1)

            'Dateinamen aus BricsCADatei alen

            InfoObj = Definitionen.BCadObj.ActiveDocument.SummaryInfo
            For Ri = 1 To L1.Rows.Count - 1
                Try
                    ' GetCustomByKey hands the value back through Inhalt; if the call throws, the
                    ' cell gets "?", which the Wert selection below treats like an empty value.
                    InfoObj.GetCustomByKey(CStr(L1.Rows(Ri).Cells("ATT_BEZ").Value), Inhalt)
                    L1.Rows(Ri).Cells("DWG").Value = Inhalt
                Catch ex As Exception
                    L1.Rows(Ri).Cells("DWG").Value = "?"
                End Try
            Next
        End If

        ' 2. Projektverzeichnis

        If L1.Rows(0).Cells("ATT").ToolTipText = "" Then
            ' Third flag: set only when the title-block branch above wrote a folder or window
            ' title into this tooltip.
            CadZustand = CadZustand & "0"
        Else
            CadZustand = CadZustand & "1"
        End If


        If ProjektVerwaltung.Visible Then
            CadZustand = CadZustand & "1"
        Else
            CadZustand = CadZustand & "0"
        End If


        '3. suchen des Dateinamen in der Projektverwaltung

        L1.Rows(0).Cells("DBF").ToolTipText = ""
        '--- Prüfen ob die Zelle editiert werden darf.
        L1.Rows(0).Cells("Wert").ReadOnly = True

        If CadZustand.Substring(3, 1) = "1" Then ' Projektverwaltung geöffnet

            Dim PfadDBankPos As String              'Verzeichniss der Datanbank mit Verzeichnissnamen
            Dim DBAlles As String
            Dim DBZeile As Array
            Dim DBZeilenDaten As Array
            Dim DBZeilenInhalt As Array
            Dim RiDB As Integer

            ' The database path is the chosen project folder and DatenBankNamen joined by plain
            ' concatenation, with no separator added.
            PfadDBankPos = ProjektVerwaltung.L0_GewähltesProjektVerzeichnis
            If File.Exists(PfadDBankPos & Definitionen.DatenBankNamen) Then
                DBAlles = File.ReadAllText(PfadDBankPos & Definitionen.DatenBankNamen)
                DBZeile = File.ReadAllLines(PfadDBankPos & Definitionen.DatenBankNamen)

                DBZeilenDaten = ProjektVerwaltung.DB_PosLesen(PfadDBankPos)
                If DBZeilenDaten IsNot Nothing Then
                    L1.Rows(0).Cells("DBF").ToolTipText = PfadDBankPos
                    RiDB = CInt(DBZeilenDaten(4))

                    For Ri = 1 To DBZeile.Length - 1
                        ' Each "||" is first reduced to "|", so "x||y" splits into x and y. Field
                        ' 0 is skipped and fields 1-12 fill rows 0-11, so the eight change groups
                        ' are never filled from the database.
                        DBZeilenInhalt = DBZeile(Ri).ToString.Replace("||", "|").Split(CChar("|"))
                        If RiDB = Ri - 1 Then
                            For Si = 0 To 11
                                If Si = 0 Then
                                    L1.Rows(Si).Cells("DBF").Value = DBZeilenInhalt(Si + 1).ToString
                                Else
                                    L1.Rows(Si).Cells("DBF").Value = DBZeilenInhalt(Si + 1).ToString
                                End If
                            Next
                        End If
                    Next

                End If
            End If
        End If

        ' The fifth flag is set only when both folders are known and the drawing folder equals the
        ' project folder, compared as paths (Fu.GleicherPfad).
        If L1.Rows(0).Cells("DWG").ToolTipText <> "" And
            L1.Rows(0).Cells("DBF").ToolTipText <> "" Then
            If Fu.GleicherPfad(L1.Rows(0).Cells("DWG").ToolTipText, L1.Rows(0).Cells("DBF").ToolTipText) Then
                CadZustand += "1"
            Else
                CadZustand += "0"
            End If
        Else
            CadZustand += "0"
        End If

        Fu.Anhalten(0.1)
        'Inhalt Sichern
        If CadZustand = "11111" Then 'BricsCAD und Projektverzeichnis geöffnet und Datan BricsCAD = Projektverwaltung
            ' Only with all five flags set is AnzeigeDatenSichern(False) called here; every other
            ' state goes to InfoAnzeigeAK.
            AnzeigeDatenSichern(False)
        Else
            InfoAnzeigeAK()
        End If

        Info.Text = ""
        ' The first three flags give at most one cause; a drawing with a title block (111) adds
        ' none.
        If CadZustand.Substring(0, 3) = "000" Then Info.Text += " - BricsCAD ist geschlossen." & vbCrLf
        If CadZustand.Substring(0, 3) = "100" Then Info.Text += " - In BricsCAD ist keine Zeichnung offen." & vbCrLf
        If CadZustand.Substring(0, 3) = "110" Then Info.Text += " - In BricsCAD fehlt der Schriftkopf." & vbCrLf
        If CadZustand.Substring(3, 1) = "0" Then Info.Text += " - Projektverwaltung ist geschlossen" & vbCrLf
        Info.Text += vbCrLf
        ' States 11000 and 11010 mean an open drawing without a title block, so values can only go
        ' to the drawing's custom properties.
        If CadZustand = "11000" Or CadZustand = "11010" Then Info.Text += "Daten werden nur in der Zeichung gespeichert oder geändert." & vbCrLf &
                    "Die Daten sind nicht sichtbar." & vbCrLf &
                    "Die Daten können später wieder abgerufen werden." & vbCrLf
        If CadZustand = "11100" Then Info.Text += "Daten werden nur in der Zeichung und im Schriftkopf gespeichert oder geändert." & vbCrLf
        If CadZustand = "11110" Then Info.Text += "Daten werden nur in der Zeichung und im Schriftkopf gespeichert oder geändert." & vbCrLf &
                 "Jedoch nicht in der Projektverwaltung." & vbCrLf &
                 "Die Zeichnung der Projektverwaltung und in BricsCAD sind nicht gleich."

        ' And binds tighter than Or, so this holds exactly when the first or second flag is 0
        ' (BricsCAD closed or no drawing open), and AnzeigeDatenSichern(False) then follows the
        ' earlier call.
        If CadZustand.Substring(0, 1) = "0" Or CadZustand.Substring(1, 1) = "0" Or
            CadZustand.Substring(0, 1) = "0" And CadZustand.Substring(1, 1) = "0" And CadZustand.Substring(3, 1) = "0" Then
            Info.Text += "Es können keine Daten gespeichert oder geändert werden." & vbCrLf
            AnzeigeDatenSichern(False)
        End If

        'Bearbeitungsspalte darstellen
        If CDbl(CadZustand.Substring(0, 2)) = 11 Then 'BricsCAD und Schriftkopf geöffnet
            ' Wert takes the first usable source in the order ATT, DWG, DBF, where "?" and empty
            ' are unusable and DBF only counts in state 11111; for example, ATT empty and DWG "A1"
            ' gives Wert "A1". A value taken from DBF, or any row other than 0 whose ATT and DWG
            ' differ, calls AnzeigeDatenSichern(True).
            For Ri = 0 To L1.Rows.Count - 1

                ATT_Name = CStr(L1.Rows(Ri).Cells("ATT").Value)
                DWG_Name = CStr(L1.Rows(Ri).Cells("DWG").Value)
                DBF_Name = CStr(L1.Rows(Ri).Cells("DBF").Value)

                ATT_Name = Fu.StringIfNothing(ATT_Name)
                DWG_Name = Fu.StringIfNothing(DWG_Name)
                DBF_Name = Fu.StringIfNothing(DBF_Name)

                Select Case True
                    Case ATT_Name <> "?" And ATT_Name <> ""
                        L1.Rows(Ri).Cells("Wert").Value = ATT_Name
                    Case DWG_Name <> "?" And DWG_Name <> ""
                        L1.Rows(Ri).Cells("Wert").Value = DWG_Name
                    Case DBF_Name <> "?" And DBF_Name <> "" And CadZustand = "11111"
                        L1.Rows(Ri).Cells("Wert").Value = DBF_Name
                        AnzeigeDatenSichern(True)
                    Case Else
                        L1.Rows(Ri).Cells("Wert").Value = ""
                End Select

                If Ri <> 0 And ATT_Name <> DWG_Name Then AnzeigeDatenSichern(True)

            Next


        End If

        ' The current cell may already be in edit mode (EditOnEnter) from before it got its value;
        ' its editor is brought up to date so that leaving the cell keeps the value, and that value
        ' is what CellEndEdit compares with, so filling the list is no change.
        L1.RefreshEdit()
        EditWertVorher = CStr(L1.CurrentCell?.Value)
        aktuall = aktuallMerken

    End Sub

    ' --- Wert Speichern
    Private Sub L1_SelectionChanged(sender As Object, e As EventArgs) Handles L1.SelectionChanged
        ' Runs only outside a rebuild. The selected row index is kept in LetztegewählteMenüZeile
        ' for LetztegewählterDateinamen, and any failure, such as no selected row, is ignored.
        If aktuall Then
            Try
                LetztegewählteMenüZeile = CShort(L1.SelectedRows(0).Index)
                L2_DatenSchreiben()
            Catch ex As Exception

            End Try
        End If

    End Sub


    Private Sub L1_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles L1.CellEndEdit
        ' EditWertVorher is set by CellBeginEdit and at the end of the rebuild, so leaving a cell
        ' only calls AnzeigeDatenSichern(True) when its value differs from that.
        If EditWertVorher <> L1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value Then AnzeigeDatenSichern(True)
    End Sub

    Private Sub L1_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles L1.CellBeginEdit
        EditWertVorher = CStr(L1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
    End Sub

    '======= Funktion des KontextMenüs

    '--- Weiter
    Private Sub mnuL2Weiter_Click(sender As Object, e As EventArgs) Handles mnuL2Weiter.Click
        Try
            Dim z As Integer
            ' Moves the selection one row down; past the last row, or with nothing selected, the
            ' exception path selects row 0, so the list wraps around.
            z = L1.SelectedRows(0).Index
            z += +1
            L1.Rows(z).Selected = True
        Catch ex As Exception
            Try
                L1.Rows(0).Selected = True
            Catch ex1 As Exception

            End Try
        End Try

    End Sub

    ' --- Löschen und Weiter

    Private Sub mnuL2LöschenWeiter_Click(sender As Object, e As EventArgs) Handles mnuL2LöschenWeiter.Click
        Try
            Dim z As Integer
            z = L1.SelectedRows(0).Index
            ' The row cleared is the one last recorded by L1_SelectionChanged, not z; selecting
            ' the next row fires SelectionChanged again, which records that row.
            L1.Rows(LetztegewählteMenüZeile).Cells("Wert").Value = ""
            z += +1
            L1.Rows(z).Selected = True

            AnzeigeDatenSichern(True)
        Catch ex As Exception
            Try
                L1.Rows(0).Selected = True
            Catch ex1 As Exception

            End Try
        End Try

    End Sub

    '--- Kopieren
    Private Sub mnuL2Kopieren_Click(sender As Object, e As EventArgs) Handles mnuL2Kopieren.Click
        L2_DatenKopierenVon()
    End Sub

    Private Sub mnuL2Öffnen_Click(sender As Object, e As EventArgs) Handles mnuL2Öffnen.Click
        Dim Datei As String = Reg.Lesen("Pfad", "ProgrammDaten") & LetztegewählterDateinamen()
        ' The last argument makes Shell wait for notepad to exit, so L2_DatenSchreiben runs only
        ' after the editor is closed. Row 0 maps to "DN", which has no extension.
        Shell("notepad.exe """ & Datei & """", AppWinStyle.NormalFocus, True)
        L2_DatenSchreiben()

    End Sub

    '======= ENDE Funktion des KontextMenüs

    Private Sub L2_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L2.AfterSelect
        ' Only the ZK_RG.TXT list (row 10) triggers BerechneRu, and never during a rebuild.
        If aktuall And LetztegewählterDateinamen() = "ZK_RG.TXT" Then BerechneRu()
    End Sub

    Private Sub L2_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles L2.NodeMouseClick
        Dim KeyList As String
        Dim NodeName As String

        If e.Button = MouseButtons.Left Then

            ' The key is the list file name without ".TXT"; for example, row 4 gives ZK_BN.TXT and
            ' key L2_Pos_ZK_BN. The clicked node's Name is stored, with 0000 if reading it fails.
            KeyList = "L2_Pos_" & LetztegewählterDateinamen.Replace(".TXT", "")
            Try
                NodeName = e.Node.Name
            Catch ex As Exception
                NodeName = "0000"
            End Try

            Reg.Schreiben(Key, KeyList, NodeName)

        End If

    End Sub
    Private Sub L2_NodeMouseDoubleClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles L2.NodeMouseDoubleClick

        ' Copies the tree entry, then advances the grid selection with the same wrap-to-row-0 rule
        ' as mnuL2Weiter_Click.
        L2_DatenKopierenVon()

        Try
            Dim z As Integer
            z = L1.SelectedRows(0).Index
            z += +1
            L1.Rows(z).Selected = True
        Catch ex As Exception
            Try
                L1.Rows(0).Selected = True
            Catch ex1 As Exception

            End Try
        End Try

    End Sub


    Private Sub L2_DatenKopieren_Click(sender As Object, e As EventArgs)
        L2_DatenKopierenVon()
    End Sub


    Private Sub L2_Info_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles L2_Info.LinkClicked
        Process.Start(L2_Info_URL)
    End Sub

    ''' <summary>
    ''' Rows 1 and 2 share ZK_BNx.TXT, and from row 12 on the rows repeat in groups of three
    ''' (number, date, name) using ZK_AE_NR.TXT, ZK_BD.TXT and ZK_BN.TXT. For example, row 16 is the
    ''' date row of group 2 and gives ZK_BD.TXT. Any other index shows a message and returns an
    ''' empty string.
    ''' </summary>
    Private Function LetztegewählterDateinamen() As String
        Select Case LetztegewählteMenüZeile
            Case 0
                Return "DN"
            Case 1, 2
                Return "ZK_BNx.TXT"
            Case 3
                Return "ZK_ZN.TXT"
            Case 4
                Return "ZK_BN.TXT"
            Case 5
                Return "ZK_BD.TXT"
            Case 6
                Return "ZK_WB.TXT"
            Case 7
                Return "ZK_OF.TXT"
            Case 8
                Return "ZK_MA.TXT"
            Case 9
                Return "ZK_WS.TXT"
            Case 10
                Return "ZK_RG.TXT"
            Case 11
                Return "ZK_BE.TXT"
            Case 12, 15, 18, 21, 24, 27, 30, 33, 36
                Return "ZK_AE_NR.TXT"
            Case 13, 16, 19, 22, 25, 28, 31, 34, 37
                Return "ZK_BD.TXT"
            Case 14, 17, 20, 23, 26, 29, 32, 35, 38
                Return "ZK_BN.TXT"
            Case Else
                MsgBox("Fehler LetztegewählteMenüZeile")
                Return ""
        End Select

    End Function


End Class
