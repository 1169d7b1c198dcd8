' Loads the stored settings into this settings form, shows its labels in the current language and
' writes every later user change straight back through Reg. Einstellungen_Load fills lists, check
' boxes and option buttons from Reg, SprachUpdate sets all texts, tooltips and the CAD task grid,
' and FensterAnpassen places the window. Einstellungen_Shown then sets aktuall to True, and nearly
' every change handler writes only while aktuall is True. The CAD buttons act only after CAD.Start
' or CAD.ObjektSuchen reports a running CAD, and the grid row order ties each row to a key
' CAD_EinListe_0 to CAD_EinListe_5.
Partial Class Einstellungen
    Inherits System.Windows.Forms.Form

    Private Sub Einstellungen_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The dark-scheme check box is shown and loaded only for Expert; otherwise it stays hidden
        ' and DunklesFarbschema is not called.
        If Expert Then
            FensterDunkel.Visible = True
            FensterDunkel.Text = "Dunkles Fensterschema aktivieren (BricsCAD COLORTHEME)"
            FensterDunkel.Checked = Reg.Lesen(Key, "FensterDunkel")
            DunklesFarbschema()
        Else
            FensterDunkel.Visible = False
        End If

        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)

        ' Unlike the Vorgabe calls around them, these Schreiben calls run on every load, so the
        ' stored size limits (width 550 to 600, height fixed at 480) and TsErw = False replace
        ' whatever was kept before.
        Reg.Schreiben(Key, "Wmin", 550)
        Reg.Schreiben(Key, "Wmax", 600)
        Reg.Schreiben(Key, "Hmin", 480)
        Reg.Schreiben(Key, "Hmax", 480)

        Reg.Schreiben(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        Reg.Vorgabe(Key, "Tab", 0)
        TAB.SelectedIndex = Reg.Lesen(Key, "Tab")

        ' ProgArtWahl 0, 1 and 2 share one icon; any value outside 0 to 4 leaves the form's
        ' current icon in place.
        Select Case Programm.ProgArtWahl
            Case 0,1,2 : Me.Icon = My.Resources.PM_16x16
            Case 3 : Me.Icon = My.Resources.BS_16x16
            Case 4 : Me.Icon = My.Resources.TE_16x16
        End Select
        TAB.SelectedIndex = Reg.Lesen(Key, "Tab")
        TAB.Cursor = Cursors.Hand

        Dim i As Int16

        'Sprache 
        Select Case Reg.Lesen(Key, "SpracheNr")
            Case 0 : Sprache_D.Checked = True
            Case 1 : Sprache_E.Checked = True
        End Select
        Sprache_TT.Checked = Reg.Lesen(Key, "mTT")

        'Layer / Seiten / Nummern Daten
        CAD_LSN_NZ_L.Items.Clear()
        CAD_LSN_ZE_L.Items.Clear()
        CAD_LSN_SY_L.Items.Clear()
        CAD_LSN_ME_L.Items.Clear()
        CAD_LSN_3E_L.Items.Clear()
        CAD_LSN_PN_L.Items.Clear()
        CAD_LSN_RS_L.Items.Clear()

        ' Every layer list except NZ gets "NZ" as its first entry, ahead of the numbers.
        CAD_LSN_SY_L.Items.Add("NZ")
        CAD_LSN_ZE_L.Items.Add("NZ")
        CAD_LSN_ME_L.Items.Add("NZ")
        CAD_LSN_3E_L.Items.Add("NZ")
        CAD_LSN_PN_L.Items.Add("NZ")
        CAD_LSN_RS_L.Items.Add("NZ")

        ' Adds the entries "00" to "99" to each of the seven lists; for example i = 7 becomes "07"
        ' through PadLeft(2, "0").
        For i = 0 To 99
            CAD_LSN_NZ_L.Items.Add(i.ToString.PadLeft(2, "0"))
            CAD_LSN_SY_L.Items.Add(i.ToString.PadLeft(2, "0"))
            CAD_LSN_ZE_L.Items.Add(i.ToString.PadLeft(2, "0"))
            CAD_LSN_ME_L.Items.Add(i.ToString.PadLeft(2, "0"))
            CAD_LSN_3E_L.Items.Add(i.ToString.PadLeft(2, "0"))
            CAD_LSN_PN_L.Items.Add(i.ToString.PadLeft(2, "0"))
            CAD_LSN_RS_L.Items.Add(i.ToString.PadLeft(2, "0"))
        Next
        ' The layer numbers come from the "LSNr" section, not from Key, and are set as text, so a
        ' stored value that is not in the list still shows.
        CAD_LSN_NZ_L.Text = Reg.Lesen("LSNr", "NZ")
        CAD_LSN_ZE_L.Text = Reg.Lesen("LSNr", "ZE")
        CAD_LSN_SY_L.Text = Reg.Lesen("LSNr", "SY")
        CAD_LSN_ME_L.Text = Reg.Lesen("LSNr", "ME")
        CAD_LSN_3E_L.Text = Reg.Lesen("LSNr", "3E")
        CAD_LSN_PN_L.Text = Reg.Lesen("LSNr", "PN")
        CAD_LSN_RS_L.Text = Reg.Lesen("LSNr", "RS")

        'Sonstige Einstellungen
        CAD_EinstellungenMenüWerkzeug.Checked = Reg.Lesen(Key, "CAD_WKon")
        CAD_BemEinst.Checked = Reg.Lesen(Key, "CAD_BemEig")

        ' Only top-level *.TTF files of the system's font folder are listed, so font files with
        ' other extensions in that folder never appear. Each entry keeps just the file name, e.g.
        ' "arial.ttf". Without a font folder the list stays empty.
        Dim Schriften As String = Environment.GetFolderPath(Environment.SpecialFolder.Fonts)
        Dim FileList As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = If(IO.Directory.Exists(Schriften), My.Computer.FileSystem.GetFiles(Schriften, FileIO.SearchOption.SearchTopLevelOnly, "*.TTF"), New System.Collections.ObjectModel.ReadOnlyCollection(Of String)({}))
        For i = 0 To FileList.Count - 1
            CAD_FontfileListe.Items.Add(IO.Path.GetFileName(FileList(i)))
        Next
        CAD_FontfileListe.Text = Reg.Lesen(Key, "FileFont")
        ' FontHeight is kept as a string and turned back into a number here; CAD_TS_H_ValueChanged
        ' stores it with CStr.
        CAD_TS_H.Value = StringInDouble(Reg.Lesen(Key, "FontHeight"))
        BeimStartPrüfen.Checked = Reg.Lesen(Key, "BeimStartPrüfen1")

        'Variabeln Daten
        VaMlÜs.Text = Reg.Lesen(Key, "MlÜs")
        VaAbBemBem.Text = Reg.Lesen(Key, "AbBemBem")
        VaAbVollBem.Text = Reg.Lesen(Key, "AbVollBem")


        'Fensterposition
        If Screen.AllScreens.Length = 1 Then
            FensterP_6.Enabled = False
            FensterP_7.Enabled = False
            FensterP_8.Enabled = False
            FensterP_9.Enabled = False
            FensterP_10.Enabled = False
            If Reg.Lesen(Key, "FensterPos") > 5 Then Reg.Schreiben(Key, "FensterPos", 0)
        End If
        ' Values 0 to 10 each check their own button; any other value checks none.
        Select Case Reg.Lesen(Key, "FensterPos")
            Case 0 : FensterP_0.Checked = True
            Case 1 : FensterP_1.Checked = True
            Case 2 : FensterP_2.Checked = True
            Case 3 : FensterP_3.Checked = True
            Case 4 : FensterP_4.Checked = True
            Case 5 : FensterP_5.Checked = True
            Case 6 : FensterP_6.Checked = True
            Case 7 : FensterP_7.Checked = True
            Case 8 : FensterP_8.Checked = True
            Case 9 : FensterP_9.Checked = True
            Case 10 : FensterP_10.Checked = True
        End Select
        FensterIO.CheckState = Reg.Lesen(Key, "FensterIO")
        FensterMagnet.Checked = Reg.Lesen(Key, "FensterMagnet")
        FensterRand.Value = Reg.Lesen(Key, "FensterRand")
        ' The margin field and its label are usable only while the edge magnet is on.
        FensterRand_T.Enabled = FensterMagnet.Checked
        FensterRand.Enabled = FensterMagnet.Checked

        FensterÜberblendung.Value = Reg.Lesen(Key, "FÜ")

        UpdatePrüfen.Checked = Reg.Lesen(Key, "UpdatePrüfen")


        'Form Background
        Reg.Vorgabe("Shape", "BKG", 1)
        Select Case Reg.Lesen("Shape", "BKG")
            Case 1 : ShapeBKG_1.Checked = True
            Case 2 : ShapeBKG_2.Checked = True
            Case 3 : ShapeBKG_3.Checked = True
            Case 4 : ShapeBKG_4.Checked = True
        End Select

        Me.Visible = False

        ' SprachUpdate runs after all values are loaded because it builds the CAD_EinListe rows
        ' from Reg.
        SprachUpdate()
        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")


        'Fensterposition und Fenstergröße einlesen und einstellen
        FensterAnpassen(Me, Key, FensterArt, StartCode, "")

    End Sub

    Private Sub Einstellungen_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' aktuall becomes True only after this first refresh, so changes made while Load filled
        ' the controls are not written back by the handlers that test it.
        UpdateDatenSucheUndEinstellen(False)
        aktuall = True

    End Sub

    Private Sub Einstellungen_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        HilfeAnzeigen()
    End Sub


    ''' <summary>
    ''' Runs before Form_Closed, so StarteBefehl is called while the form still exists and
    ''' SchließePmKomplett comes afterwards.
    ''' </summary>
    Private Sub Closed_Form(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        StarteBefehl(Me, Nothing)

    End Sub


    Private Sub Form_Closed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        SchließePmKomplett()
    End Sub

    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move        'für die Schatten
        If aktuall Then
            FormMove(Me)
        End If
    End Sub

    ''' <summary>
    ''' Sets every visible text from the current Sp tables; it is called from Load and after each
    ''' language change, so any new label must be set here to follow the language.
    ''' </summary>
    Private Sub SprachUpdate()

        ' Reads mTT from Reg rather than from Sprache_TT, so the tooltips and the control box
        ' change here only when this method runs again after the value is stored.
        If Reg.Lesen(Key, "mTT") Then

            ControlBox = True
            TT.Active = True

            TT.SetToolTip(CAD_EinstellungenMenüEinlesen, "Das Menü wird in der aktuellen Sprache erstellt.")
            TT.SetToolTip(Sprache_D, Sp.Sprache(0))
            TT.SetToolTip(Sprache_E, Sp.Sprache(1))

            TT.SetToolTip(FensterP_0, Sp.Einstell(28))
            TT.SetToolTip(FensterP_1, Sp.Einstell(29))
            TT.SetToolTip(FensterP_2, Sp.Einstell(30))
            TT.SetToolTip(FensterP_3, Sp.Einstell(31))
            TT.SetToolTip(FensterP_4, Sp.Einstell(3))

            TT.SetToolTip(FensterP_5, Sp.Einstell(40))
            TT.SetToolTip(FensterP_6, Sp.Einstell(41))
            TT.SetToolTip(FensterP_7, Sp.Einstell(42))
            TT.SetToolTip(FensterP_8, Sp.Einstell(77))
            TT.SetToolTip(FensterP_9, Sp.Einstell(78))
            TT.SetToolTip(FensterP_10, Sp.Einstell(79))

            ' The transition tooltip shows the slider value as it was when this method ran; it is
            ' not refreshed when the slider moves.
            TT.SetToolTip(FensterÜberblendung, "Wert: " & FensterÜberblendung.Value.ToString)

            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)

        Else
            ControlBox = False
            TT.Active = False
        End If

        Hinweis.Text = Sp.Einstell(8)
        tabSprache.Text = Sp.Einstell(10)
        tabCAD.Text = Sp.Einstell(11)
        tabVariabeln.Text = Sp.Einstell(12)
        tabFenster.Text = Sp.Einstell(13)
        tabInfo.Text = Sp.Einstell(15)
        tabUpdate.Text = Sp.Einstell(14)
        tabShape.Text = "Shape"

        Sprache_TT.Text = "mit Tooltips und Controllbox"
        CAD_Error_setzen.Text = "Alle Log-Informationen auf " & Chr(34) & "Dektop BricsCAD Error" & Chr(34) & " schreiben."
        Select Case Programm.ProgArtWahl
            Case 0 : CAD_EinstellungenMenüEinlesen.Text = Sp.Regist(57) & " - " & Sp.Einstell(19)
            Case 1 : CAD_EinstellungenMenüEinlesen.Text = Sp.Regist(58) & " - " & Sp.Einstell(19)
            Case 2 : CAD_EinstellungenMenüEinlesen.Text = Sp.Regist(59) & " - " & Sp.Einstell(19)
            ' In Windows Forms a single "&" in a control text marks a mnemonic and is hidden, so
            ' doubling it shows the character itself.
            Case 3 : CAD_EinstellungenMenüEinlesen.Text = Sp.Regist(71).Replace("&", "&&") & " - " & Sp.Einstell(19)
            Case 4 : CAD_EinstellungenMenüEinlesen.Text = Sp.Regist(72) & " - " & Sp.Einstell(19)
        End Select

        CAD_EinstellungenMenüWerkzeug.Text = "Werkzeugkästen einschalten"
        CAD_EinstellungenStart.Text = Sp.Einstell(7)

        CAD_TS.Text = "PM Textstil Daten"
        CAD_TS_SH.Text = "Schrifthöhe"
        CAD_TS_Font.Text = "Schriftdateinamen"

        CAD_LS.Text = "Layer-Seiten-Nummern Vorgabe"
        CAD_LSN_NZ_T.Text = "Normales Zeichen"
        CAD_LSN_ZE_T.Text = "2D Zeichnungs-Elemente"
        CAD_LSN_SY_T.Text = "Symbole"
        CAD_LSN_ME_T.Text = "Maschinenelemente"
        CAD_LSN_3E_T.Text = "3D² Elemente"
        CAD_LSN_PN_T.Text = "Positions NR"
        CAD_LSN_RS_T.Text = "Rahmen / Schriftköpfe"

        CAD_BemEinst.Text = Sp.Einstell(82)
        BeimStartPrüfen.Text = Sp.Einstell(56)

        VaMlÜsT.Text = Sp.Einstell(23)
        VaAbBemBemT.Text = Sp.Einstell(24)
        VaAbVollBemT.Text = Sp.Einstell(25)

        VaDwgInfo.Text = Sp.Einstell(52)
        VaRegZurück.Text = Sp.Einstell(84)

        FensterPT.Text = Sp.Einstell(27)

        ' The grid is cleared and rebuilt on every call; row index n always pairs with the key
        ' "CAD_EinListe_n", which CAD_EinListe_CellClick writes and CAD_EinstellungenStart reads,
        ' so the row order must stay as it is.
        With CAD_EinListe
            .Rows.Clear()
            .Rows.Add()
            .Rows(.Rows.Count - 1).Cells(0).Value = CBool(Reg.Lesen(Key, "CAD_EinListe_0"))
            .Rows(.Rows.Count - 1).Cells(1).Value = Sp.Einstell(16)

            .Rows.Add()
            .Rows(.Rows.Count - 1).Cells(0).Value = CBool(Reg.Lesen(Key, "CAD_EinListe_1"))
            .Rows(.Rows.Count - 1).Cells(1).Value = Sp.Einstell(21)

            .Rows.Add()
            .Rows(.Rows.Count - 1).Cells(0).Value = CBool(Reg.Lesen(Key, "CAD_EinListe_2"))
            .Rows(.Rows.Count - 1).Cells(1).Value = Sp.Einstell(50)

            .Rows.Add()
            .Rows(.Rows.Count - 1).Cells(0).Value = CBool(Reg.Lesen(Key, "CAD_EinListe_3"))
            .Rows(.Rows.Count - 1).Cells(1).Value = Sp.Einstell(44)

            .Rows.Add()
            .Rows(.Rows.Count - 1).Cells(0).Value = CBool(Reg.Lesen(Key, "CAD_EinListe_4"))
            .Rows(.Rows.Count - 1).Cells(1).Value = Sp.Einstell(46)

            .Rows.Add()
            .Rows(.Rows.Count - 1).Cells(0).Value = CBool(Reg.Lesen(Key, "CAD_EinListe_5"))
            .Rows(.Rows.Count - 1).Cells(1).Value = Sp.Einstell(48)
            ' Only the last row, index 5, gets a cell tooltip made of four Sp lines.
            .Rows(.Rows.Count - 1).Cells(1).ToolTipText = Sp.Einstell(4) & vbCrLf & Sp.Einstell(5) & vbCrLf & Sp.Einstell(6) & vbCrLf & Sp.Einstell(9)
        End With


        FensterIO.Text = Sp.Einstell(26)

        FensterMagnet.Text = "Fensterrandmagnet ein"
        FensterRand_T.Text = "Randabstand für Magnet"

        FensterÜberblendungT.Text = "Überblendungsgeschwindigkeit der Fenster 0 - 10"
        Me.Text = Sp.Einstell(0) & Programm.Überschrift
        InfoBeschreibung.Text = InfomationsText()
        UpdateIVT.Text = Sp.Einstell(86)
        UpdateVVT.Text = Sp.Einstell(87)
        UpdateBeschreibung.Text = ""
        Update64Bit.Text = Sp.Einstell(88)
        UpdatePrüfenEinmal.Text = "Auf Updates eimmal prüfen"
        UpdatePrüfen.Text = Sp.Einstell(85)

        ShapeBKG_1.Text = "Shape Standard"
        ShapeBKG_2.Text = "schwarz"
        ShapeBKG_3.Text = "grau"
        ShapeBKG_4.Text = "weiß"
        ShapeStart.Text = "Einstellungen in Shape ändern"
        ShapeInfo.Text = "Shape als Zeichnungsviewer nutzen" & vbNewLine & vbNewLine &
            "1. Shape muß mindestens einmal gestartet worden sein." & vbNewLine &
            "2. Shape schließen" & vbNewLine &
            "3. Farbe wählen und auf 'Einstellugen in Shape ändern' klicken" & vbNewLine &
            "4. Shape starten und eine Zeichnung aus wählen." & vbNewLine &
            "5. Eventuell in Shape, rechts in Visuelle Stile gehen und dann Perspektive ausschalten."
    End Sub

    Private Sub TAB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TAB.SelectedIndexChanged
        ' The tab index is always stored, even during Load, but the data refresh runs only once
        ' aktuall is True.
        Reg.Schreiben(Key, "Tab", TAB.SelectedIndex)
        If aktuall Then UpdateDatenSucheUndEinstellen(False)

    End Sub


    Private Sub Sprache_D_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sprache_D.CheckedChanged
        ' Only the button that becomes checked acts; the other button's event arrives with Checked
        ' False and does nothing.
        If aktuall And Sprache_D.Checked Then
            Sp.Nr = 0
            Reg.Schreiben(Key, "SpracheNr", Sp.Nr)
            ' The language tables are reloaded before SprachUpdate, otherwise the labels would be
            ' set from the old language.
            Sp.AktuelleSpracheEinlesen()
            SprachUpdate()
        End If
    End Sub
    Private Sub Sprache_E_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sprache_E.CheckedChanged
        If aktuall And Sprache_E.Checked Then
            Sp.Nr = 1
            Reg.Schreiben(Key, "SpracheNr", Sp.Nr)
            Sp.AktuelleSpracheEinlesen()
            SprachUpdate()
        End If
    End Sub

    Private Sub Sprache_TT_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sprache_TT.CheckedChanged
        If aktuall Then
            ' Stores the tooltip choice and updates the overview; this form's own tooltips follow
            ' only on its next SprachUpdate.
            Reg.Schreiben(Key, "mTT", Sprache_TT.Checked)
            Übersicht.ÜbersichtEinstellen()
        End If
    End Sub

    Private Sub CAD_Error_setzen_Click(sender As Object, e As EventArgs) Handles CAD_Error_setzen.Click
        ' The log folder is the stored desktop path with a fixed folder name appended, so the
        ' stored path must end with a separator.
        Dim Pfad As String = Reg.Lesen("Pfad", "Desktop") & "BricCAD Error\"
        ' Only a result of 2 from ObjektSuchen counts as a running CAD; in that case the folder is
        ' created first so the save and log path parameters point to an existing directory.
        If CAD.ObjektSuchen() = 2 Then
            If Not System.IO.Directory.Exists(Pfad) Then System.IO.Directory.CreateDirectory(Pfad)
            CAD.ParameterSet("SAVETIME", 1)                     'Automatische Speicherung aktivieren. [Nie=0/Ein=1] 
            CAD.ParameterSet("SAVEFILEPATH", Pfad)              'Pfad der automatischen Sicherung.
            CAD.ParameterSet("LOGFILEMODE", 1)                  'trace file output. [Aus=0/Ein=1]
            CAD.ParameterSet("LOGFILEPATH", Pfad)               'Pfad der Logdateien.
            CAD.ParameterSet("ISAVEBAK", 1)                     '.BAK-Dateien beibehalten: [Aus=0/Ein=1]
            CAD.ParameterSet("ISAVEPERCENT", 0)                 'Inkrementielle Speicherung aktivieren: [Aus=0/Ein=1/Automatisch=2]

            MsgBox("Log-Informatonen werden auf " & Chr(34) & "Desktop BricCAD Error" & Chr(34) & " geschrieben.", MsgBoxStyle.Information + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground, Me.Text)
        Else
            MsgBox("Zuerst BricsCAD starten!", MsgBoxStyle.Information + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground, Me.Text)
        End If

    End Sub

    Private Sub CAD_EinstellungenMenüEinlesen_Click(sender As Object, e As EventArgs) Handles CAD_EinstellungenMenüEinlesen.Click
        ' The CAD menu is built only when CAD.Start succeeds; BefehlAbbruch then follows the menu
        ' creation.
        If CAD.Start(False, True) Then
            CAD.MenüErstellen()
            CAD.BefehlAbbruch()
        End If
    End Sub


    Private Sub CAD_EinstellungenMenüWerkzeug_CheckedChanged(sender As Object, e As EventArgs) Handles CAD_EinstellungenMenüWerkzeug.CheckedChanged
        If aktuall Then Reg.Schreiben(Key, "CAD_WKon", CAD_EinstellungenMenüWerkzeug.Checked)
    End Sub


    ''' <summary>
    ''' Each step runs only if its grid row is switched on in Reg; if CAD.Start fails nothing is
    ''' done and the button stays enabled.
    ''' </summary>
    Private Sub CAD_EinstellungenStart_Click(sender As Object, e As EventArgs) Handles CAD_EinstellungenStart.Click
        If CAD.Start(False, True) Then

            ' The button is disabled for the whole run so a second click cannot start the same
            ' steps again.
            CAD_EinstellungenStart.Enabled = False

            If Reg.Lesen(Key, "CAD_EinListe_0") Then        'Bemaßungseinstellungen
                CAD.BemStyle_PM()
                CAD.Prompt(Sp.Einstell(80), 0)
                CAD.Prompt("    " & Sp.Einstell(17), 0)
            Else
                ' The heading prompt Einstell(80) is written in both cases; the indented line
                ' Einstell(17) appears only when the dimension style was applied.
                CAD.Prompt(Sp.Einstell(80), 0)
            End If

            If Reg.Lesen(Key, "CAD_EinListe_1") Then        'TextStil
                CAD.TextStyle_PM()
                CAD.Prompt("    " & Sp.Einstell(22), 0)
            End If

            If Reg.Lesen(Key, "CAD_EinListe_2") Then        'DWT
                CAD.VorlageDWTKopieren()
            End If

            If Reg.Lesen(Key, "CAD_EinListe_3") Then        'Plot
                CAD.VorlagenPlotKopieren()
            End If

            If Reg.Lesen(Key, "CAD_EinListe_4") Then        'Schraff
                CAD.VorlagenSchraffKopieren()
            End If

            If Reg.Lesen(Key, "CAD_EinListe_5") Then        'StandardEinstellungen
                CAD.StandardEinstellungenSetzen()
            End If

            CAD.Prompt(Sp.Einstell(81), 1)

            CAD.BefehlAbbruch()

            ' After a finished run the menu hint flag in the "CAD" section is set to True and the
            ' button is enabled again.
            Reg.Schreiben("CAD", "MenuHinweis", True)
            CAD_EinstellungenStart.Enabled = True
        End If
    End Sub

    Private Sub CAD_EinListe_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles CAD_EinListe.CellClick
        Dim Zeile As Int32
        Dim Wahl As Boolean

        Zeile = e.RowIndex
        ' A negative row index means the header row was clicked, which has no setting behind it.
        If Zeile < 0 Then Exit Sub
        ' A click on any cell of a row, also the text cell, flips that row's check value; for
        ' example a click in row 3 turns a stored True into False under "CAD_EinListe_3".
        Wahl = CAD_EinListe.Rows(Zeile).Cells(0).Value
        If Wahl Then Wahl = False Else Wahl = True
        CAD_EinListe.Rows(Zeile).Cells(0).Value = Wahl
        Reg.Schreiben(Key, "CAD_EinListe_" & Zeile.ToString, Wahl)
    End Sub

    Private Sub CAD_LSN_NZ_L_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CAD_LSN_NZ_L.SelectedIndexChanged
        If aktuall Then Reg.Schreiben("LSNr", "NZ", CAD_LSN_NZ_L.Text)
    End Sub

    Private Sub CAD_LSN_ZE_L_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CAD_LSN_ZE_L.SelectedIndexChanged
        If aktuall Then Reg.Schreiben("LSNr", "ZE", CAD_LSN_ZE_L.Text)
    End Sub

    Private Sub CAD_LSN_SY_L_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CAD_LSN_SY_L.SelectedIndexChanged
        If aktuall Then Reg.Schreiben("LSNr", "SY", CAD_LSN_SY_L.Text)
    End Sub

    Private Sub CAD_LSN_ME_L_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CAD_LSN_ME_L.SelectedIndexChanged
        If aktuall Then Reg.Schreiben("LSNr", "ME", CAD_LSN_ME_L.Text)
    End Sub

    Private Sub CAD_LSN_3E_L_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CAD_LSN_3E_L.SelectedIndexChanged
        If aktuall Then Reg.Schreiben("LSNr", "3E", CAD_LSN_3E_L.Text)
    End Sub

    Private Sub CAD_LSN_PN_L_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CAD_LSN_PN_L.SelectedIndexChanged
        If aktuall Then Reg.Schreiben("LSNr", "PN", CAD_LSN_PN_L.Text)
    End Sub

    Private Sub CAD_LSN_RS_L_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CAD_LSN_RS_L.SelectedIndexChanged
        If aktuall Then Reg.Schreiben("LSNr", "RS", CAD_LSN_RS_L.Text)
    End Sub

    Private Sub CAD_BemEinst_CheckedChanged(sender As Object, e As EventArgs) Handles CAD_BemEinst.CheckedChanged
        If aktuall Then Reg.Schreiben(Key, "CAD_BemEig", CAD_BemEinst.Checked)
    End Sub


    Private Sub CAD_FontfileListe_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CAD_FontfileListe.SelectedIndexChanged
        ' Stores the selected file name itself, such as "arial.ttf", which Load puts back as the
        ' list text.
        If aktuall Then Reg.Schreiben(Key, "FileFont", CAD_FontfileListe.SelectedItem.ToString)
    End Sub

    Private Sub CAD_TS_H_ValueChanged(sender As Object, e As EventArgs) Handles CAD_TS_H.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "FontHeight", CStr(CAD_TS_H.Value))
    End Sub


    Private Sub BeimStartPrüfen_CheckedChanged(sender As Object, e As EventArgs) Handles BeimStartPrüfen.CheckedChanged
        ' The CheckState is stored as a number (0 unchecked, 1 checked, 2 indeterminate) under
        ' "BeimStartPrüfen1", and Load reads it back into Checked.
        If aktuall Then Reg.Schreiben(Key, "BeimStartPrüfen1", CInt(BeimStartPrüfen.CheckState))
    End Sub


    Private Sub VaMlÜs_ValueChanged(sender As Object, e As EventArgs) Handles VaMlÜs.ValueChanged
        ' Convert.ToInt32 rounds a Decimal to the nearest whole number with halves going to the
        ' even one, so 2.5 is stored as 2 and 3.5 as 4; the same holds for the next two values.
        If aktuall Then Reg.Schreiben(Key, "MlÜs", Convert.ToInt32(VaMlÜs.Value))
    End Sub


    Private Sub VaAbVollBem_ValueChanged(sender As Object, e As EventArgs) Handles VaAbVollBem.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "AbVollBem", Convert.ToInt32(VaAbVollBem.Value))
    End Sub

    Private Sub VaAbBemBem_ValueChanged(sender As Object, e As EventArgs) Handles VaAbBemBem.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "AbBemBem", Convert.ToInt32(VaAbBemBem.Value))
    End Sub


End Class
