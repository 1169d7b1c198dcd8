Partial Public Class Stk
    Inherits System.Windows.Forms.Form

#Region "Fenster"
    ''' <summary>
    ''' Seeds each setting of this window with Reg.Vorgabe, which writes only when the value is
    ''' missing, so settings the user has already changed are kept. Reg.Schreiben stores only
    ''' Integer values as DWORD; the Boolean defaults and 0.8 are stored as text, which CBool and
    ''' CDec turn back into values further down.
    ''' </summary>
    Private Sub Stk_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 920)
        Reg.Vorgabe(Key, "Wmax", 1200)
        Reg.Vorgabe(Key, "Hmin", 510)
        Reg.Vorgabe(Key, "Hmax", 750)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "SpSk", 0.8)                  ' Spaltenbreite je Zeichen, mal Texthöhe
        Reg.Vorgabe(Key, "StkBreiteSkalieren", 180)    ' Breite der Stückliste in der Zeichnung
        Reg.Vorgabe(Key, "StkBreiteSkalierenEin", False)
        Reg.Vorgabe(Key, "SchriftkopfAK", True)

        ' The captions come from Sp.PosSt by fixed index. An index missing from the language file
        ' keeps the empty string set when Sp starts, so its control shows no label.
        Text = Sp.PosSt(0) & Programm.Überschrift
        U_SÜT.Text = Sp.PosSt(1)
        U_PÜT.Text = Sp.PosSt(2)
        U_ZNT.Text = Sp.PosSt(3)
        U_B1T.Text = Sp.PosSt(4)
        U_B2T.Text = Sp.PosSt(5)
        U_NT.Text = Sp.PosSt(6)
        U_DT.Text = Sp.PosSt(7)
        U_DET.Text = ""
        U_RGT.Text = Sp.PosSt(8)
        U_RGB1.Text = Sp.PosSt(9)
        U_RGB2.Text = Sp.PosSt(10)
        O_SchriftkopfAK.Text = Sp.PosSt(11)
        O_SpSkT.Text = Sp.PosSt(12)
        O_StkBreiteSkalierenEin.Text = Sp.PosSt(13)
        O_StkBreiteSkalierenMessen.Text = "↔"
        mnuTsFehler.Text = ""
        mnuSpLiStandard.Text = Sp.PosSt(23)
        mnuSpLiAlleSpaltenEin.Text = Sp.PosSt(24)
        mnuSpLiAlleSpaltenAus.Text = Sp.PosSt(25)
        mnuSpLiAlleSpaltenLinks.Text = Sp.PosSt(26)
        mnuSpLiAlleSpaltenRechts.Text = Sp.PosSt(27)
        StkListe.ContextMenuStrip = mnuSpLi

        ' The control box and all tooltips depend on the global setting mTT in the key
        ' Einstellungen. When that value is missing, CBool(Nothing) gives False, so the window
        ' starts without a control box and with tooltips switched off.
        Visible = False
        If CBool(Reg.Lesen("Einstellungen", "mTT")) Then
            ControlBox = True
            TT.Active = True
            TT.SetToolTip(O_SchriftkopfAK, Sp.PosSt(29))
            TT.SetToolTip(O_SpSk, Sp.PosSt(30))
            TT.SetToolTip(O_StkBreiteSkalierenMessen, Sp.PosSt(14))
            mnuTsAktu.ToolTipText = Sp.PosSt(15)
            mnuTsZeichnung.ToolTipText = Sp.PosSt(16)
            mnuTsTabelle.ToolTipText = Sp.PosSt(17)
            mnuTsExcel.ToolTipText = Sp.PosSt(18)
            mnuTsPoszeigen.ToolTipText = Sp.PosSt(19)
            mnuTsPosDoppelteEntfernen.ToolTipText = Sp.PosSt(20)
            mnuTsPos3D.ToolTipText = Sp.PL3(0)
            mnuTsPos.ToolTipText = Sp.PosER(0)
            mnuTsPosSort.ToolTipText = Sp.PosSo(0)
            mnuTsStK.ToolTipText = Sp.PosSt(0)
            mnuTsPosStkEig.ToolTipText = Sp.PosEi(0)
            mnuTsRef.ToolTipText = Sp.Ref(0)
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            ControlBox = False
            TT.Active = False
        End If

        ' These values were seeded at the top of this handler, so Lesen finds them here. The
        ' option handlers below write back only when aktuall is True, and Stk_Shown sets it only
        ' after loading, so they do not write when these values are filled in.
        O_SpSk.Value = CDec(Reg.Lesen(Key, "SpSk"))
        O_StkBreiteSkalieren.Value = CDec(Reg.Lesen(Key, "StkBreiteSkalieren"))
        O_StkBreiteSkalierenEin.Checked = CBool(Reg.Lesen(Key, "StkBreiteSkalierenEin"))
        ' The width box and its measure button are enabled only while scaling is on.
        ' O_StkBreiteSkalierenEin_CheckedChanged keeps the same rule after loading.
        O_StkBreiteSkalieren.Enabled = O_StkBreiteSkalierenEin.Checked
        O_StkBreiteSkalierenMessen.Enabled = O_StkBreiteSkalierenEin.Checked
        O_SchriftkopfAK.Checked = CBool(Reg.Lesen(Key, "SchriftkopfAK"))

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))

        ' The last argument is "" when the window first opens. The toolbar handlers pass "E" for
        ' the expand toggle and "F" for the fix toggle.
        FensterAnpassen(Me, Key, FensterArt, StartCode, "")
    End Sub

    ''' <summary>
    ''' The list is read only after the window is visible. aktuall is set afterwards, so the move,
    ''' resize, edit and selection handlers stay idle while the window is built and the list is
    ''' first filled.
    ''' </summary>
    Private Sub Stk_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ListeLesen()
        aktuall = True
    End Sub

    ''' <summary>
    ''' Every close passes Nothing to StarteBefehl, so no command code is started when the window
    ''' goes.
    ''' </summary>
    Private Sub Closed_Form(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        StarteBefehl(Me, Nothing)
    End Sub

    ''' <summary>
    ''' aktuall is cleared before SchließePmKomplett, so events raised while the window is torn down
    ''' are not saved or handled.
    ''' </summary>
    Private Sub Stk_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        aktuall = False
        SchließePmKomplett()
    End Sub

    Private Sub Stk_HelpButtonClicked(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        HilfeDateiStart("stueckliste.html")
    End Sub

    ''' <summary>
    ''' Position is saved only while aktuall is set, so moves made while loading or minimising are
    ''' not written.
    ''' </summary>
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        If aktuall Then FormMove(Me)
    End Sub

    ''' <summary>
    ''' The same handler runs for form resizes and for moving the SC1 splitter, so both the size and
    ''' the splitter position go through resizeUndSplitterSichern.
    ''' </summary>
    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles Me.Resize, SC1.SplitterMoved
        If aktuall Then resizeUndSplitterSichern(Me, Key)
    End Sub

    ''' <summary>
    ''' Moving the mouse over any of these controls brings the form to the front through
    ''' Fu.FormVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Panel2.MouseMove, SC1.MouseMove, SchriftkopfPanel.MouseMove,
            StkListe.MouseMove, ZeileListe.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove
        Fu.FormVordergrund(Me)
    End Sub
#End Region

#Region "Menüband"
    ''' <summary>
    ''' The toggle state is saved before FensterAnpassen runs with "E", so the new layout can read
    ''' the value just written.
    ''' </summary>
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            FensterAnpassen(Me, Key, FensterArt, StartCode, "E")
        End If
    End Sub
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        FensterAnpassen(Me, Key, FensterArt, StartCode, "F")
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared while the window state changes, so the Move and Resize events raised
        ' by minimising are not saved as the window's position or size.
        aktuall = False : WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        HilfeDateiStart("stueckliste.html")
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub
    ''' <summary>
    ''' Each of these toolbar items only hands its command code to StarteBefehl together with this
    ''' form.
    ''' </summary>
    Private Sub mnuTsPos_Click(sender As Object, e As EventArgs) Handles mnuTsPos.Click
        StarteBefehl(Me, "V_PO")
    End Sub
    Private Sub mnuTsPos3D_Click(sender As Object, e As EventArgs) Handles mnuTsPos3D.Click
        StarteBefehl(Me, "3_LP")
    End Sub
    Private Sub mnuTsPosSort_Click(sender As Object, e As EventArgs) Handles mnuTsPosSort.Click
        StarteBefehl(Me, "V_PS")
    End Sub
    Private Sub mnuTsPosStkEig_Click(sender As Object, e As EventArgs) Handles mnuTsPosStkEig.Click
        StarteBefehl(Me, "PosEI")
    End Sub
    Private Sub mnuTsRef_Click(sender As Object, e As EventArgs) Handles mnuTsRef.Click
        StarteBefehl(Me, "O_RE")
    End Sub
    Private Sub mnuTsAktu_Click(sender As Object, e As EventArgs) Handles mnuTsAktu.Click
        ListeLesen()
    End Sub
#End Region

#Region "Optionen"
    ''' <summary>
    ''' O_SpSk.Value is a Decimal, so Reg.Schreiben stores it as text and Stk_Load reads it back
    ''' with CDec.
    ''' </summary>
    Private Sub O_SpSk_ValueChanged(sender As Object, e As EventArgs) Handles O_SpSk.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "SpSk", O_SpSk.Value)
    End Sub
    Private Sub O_StkBreiteSkalieren_ValueChanged(sender As Object, e As EventArgs) Handles O_StkBreiteSkalieren.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "StkBreiteSkalieren", O_StkBreiteSkalieren.Value)
    End Sub
    Private Sub O_StkBreiteSkalierenEin_CheckedChanged(sender As Object, e As EventArgs) Handles O_StkBreiteSkalierenEin.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "StkBreiteSkalierenEin", O_StkBreiteSkalierenEin.Checked)
            O_StkBreiteSkalieren.Enabled = O_StkBreiteSkalierenEin.Checked
            O_StkBreiteSkalierenMessen.Enabled = O_StkBreiteSkalierenEin.Checked
        End If
    End Sub
    ''' <summary>
    ''' The measured width is passed back through the O_StkBreiteSkalieren control, whose
    ''' ValueChanged handler then saves it.
    ''' </summary>
    Private Sub O_StkBreiteSkalierenMessen_Click(sender As Object, e As EventArgs) Handles O_StkBreiteSkalierenMessen.Click
        If aktuall Then CAD.Eingabe_Messen(Me, O_StkBreiteSkalieren)
    End Sub
    ''' <summary>
    ''' Turning the option on reads the title block at once. Turning it off only saves the setting.
    ''' </summary>
    Private Sub O_SchriftkopfAK_CheckedChanged(sender As Object, e As EventArgs) Handles O_SchriftkopfAK.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "SchriftkopfAK", O_SchriftkopfAK.Checked)
            If O_SchriftkopfAK.Checked Then SchriftkopfLesen()
        End If
    End Sub
#End Region

#Region "Spalten (Kontextmenü)"
    ''' <summary>
    ''' Reloads the column settings with Pos.LiWahlLesen and then applies them to the grid, which
    ''' drops any changes made with the items below.
    ''' </summary>
    Private Sub mnuSpLiStandard_Click(sender As Object, e As EventArgs) Handles mnuSpLiStandard.Click
        Pos.LiWahlLesen()
        SpaltenEinstellen()
    End Sub
    ''' <summary>
    ''' One handler serves four menu items and tells them apart by sender. Only the matching If in
    ''' the loop changes a row of PosDatenSteuerung.
    ''' </summary>
    Private Sub mnuSpLiAlleSpalten_Click(sender As Object, e As EventArgs) Handles mnuSpLiAlleSpaltenEin.Click, mnuSpLiAlleSpaltenAus.Click,
            mnuSpLiAlleSpaltenLinks.Click, mnuSpLiAlleSpaltenRechts.Click
        ' Die Positionsnummer (Zeile 1) bleibt immer sichtbar.
        For i = 1 To 22
            With PosDatenSteuerung.Zeile(i)
                If sender Is mnuSpLiAlleSpaltenEin Then .Sichtbar = True
                ' With "all off", i = 1 gives True and every other row gives False. For example,
                ' row 5 (Stückzahl) becomes hidden.
                If sender Is mnuSpLiAlleSpaltenAus Then .Sichtbar = i = 1
                If sender Is mnuSpLiAlleSpaltenLinks Then .Rechtsbündig = False
                If sender Is mnuSpLiAlleSpaltenRechts Then .Rechtsbündig = True
            End With
        Next
        ' The changed flags take effect only after SpaltenEinstellen copies them onto the grid
        ' columns.
        SpaltenEinstellen()
    End Sub
#End Region

End Class
