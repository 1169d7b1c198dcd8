Partial Public Class ProjektVerwaltung
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The kinds of files the clean-up removes from a project folder, in the order of Wahl_0 … Wahl_6
    ''' and OP_dateien_WB0 … WB6 (their Tags).
    ''' </summary>
    Dim BereinigungsArten As String() = {"Sicherungsdateien (*.bak)", "Automatische Sicherungen (*.sv$)",
        "Sperrdateien (*.dwl, *.dwl2)", "Vorschaubilder ohne Zeichnung (*.wmf)", "Protokolle (*.log, *.err)",
        "Temporäre Dateien (*.tmp, *.$$$, *.ac$)", "Benutzerdateien der Projektverwaltung"}

#Region "Optionen einlesen"
    Private Sub OptionenTexteSetzen()
        OpSuchNurSichtbare.Text = Sp.ZPv(35)
        OpSuchVor.Text = Sp.ZPv(36)
        OpSuchWei.Text = Sp.ZPv(37)
        OP_BildEin.Text = Sp.ZPv(43)
        OP_VerzeichnissEin.Text = Sp.ZPv(44)
        OP_IconGröße_T.Text = Sp.ZPv(45)
        OP_Programm_3dDruckerT.Text = Sp.ZPv(47)
        L2_T.Text = Sp.ZPv(48)
        L2_TsAlleEin.Text = Sp.ZPv(49)
        L2_TsAlleAus.Text = Sp.ZPv(50)
        moCad1.Text = Sp.ZPv(51)
        moCad2.Text = Sp.ZPv(52)
        BereinigungStart.Text = Sp.ZPv(53)
        OP_ProjektPfadÖffnen.Text = Sp.ZPv(54)
        mo_OK.Text = Sp.ZPv(55)
        moBild1.Text = "Keine Vorschaubilder erstellen"
        moBild2.Text = "Nur fehlende Vorschaubilder erstellen"
        moBild3.Text = "Alle Vorschaubilder neu erstellen"
        OP_GbHintergrundFarbe.Text = "Hintergrundfarbe"
        OP_GbHintergrundFarbe0.Text = "Weiß"
        OP_GbHintergrundFarbe1.Text = "Schwarz"
        OP_GbHintergrundFarbe2.Text = "Dunkelgrau"
        OP_GbHintergrundFarbe3.Text = "Wie in den Einstellungen"
        OP_GbVisualStile.Text = "Visueller Stil"
        WieAngezeigt0.Text = "2D-Drahtkörper"
        WieAngezeigt1.Text = "3D-Drahtkörper"
        WieAngezeigt2.Text = "Verdeckt"
        WieAngezeigt3.Text = "Realistisch"
        WieAngezeigt4.Text = "Konzeptuell"
        ZoomGrenzen.Text = "Auf die Grenzen zoomen"
        NurModel.Text = "Nur den Modellbereich zeigen"
        L1_AufKopfAusrichten.Text = "Spaltenbreite nach der Überschrift"
        L1_AufDatenAusrichten.Text = "Spaltenbreite nach den Daten"
        ' The loop pairs WahlKästen(i) with BereinigungsArten(i) by position, so adding a kind
        ' means extending both and the Select Case in BereinigungsDateien, all in the same order.
        For i = 0 To 6
            WahlKästen(i).Text = BereinigungsArten(i)
        Next
        ' Both lists start empty; BereinigungAnzeigen and ArtAnzeigen fill OP_DateienInfo later,
        ' and mo_OK_Click writes its messages through OP_DatenInfoMSG.
        OP_DatenInfo.Items.Clear()
        OP_DateienInfo.Items.Clear()
        ' Docked last, the list fills the room between the kinds above and the buttons below.
        OP_DateienInfo.BringToFront()
    End Sub
    ''' <summary>Shows the stored options; aktuall is still False, so nothing is written back.</summary>
    Private Sub OptionenEinlesen()
        ' If Reg.Lesen yields Nothing, appending "" turns it into an empty string.
        OpSuchListe.Text = Reg.Lesen(Key, "OpSuchListe") & ""
        ' The CBool and CInt conversions in this method throw if a stored value cannot be
        ' converted.
        OpSuchNurSichtbare.Checked = CBool(Reg.Lesen(Key, "OpSuchNurSichtbare"))
        OP_BildEin.Checked = CBool(Reg.Lesen(Key, "BildEin"))
        OP_VerzeichnissEin.Checked = CBool(Reg.Lesen(Key, "VerzeichnisEin"))
        ' AnsichtEinAus is called directly because the CheckedChanged handler only applies the
        ' layout while aktuall is True.
        AnsichtEinAus()
        ' Setting Value in code does not raise the Scroll event, so IconGrößeSetzen must be called
        ' here; a stored value outside the control's Minimum..Maximum makes this line throw.
        OP_IconGröße.Value = CInt(Reg.Lesen(Key, "IconGröße"))
        IconGrößeSetzen()
        XDWGFADECTL.Value = CInt(Reg.Lesen(Key, "XDWGFADECTL"))
        ' The label joins a caption with the number, so a value of 50 ends in "50 %".
        XDWGFADECTL_text.Text = Sp.ZPv(46) & " " & XDWGFADECTL.Value & " %"
        OP_Programm_3dDruckerPfad.Text = Reg.Lesen(Key, "3dDrucker") & ""
        ' Each button is checked only if its Tag equals the stored number, so exactly one is on
        ' when one Tag matches, and none if no Tag does.
        For Each Knopf As RadioButton In {OP_GbHintergrundFarbe0, OP_GbHintergrundFarbe1, OP_GbHintergrundFarbe2, OP_GbHintergrundFarbe3}
            Knopf.Checked = CInt(Knopf.Tag) = CInt(Reg.Lesen(Key, "HintergrundFarbe"))
        Next
        ' Same Tag matching as the background colours, here for the visual style.
        For Each Knopf As RadioButton In {WieAngezeigt0, WieAngezeigt1, WieAngezeigt2, WieAngezeigt3, WieAngezeigt4}
            Knopf.Checked = CInt(Knopf.Tag) = CInt(Reg.Lesen(Key, "WieAngezeigt"))
        Next
        NurModel.Checked = CBool(Reg.Lesen(Key, "NurModel"))
        ' The layout list is usable only when not limited to model space, which is the same rule
        ' NurModel_CheckedChanged applies.
        ListeLayout.Enabled = Not NurModel.Checked
        ZoomGrenzen.Checked = CBool(Reg.Lesen(Key, "ZoomGrenzen"))
        ' Items.Add returns the new index, so the stored layout is listed and selected even before
        ' ListeLayoutFüllen reads the drawing; because aktuall is False, the SelectedIndexChanged
        ' handler writes nothing.
        If Reg.Lesen(Key, "Layout") & "" <> "" Then ListeLayout.SelectedIndex = ListeLayout.Items.Add(Reg.Lesen(Key, "Layout"))
        ' moCad is stored as 1 or 2, taken from the last digit of the button's name; any other
        ' value leaves both buttons unchecked.
        moCad1.Checked = CInt(Reg.Lesen(Key, "moCad")) = 1
        moCad2.Checked = CInt(Reg.Lesen(Key, "moCad")) = 2
        ' Mirrors moCad_CheckedChanged, so the preview choices are enabled only with the second
        ' mode.
        moBild.Enabled = moCad2.Checked
        ' moBild is stored as 1, 2 or 3; any other value leaves all three buttons unchecked.
        moBild1.Checked = CInt(Reg.Lesen(Key, "moBild")) = 1
        moBild2.Checked = CInt(Reg.Lesen(Key, "moBild")) = 2
        moBild3.Checked = CInt(Reg.Lesen(Key, "moBild")) = 3
        ' Only a stored 1 selects alignment to the data; every other value falls back to the
        ' header.
        L1_AufDatenAusrichten.Checked = CInt(Reg.Lesen(Key, "L1Ausrichten")) = 1
        L1_AufKopfAusrichten.Checked = Not L1_AufDatenAusrichten.Checked
        ' SpaltenAusrichten reads the stored value again rather than the two boxes.
        SpaltenAusrichten()
        ' Reads "Wahl_0" … "Wahl_6"; while aktuall is False, the Wahl handlers neither store nor
        ' list anything.
        For i = 0 To 6
            WahlKästen(i).Checked = CBool(Reg.Lesen(Key, "Wahl_" & i))
        Next
        ' L2 lists L1's columns: SP1 shown, SP2 caption, SP3 the column's name.
        L2.Rows.Clear()
        ' Each name in LI must be a column name of L1; that column's "Spalte_<name>" value sets
        ' both the L2 checkbox and the column's visibility.
        For Each Spalte As String In LI
            L2.Rows.Add(CBool(Reg.Lesen(Key, "Spalte_" & Spalte)), L1.Columns(Spalte).HeaderText, Spalte)
            L1.Columns(Spalte).Visible = CBool(Reg.Lesen(Key, "Spalte_" & Spalte))
        Next
    End Sub
#End Region

#Region "Suchen"
    Private Sub OpSuchListe_TextChanged(sender As Object, e As EventArgs) Handles OpSuchListe.TextChanged, OpSuchNurSichtbare.CheckedChanged
        ' The search goes on from the chosen row, so a new text starts there.
        If aktuall Then
            Reg.Schreiben(Key, "OpSuchListe", OpSuchListe.Text)
            Reg.Schreiben(Key, "OpSuchNurSichtbare", OpSuchNurSichtbare.Checked)
        End If
    End Sub
    Private Sub OpSuchVor_Click(sender As Object, e As EventArgs) Handles OpSuchVor.Click
        L1_Suchen(-1)
    End Sub
    Private Sub OpSuchWei_Click(sender As Object, e As EventArgs) Handles OpSuchWei.Click
        L1_Suchen(1)
    End Sub
    ''' <summary>
    ''' Chooses the previous (-1) or next (1) row that holds the text, counted from the chosen row
    ''' and going round at the ends.
    ''' </summary>
    Private Sub L1_Suchen(Richtung As Integer)
        ' Surrounding spaces are trimmed; an empty text or an empty grid returns at once, with no
        ' message.
        Dim Text As String = OpSuchListe.Text.Trim
        If Text = "" OrElse L1.Rows.Count = 0 Then Exit Sub
        ' New texts go to the top of the drop-down history; Contains is an exact match, so texts
        ' differing only in case are both kept.
        If Not OpSuchListe.Items.Contains(Text) Then OpSuchListe.Items.Insert(0, Text)
        Dim Zeile As DataGridViewRow = L1_GewählteZeile()
        Dim Anzahl As Integer = L1.Rows.Count
        ' With no chosen row, the first step lands on row 0 going forward ((Anzahl-1)+1) or on the
        ' last row going back (0-1), so the search starts at an end.
        Dim Start As Integer = If(Zeile Is Nothing, If(Richtung > 0, Anzahl - 1, 0), Zeile.Index)
        ' Anzahl steps visit every row once, and the start row itself comes last.
        For Schritt = 1 To Anzahl
            ' VB's Mod keeps the sign of a negative operand, so Anzahl is added before the second
            ' Mod: Anzahl 5, Start 0, Richtung -1 gives (-1 Mod 5 + 5) Mod 5 = 4, the last row.
            Dim i As Integer = ((Start + Richtung * Schritt) Mod Anzahl + Anzahl) Mod Anzahl
            For Each Zelle As DataGridViewCell In L1.Rows(i).Cells
                ' The L1_S and L1_Index columns are never searched.
                If Zelle.OwningColumn Is L1_S OrElse Zelle.OwningColumn Is L1_Index Then Continue For
                If OpSuchNurSichtbare.Checked AndAlso Not Zelle.OwningColumn.Visible Then Continue For
                ' The match is a case-insensitive substring test under the current culture, so
                ' "welle" finds "Antriebswelle"; an empty cell value becomes "" through the
                ' concatenation.
                If (Zelle.Value & "").IndexOf(Text, StringComparison.CurrentCultureIgnoreCase) >= 0 Then
                    ' The first match selects the row and shows its preview, then the search
                    ' stops.
                    L1_ZeileWählen(L1.Rows(i))
                    BildVorschauAnzeigen()
                    Exit Sub
                End If
            Next
        Next
        ' Reached only when no searched cell in any row holds the text.
        MsgBox(Sp.ZPv(56) & vbNewLine & Text, MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, Me.Text)
    End Sub
#End Region

#Region "Spalten"
    Private Sub L2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles L2.CellClick
        ' A click on the header row (index -1) is ignored.
        If e.RowIndex < 0 Then Exit Sub
        ' A click on any cell of a row flips its SP1 state.
        SpalteEinAus(L2.Rows(e.RowIndex), Not CBool(L2.Rows(e.RowIndex).Cells("SP1").Value))
    End Sub
    Private Sub L2_TsAlleEin_Click(sender As Object, e As EventArgs) Handles L2_TsAlleEin.Click
        For Each Zeile As DataGridViewRow In L2.Rows
            SpalteEinAus(Zeile, True)
        Next
    End Sub
    Private Sub L2_TsAlleAus_Click(sender As Object, e As EventArgs) Handles L2_TsAlleAus.Click
        For Each Zeile As DataGridViewRow In L2.Rows
            SpalteEinAus(Zeile, False)
        Next
    End Sub
    ''' <summary>
    ''' Keeps three things in step: the L2 checkbox, the visibility of the L1 column named in SP3,
    ''' and the stored "Spalte_" value; it writes whether or not aktuall is set.
    ''' </summary>
    Private Sub SpalteEinAus(Zeile As DataGridViewRow, Ein As Boolean)
        Zeile.Cells("SP1").Value = Ein
        L1.Columns(Zeile.Cells("SP3").Value & "").Visible = Ein
        Reg.Schreiben(Key, "Spalte_" & Zeile.Cells("SP3").Value, Ein)
    End Sub
    Private Sub L1_Ausrichten_CheckedChanged(sender As Object, e As EventArgs) Handles L1_AufDatenAusrichten.CheckedChanged, L1_AufKopfAusrichten.CheckedChanged
        ' Both boxes share this handler, and only the box that turns checked stores its Tag;
        ' sender is an Object, so Checked and Tag are resolved at run time.
        If aktuall AndAlso sender.Checked Then
            Reg.Schreiben(Key, "L1Ausrichten", CInt(sender.Tag))
            SpaltenAusrichten()
        End If
    End Sub
    Private Sub SpaltenAusrichten()
        ' 1 sizes columns by header and every cell (AllCells); any other value sizes them by the
        ' header alone.
        L1.AutoSizeColumnsMode = If(CInt(Reg.Lesen(Key, "L1Ausrichten")) = 1, DataGridViewAutoSizeColumnsMode.AllCells, DataGridViewAutoSizeColumnsMode.ColumnHeader)
    End Sub
#End Region

#Region "Programm"
    ''' <summary>
    ''' Both boxes share this handler, and both states are stored each time either one changes.
    ''' </summary>
    Private Sub OP_BildEin_CheckedChanged(sender As Object, e As EventArgs) Handles OP_BildEin.CheckedChanged, OP_VerzeichnissEin.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "BildEin", OP_BildEin.Checked)
            Reg.Schreiben(Key, "VerzeichnisEin", OP_VerzeichnissEin.Checked)
            AnsichtEinAus()
        End If
    End Sub
    ''' <summary>Preview above, tree below; with both off their whole column goes.</summary>
    Private Sub AnsichtEinAus()
        ' A SplitContainer cannot collapse both panels, so with both views off the whole SC2 panel
        ' collapses and SC3 is left as it is; with only the preview on, SC3.Panel2 collapses.
        SC2.Panel1Collapsed = Not OP_BildEin.Checked AndAlso Not OP_VerzeichnissEin.Checked
        If OP_BildEin.Checked OrElse OP_VerzeichnissEin.Checked Then
            SC3.Panel1Collapsed = Not OP_BildEin.Checked
            SC3.Panel2Collapsed = Not OP_VerzeichnissEin.Checked
        End If
    End Sub
    Private Sub OP_IconGröße_Scroll(sender As Object, e As EventArgs) Handles OP_IconGröße.Scroll
        If aktuall Then
            Reg.Schreiben(Key, "IconGröße", OP_IconGröße.Value)
            IconGrößeSetzen()
        End If
    End Sub
    Private Sub IconGrößeSetzen()
        ' All three tool strips get the same square image size, e.g. 24 gives 24×24.
        For Each Leiste As ToolStrip In {L0_Ts, L1_Ts, VSB_TS}
            Leiste.ImageScalingSize = New Size(OP_IconGröße.Value, OP_IconGröße.Value)
        Next
    End Sub
    Private Sub OP_Programm_3dDruckerPfad_TextChanged(sender As Object, e As EventArgs) Handles OP_Programm_3dDruckerPfad.TextChanged
        ' Each change of the text, including each keystroke, is stored.
        If aktuall Then Reg.Schreiben(Key, "3dDrucker", OP_Programm_3dDruckerPfad.Text)
    End Sub
    Private Sub OP_Programm_3dDruckerV_Click(sender As Object, e As EventArgs) Handles OP_Programm_3dDruckerV.Click
        ' The dialog opens on the current path.
        OFD.FileName = OP_Programm_3dDruckerPfad.Text
        OFD.Filter = "Programme (*.exe)|*.exe|Alle Dateien (*.*)|*.*"
        OFD.Title = Sp.ZPv(47)
        ' Only OK changes the text, and the TextChanged handler then stores the new path.
        If OFD.ShowDialog() = DialogResult.OK Then OP_Programm_3dDruckerPfad.Text = OFD.FileName
    End Sub
#End Region

#Region "Vorschaubild"
    Private Sub OP_GbHintergrundFarbe_CheckedChanged(sender As Object, e As EventArgs) Handles OP_GbHintergrundFarbe0.CheckedChanged,
        OP_GbHintergrundFarbe1.CheckedChanged, OP_GbHintergrundFarbe2.CheckedChanged, OP_GbHintergrundFarbe3.CheckedChanged
        If aktuall AndAlso sender.Checked Then
            Reg.Schreiben(Key, "HintergrundFarbe", CInt(sender.Tag))
            ' The new colour is applied to the preview at once; the other preview options are only
            ' stored.
            VorSchauBild.BackColor = Hintergrundfarbe()
        End If
    End Sub
    Private Sub WieAngezeigt_CheckedChanged(sender As Object, e As EventArgs) Handles WieAngezeigt0.CheckedChanged,
        WieAngezeigt1.CheckedChanged, WieAngezeigt2.CheckedChanged, WieAngezeigt3.CheckedChanged, WieAngezeigt4.CheckedChanged
        If aktuall AndAlso sender.Checked Then Reg.Schreiben(Key, "WieAngezeigt", CInt(sender.Tag))
    End Sub
    Private Sub NurModel_CheckedChanged(sender As Object, e As EventArgs) Handles NurModel.CheckedChanged
        ' This runs even while aktuall is False, so loading the options also sets whether the
        ' layout list is enabled.
        ListeLayout.Enabled = Not NurModel.Checked
        If aktuall Then Reg.Schreiben(Key, "NurModel", NurModel.Checked)
    End Sub
    Private Sub ZoomGrenzen_CheckedChanged(sender As Object, e As EventArgs) Handles ZoomGrenzen.CheckedChanged
        If aktuall Then Reg.Schreiben(Key, "ZoomGrenzen", ZoomGrenzen.Checked)
    End Sub
    Private Sub ListeLayout_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListeLayout.SelectedIndexChanged
        ' When the list is cleared, SelectedItem is Nothing and nothing is written.
        If aktuall AndAlso ListeLayout.SelectedItem IsNot Nothing Then Reg.Schreiben(Key, "Layout", ListeLayout.SelectedItem.ToString)
    End Sub
    Private Sub ListeLayout_MouseHover(sender As Object, e As EventArgs) Handles ListeLayout.MouseHover
        ' Appending "" gives an empty tooltip when nothing is selected.
        TT.SetToolTip(ListeLayout, ListeLayout.SelectedItem & "")
    End Sub
    ''' <summary>Lists the layouts of the active drawing, keeping the stored choice.</summary>
    Private Sub ListeLayoutFüllen()
        ' The stored choice is read first, and aktuall is switched off so that clearing and
        ' refilling the list cannot overwrite it through SelectedIndexChanged; the earlier value
        ' of aktuall is restored at the end.
        Dim Gewählt As String = Reg.Lesen(Key, "Layout") & ""
        Dim Merker As Boolean = aktuall
        aktuall = False
        ListeLayout.Items.Clear()
        Try
            ' Layouts are read only when CAD.ObjektSuchen() returns 2; "Model" is skipped because
            ' model space has its own option, NurModel. An exception stops the listing and keeps
            ' the names added so far.
            If CAD.ObjektSuchen() = 2 Then
                Dim Dokument As Object = Definitionen.BCadObj.ActiveDocument
                For Each Layout As Object In Dokument.Layouts
                    If Layout.Name <> "Model" Then ListeLayout.Items.Add(Layout.Name)
                Next
            End If
        Catch ex As Exception
        End Try
        ' The stored name stays selectable even if the drawing lacks it or no drawing was read.
        If Gewählt <> "" AndAlso Not ListeLayout.Items.Contains(Gewählt) Then ListeLayout.Items.Add(Gewählt)
        ' An empty stored name leaves nothing selected.
        ListeLayout.SelectedItem = If(Gewählt = "", Nothing, Gewählt)
        aktuall = Merker
    End Sub
#End Region

#Region "Datenbank"
    Private Sub moCad_CheckedChanged(sender As Object, e As EventArgs) Handles moCad1.CheckedChanged, moCad2.CheckedChanged
        ' Previews are only made while the rebuild has the drawings open in CAD.
        moBild.Enabled = moCad2.Checked
        ' The stored number is the last character of the button's name (moCad2 gives 2), which
        ' matches the 1/2 checks in OptionenEinlesen.
        If aktuall AndAlso sender.Checked Then Reg.Schreiben(Key, "moCad", CInt(Strings.Right(sender.Name, 1)))
    End Sub
    Private Sub moBild_CheckedChanged(sender As Object, e As EventArgs) Handles moBild1.CheckedChanged, moBild2.CheckedChanged, moBild3.CheckedChanged
        ' Likewise moBild1…moBild3 store 1…3.
        If aktuall AndAlso sender.Checked Then Reg.Schreiben(Key, "moBild", CInt(Strings.Right(sender.Name, 1)))
    End Sub
    Private Sub mo_OK_Click(sender As Object, e As EventArgs) Handles mo_OK.Click
        OP_DatenInfoMSG("")
        ' Without a chosen project there is nothing to build.
        If L0.SelectedNode Is Nothing Then Exit Sub
        ' If DBF_SperrDateiVorhanden reports True, the build stops before anything is deleted.
        If DBF_SperrDateiVorhanden() Then
            MsgBox(Sp.ZPv(2), MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground, Me.Text) : Exit Sub
        End If
        ' The build leaves an existing database as it is, so it goes first.
        Try
            ' Folder and file name are joined without a separator, so the folder string must end
            ' with one; File.Delete does not throw for a missing file, so this catch only sees
            ' failures such as locks or access rights.
            File.Delete(L0_GewähltesProjektVerzeichnis() & Definitionen.DatenBankNamen)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, Me.Text) : Exit Sub
        End Try
        ' The order matters: build the database, load it into L1, set the position, then preview,
        ' marks and buttons, which all work on the loaded rows.
        DB_DateiVonVerzeichnisErstellen()
        DB_DateiInListeAnzeigen()
        DB_PosSetzen()
        BildVorschauAnzeigen()
        L1_MarkierenInListeSetzen()
        L1_KnöpfeEinAus()
        OP_DatenInfoMSG(" ")
        ' Reports the row count, e.g. "42 " followed by the caption.
        OP_DatenInfoMSG(L1.Rows.Count & " " & Sp.ZPv(34))
    End Sub
#End Region

#Region "Dateien"
    ''' <summary>
    ''' Returns a new array on every call, with index i for the box whose stored key is "Wahl_"
    ''' &amp; i.
    ''' </summary>
    Private Function WahlKästen() As CheckBox()
        Return {Wahl_0, Wahl_1, Wahl_2, Wahl_3, Wahl_4, Wahl_5, Wahl_6}
    End Function
    ''' <summary>Files of kind Art (see BereinigungsArten) in the chosen project folder.</summary>
    Private Function BereinigungsDateien(Art As Integer) As List(Of String)
        ' Pfad is joined directly with file names, so it is expected to end with a separator.
        Dim Pfad As String = L0_GewähltesProjektVerzeichnis()
        Dim Liste As New List(Of String)
        ' With no project chosen or no such folder, the result is an empty list.
        If L0.SelectedNode Is Nothing OrElse Not Directory.Exists(Pfad) Then Return Liste
        ' Only files directly in the folder are checked, not subfolders.
        For Each Datei In Directory.GetFiles(Pfad)
            Dim Namen As String = Path.GetFileName(Datei)
            ' The extension is lower-cased, so ".BAK" matches too; GetExtension takes only the
            ' last dot, so "a.dwl2" gives ".dwl2".
            Dim Endung As String = Path.GetExtension(Namen).ToLowerInvariant
            Dim Passt As Boolean
            Select Case Art
                Case 0 : Passt = Endung = ".bak"
                Case 1 : Passt = Endung = ".sv$"
                Case 2 : Passt = Endung = ".dwl" OrElse Endung = ".dwl2"
                ' A .wmf is listed only if no .dwg with the same base name exists: "Welle.wmf"
                ' stays while "Welle.dwg" is there.
                Case 3 : Passt = Endung = ".wmf" AndAlso Not File.Exists(Pfad & Path.GetFileNameWithoutExtension(Namen) & ".dwg")
                Case 4 : Passt = Endung = ".log" OrElse Endung = ".err"
                Case 5 : Passt = Endung = ".tmp" OrElse Endung = ".$$$" OrElse Endung = ".ac$"
                ' Only .txt files whose names start with the fixed prefix, e.g.
                ' "ProjektVerwaltungUser_1.txt".
                Case 6 : Passt = Endung = ".txt" AndAlso Namen.StartsWith("ProjektVerwaltungUser_", StringComparison.OrdinalIgnoreCase)
            End Select
            If Passt Then Liste.Add(Pfad & Namen)
        Next
        Return Liste
    End Function
    ''' <summary>Lists, by kind, the files that the clean-up would remove (the chosen kinds), and returns them.</summary>
    Private Function BereinigungAnzeigen() As List(Of String)
        ' Kinds whose box is unchecked are neither shown nor returned; the kinds' extensions do
        ' not overlap, so no file is listed twice.
        Dim Alle As New List(Of String)
        OP_DateienInfo.Items.Clear()
        For i = 0 To 6
            If WahlKästen(i).Checked Then
                Dim Dateien As List(Of String) = BereinigungsDateien(i)
                ArtAnzeigen(i, Dateien)
                Alle.AddRange(Dateien)
            End If
        Next
        Return Alle
    End Function
    Private Sub ArtAnzeigen(Art As Integer, Dateien As List(Of String))
        ' One "kind: count" line is followed by the file names, each indented three spaces.
        OP_DateienInfo.Items.Add(BereinigungsArten(Art) & ": " & Dateien.Count)
        For Each Datei In Dateien
            OP_DateienInfo.Items.Add("   " & Path.GetFileName(Datei))
        Next
    End Sub
    Private Sub DateienEntfernen(Dateien As List(Of String))
        For Each Datei In Dateien
            Try
                ' Files go to the recycle bin, and only error dialogs are shown; a failure or
                ' cancel is listed, and the loop goes on with the next file.
                FileIO.FileSystem.DeleteFile(Datei, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
            Catch ex As Exception
                OP_DateienInfo.Items.Add(ex.Message)
            End Try
        Next
    End Sub
    Private Sub Wahl_CheckedChanged(sender As Object, e As EventArgs) Handles Wahl_0.CheckedChanged, Wahl_1.CheckedChanged,
        Wahl_2.CheckedChanged, Wahl_3.CheckedChanged, Wahl_4.CheckedChanged, Wahl_5.CheckedChanged, Wahl_6.CheckedChanged
        If aktuall Then
            ' The key is built from the Tag, so each box's Tag must be its number 0…6, which is
            ' what OptionenEinlesen reads back.
            Reg.Schreiben(Key, "Wahl_" & sender.Tag, sender.Checked)
            BereinigungAnzeigen()
        End If
    End Sub
    Private Sub OP_dateien_WB_Click(sender As Object, e As EventArgs) Handles OP_dateien_WB0.Click, OP_dateien_WB1.Click,
        OP_dateien_WB2.Click, OP_dateien_WB3.Click, OP_dateien_WB4.Click, OP_dateien_WB5.Click, OP_dateien_WB6.Click
        ' Shows this kind alone and offers to remove just it.
        Dim Art As Integer = CInt(sender.Tag)
        ' The files are gathered whether or not this kind's box is checked.
        Dim Dateien As List(Of String) = BereinigungsDateien(Art)
        OP_DateienInfo.Items.Clear()
        ArtAnzeigen(Art, Dateien)
        ' With nothing to remove, the listing alone is shown.
        If Dateien.Count = 0 Then Exit Sub
        If MsgBox(BereinigungsArten(Art) & ": " & Dateien.Count & vbNewLine & Sp.ZPv(53) & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxSetForeground, Me.Text) = MsgBoxResult.Yes Then
            DateienEntfernen(Dateien)
            ' After removal, the list returns to the view of the checked kinds, which may not
            ' include this one.
            BereinigungAnzeigen()
        End If
    End Sub
    Private Sub BereinigungStart_Click(sender As Object, e As EventArgs) Handles BereinigungStart.Click
        ' The same list that is shown is what gets removed, and only after Yes; the question shows
        ' the count and the project folder.
        Dim Dateien As List(Of String) = BereinigungAnzeigen()
        If Dateien.Count = 0 Then Exit Sub
        If MsgBox(Sp.ZPv(53) & "?" & vbNewLine & Dateien.Count & vbNewLine & L0_GewähltesProjektVerzeichnis(), MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxSetForeground, Me.Text) <> MsgBoxResult.Yes Then Exit Sub
        DateienEntfernen(Dateien)
        ' Listing again shows any files that could not be removed.
        BereinigungAnzeigen()
    End Sub
    Private Sub OP_ProjektPfadÖffnen_Click(sender As Object, e As EventArgs) Handles OP_ProjektPfadÖffnen.Click
        Try
            ' The parent of the system directory is the Windows folder, which holds explorer.exe.
            Dim STemp As String = New DirectoryInfo(Environment.SystemDirectory).Parent.FullName
            ' explorer.exe is started with "/e," and the project folder; Shell returns without
            ' waiting for it.
            Shell(STemp & "\explorer.exe /e," & L0_GewähltesProjektVerzeichnis(), AppWinStyle.NormalFocus)
        Catch ex As Exception
            ' Any failure in finding or starting Explorer shows a message and nothing more.
            MsgBox(Sp.ND(41), vbInformation + vbMsgBoxSetForeground, Me.Text)
        End Try
    End Sub
#End Region

End Class
