' Builds and drives the main window: load stores settings under three sections, sets captions and
' tooltips from the indexed Sp text tables, restores stored options, loads the lists in a chain
' and lets FensterAnpassen restore the layout. The shared Key field ends load as "BuS", so every
' later write and FensterAnpassen use that section. The aktuall flag is set only once the form is
' shown; until then the move, resize, splitter and tab handlers write nothing, so restoring values
' during load cannot store them again. Sixty-four picture boxes share one set of handlers for
' selecting, creating or inserting, dragging and hover info.
Imports System.ComponentModel
Imports System.IO

Partial Class BuS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so Handles clauses can bind to it, as the Resize handler does with
    ''' SC1.SplitterMoved; mnuTsErw is checked from the stored TsErw value during load.
    ''' </summary>
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents SC1 As SplitContainer
    Public WithEvents EinHilfe As Button

    ''' <summary>
    ''' Order matters: Pfad is read before the BuS defaults because it becomes the value for
    ''' SVLhinzuPfad, and Key must be "BuS" when LG, TsErw and TsFix are read and FensterAnpassen
    ''' runs.
    ''' </summary>
    Sub BuS_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        ' The icon changes only when ProgArtWahl is 3 or LizenzArtNr is 11, 12 or 13; any other
        ' value keeps the form's existing icon.
        If Programm.ProgArtWahl = 3 Then
            Icon = My.Resources.BS_16x16
        Else
            Select Case Programm.LizenzArtNr
                Case 11, 12, 13 : Icon = My.Resources.BS_16x16
            End Select
        End If

        ' Key is reassigned per section here and stays "BuS" after load, and the handlers below
        ' use it when writing. LN_EigabeEin appears under both Einstellungen (False) and BuS
        ' (True); these are separate keys in different sections.
        Key = "Einstellungen" : Reg.Vorgabe(Key, "Layer0", True) : Reg.Vorgabe(Key, "AttEditAnzeigen", True) : Reg.Vorgabe(Key, "AttinVor", False) : Reg.Vorgabe(Key, "InfoEin", True)
        ' HFB and HFF are later passed to Color.FromArgb as ARGB integers: -16777216 is
        ' &HFF000000, opaque black, and -8355712 is &HFF808080, opaque mid-grey.
        Reg.Vorgabe(Key, "HFB", -16777216) : Reg.Vorgabe(Key, "HFF", -8355712)
        Reg.Vorgabe(Key, "BilderVerschieben", False) : Reg.Vorgabe(Key, "PfadSpalteEin", False) : Reg.Vorgabe(Key, "LN_EigabeEin", False)

        Key = "CAD" : Reg.Vorgabe(Key, "InsUnits", 4) : Reg.Vorgabe(Key, "Scale", "1")

        Key = "BuS"
        Dim Pfad As String = Reg.Lesen("Pfad", "Block")
        ' Window geometry defaults: L and T give the position, Wmin, Wmax, Hmin and Hmax the size
        ' limits, SC2 the splitter distance that SC2_SplitterMoved later writes back.
        Reg.Vorgabe(Key, "L", 100) : Reg.Vorgabe(Key, "T", 100) 'Bildschirmposition des Fensters (Left,Top)
        Reg.Vorgabe(Key, "Wmin", 500) : Reg.Vorgabe(Key, "Wmax", 800) : Reg.Vorgabe(Key, "Hmin", 650) 'FensterGröße Breite und Höhe (Width,Height)
        Reg.Vorgabe(Key, "Hmax", 650) : Reg.Vorgabe(Key, "SC2", 230) 'Schieber Höhe Bilderfeld zu Text- oder NotizFeld (Width,Height)
        Reg.Vorgabe(Key, "Nr", "") : Reg.Vorgabe(Key, "Maß", "") : Reg.Vorgabe(Key, "Text", "")
        Reg.Vorgabe(Key, "SVNPfadEin", False)
        Reg.Vorgabe(Key, "SVLhinzuPfad", Pfad) : Reg.Vorgabe(Key, "SVL_Sort", "Ascending") : Reg.Vorgabe(Key, "SNL_Sort", "Ascending")
        Reg.Vorgabe(Key, "LN_EigabeEin", True) : Reg.Vorgabe(Key, "VerzeichnisListeIndex", 0) : Reg.Vorgabe(Key, "VerzeichnisListe", "")
        Reg.Vorgabe(Key, "LG", 10) : Reg.Vorgabe(Key, "OpWahl", 4)
        Reg.Vorgabe(Key, "TsErw", True) : Reg.Vorgabe(Key, "TsFix", False)

        ' The caption is the text at index 0 followed by Programm.Überschrift; most captions below
        ' are looked up by fixed index in Sp.BuS, so renumbering that table changes these labels.
        Text = Sp.BuS(0) & Programm.Überschrift ' Programm name Version Lizenz
        SVL_Bezeichnung.HeaderText = Sp.BuS(9) : SVL_Pfad.HeaderText = Sp.BuS(10) : SNL_SP1.HeaderText = Sp.BuS(17)
        SNL_Eingabe_Überschrift.Text = "Seitennamen-Eigenschaften"

        ' SP9_0, SP9_2 and SP9_4 get fixed German text here, while SP9_1 and SP9_3 come from
        ' Sp.BuS.
        SP9_0.Text = "nur Elemente einfügen" : SP9_1.Text = Sp.BuS(19) : SP9_2.Text = "als Baugruppen-Komponente einfügen" : SP9_3.Text = Sp.BuS(21) : SP9_4.Text = "als Blechteil einfügen"
        SP5_T.Text = Sp.BuS(22) : SP6_T.Text = Sp.BuS(23) : SP8_T.Text = Sp.BuS(24) : SP7.Text = Sp.BuS(25) : SP2.Text = Sp.BuS(26) : SP3.Text = Sp.BuS(27) : SP4.Text = Sp.BuS(28)
        LG_Text.Text = Sp.BuS(38) : InfoEdit_TextT.Text = Sp.BuS(39) : InfoEditTeileNrT.Text = Sp.BuS(40) : InfoEditTeileMaßT.Text = Sp.BuS(41)
        InsUnitsT.Text = Sp.BuS(56) : ScaleT.Text = Sp.BuS(57)
        CAD_Layer0Ein.Text = Sp.BuS(59) : CAD_AttEditAnzeigen.Text = Sp.BuS(60) : CAD_AttinVor.Text = Sp.BuS(63)
        DIA_HintergrundFarbeBelegt.Text = Sp.BuS(64) : DIA_HintergrundFarbeFrei.Text = Sp.BuS(65) : EinHilfe.Text = Sp.BuS(66)
        tabOp_Listen.Text = Sp.BuS(51) : tabOp_Text.Text = Sp.BuS(52) : tabOp_Programm.Text = Sp.BuS(53)

        ' The form stays hidden while controls are filled.
        Visible = False
        ' When mTT reads as True, tooltips are filled and both the control box and TT are enabled;
        ' otherwise both are disabled and no tooltip text is assigned.
        If CBool(Reg.Lesen("Einstellungen", "mTT")) Then
            ControlBox = True : TT.Active = True
            mDIA_Einfügen.ToolTipText = Sp.BuS(1) : mDIA_Erstellen.ToolTipText = Sp.BuS(2) : mDIA_Öffnen.ToolTipText = Sp.BuS(3) : mDIA_Löschen.ToolTipText = Sp.BuS(4) : mDIA_Zoom.ToolTipText = Sp.BuS(5) : mDIA_TooltipsEin.ToolTipText = Sp.BuS(6) : mDIA_VerschiebenEin.ToolTipText = Sp.BuS(7) : mDIA_Hilfe.ToolTipText = Sp.BuS(8)
            mSVL_BibLad.ToolTipText = Sp.OB(0) & vbCrLf & Sp.OB(17) : mSVL_Hinzu.ToolTipText = Sp.BuS(11) : mSVL_Löschen.ToolTipText = Sp.BuS(12) : mSVL_Öffnen.ToolTipText = Sp.BuS(13) : mSVL_Aktuell.ToolTipText = Sp.BuS(14) : mSVL_Hilfe.ToolTipText = Sp.BuS(15) : mSVL_PfadZeigen.ToolTipText = Sp.BuS(16)
            mSNL_NeueSeite.ToolTipText = Sp.BuS(29) : mSNL_Umbenennen.ToolTipText = Sp.BuS(30) : mSNL_Löschen.ToolTipText = Sp.BuS(31) : mSNL_Eingabe.ToolTipText = Sp.BuS(32) : mSNL_PfadZeigen.ToolTipText = Sp.BuS(33) : mSNL_Hilfe.ToolTipText = Sp.BuS(34)
            TT.SetToolTip(SP9_0, "Ursprung: Für alle BricsCAD-Varianten möglich.") : TT.SetToolTip(SP9_1, "Block: Für alle BricsCAD-Varianten möglich.")
            TT.SetToolTip(SP9_2, "Für BricsCAD Pro, BIM, Mechanik und Ultimate möglich.") : TT.SetToolTip(SP9_3, "Für BricsCAD BIM und Ultimate möglich.") : TT.SetToolTip(SP9_4, "Für BricsCAD Mechanik und Ultimate möglich")
            TT.SetToolTip(LG_Messen, Sp.Alle(8))
            mnuTeBack.ToolTipText = Sp.BuS(42) : mnuTeNext.ToolTipText = Sp.BuS(43) : mnuTeSichern.ToolTipText = Sp.BuS(44) : mnuTeLöschen.ToolTipText = Sp.BuS(45) : mnuTeKopieren.ToolTipText = Sp.BuS(46) : mnuTeEinfügen.ToolTipText = Sp.BuS(47) : mnuTeHilfe.ToolTipText = Sp.BuS(55)
            TT.SetToolTip(InsUnitsAK, Sp.BuS(58))
            TT.SetToolTip(CAD_AttEditAnzeigen, Sp.BuS(61) & vbCrLf & Sp.BuS(62))
            mnuTsErw.ToolTipText = Sp.Alle(25) : mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsOK.ToolTipText = Sp.BuS(54) : mnuTsSVL.ToolTipText = Sp.BuS(9) : mnuTsSNL.ToolTipText = Sp.BuS(17) : mnuTsMin.ToolTipText = Sp.Alle(27) : mnuTsHilf.ToolTipText = Sp.Alle(28) : mnuTsAus.ToolTipText = Sp.Alle(29)
        Else : ControlBox = False : TT.Active = False
        End If

        mDIA_VerschiebenEin.Checked = BilderVerschieben
        mDIA.Cursor = Cursors.Hand
        ' AllowDrop is switched on for all 64 boxes so they can be targets of the DoDragDrop calls
        ' in PB_MouseUp and PB_MouseMove.
        PB1.AllowDrop = True : PB2.AllowDrop = True : PB3.AllowDrop = True : PB4.AllowDrop = True : PB5.AllowDrop = True : PB6.AllowDrop = True : PB7.AllowDrop = True : PB8.AllowDrop = True
        PB9.AllowDrop = True : PB10.AllowDrop = True : PB11.AllowDrop = True : PB12.AllowDrop = True : PB13.AllowDrop = True : PB14.AllowDrop = True : PB15.AllowDrop = True : PB16.AllowDrop = True
        PB17.AllowDrop = True : PB18.AllowDrop = True : PB19.AllowDrop = True : PB20.AllowDrop = True : PB21.AllowDrop = True : PB22.AllowDrop = True : PB23.AllowDrop = True : PB24.AllowDrop = True
        PB25.AllowDrop = True : PB26.AllowDrop = True : PB27.AllowDrop = True : PB28.AllowDrop = True : PB29.AllowDrop = True : PB30.AllowDrop = True : PB31.AllowDrop = True : PB32.AllowDrop = True
        PB33.AllowDrop = True : PB34.AllowDrop = True : PB35.AllowDrop = True : PB36.AllowDrop = True : PB37.AllowDrop = True : PB38.AllowDrop = True : PB39.AllowDrop = True : PB40.AllowDrop = True
        PB41.AllowDrop = True : PB42.AllowDrop = True : PB43.AllowDrop = True : PB44.AllowDrop = True : PB45.AllowDrop = True : PB46.AllowDrop = True : PB47.AllowDrop = True : PB48.AllowDrop = True
        PB49.AllowDrop = True : PB50.AllowDrop = True : PB51.AllowDrop = True : PB52.AllowDrop = True : PB53.AllowDrop = True : PB54.AllowDrop = True : PB55.AllowDrop = True : PB56.AllowDrop = True
        PB57.AllowDrop = True : PB58.AllowDrop = True : PB59.AllowDrop = True : PB60.AllowDrop = True : PB61.AllowDrop = True : PB62.AllowDrop = True : PB63.AllowDrop = True : PB64.AllowDrop = True
        mDIA_TooltipsEin.Checked = CBool(Reg.Lesen("Einstellungen", "InfoEin")) : BilderVerschieben = CBool(Reg.Lesen("Einstellungen", "BilderVerschieben")) : mDIA_VerschiebenEin.Checked = BilderVerschieben
        ' Selecting the stored tab fires SelectedIndexChanged, but aktuall is not yet True, so the
        ' index is not written back.
        tabOp.SelectedIndex = CInt(Reg.Lesen("BuS", "OpWahl")) : mSVL.Cursor = Cursors.Hand : SVL_ListePfadSpalteEinAus()
        ' Records SNL_Eingabe's height before SNL_EigabeEinAus is called.
        EingabeFensterHöheMax = SNL_Eingabe.Height
        SNL_Eingabe.Left = tabOp_Listen.Width - SNL_Eingabe.Width : SNL_EigabeEinAus() : mSNL.Cursor = Cursors.Hand
        ' The loaders run as a chain: SNL_ListeAK runs only if SVL_ListeAK(True) returns True, and
        ' DIA_ListeAk only if both returned True.
        If SVL_ListeAK(True) = True Then If SNL_ListeAK() = True Then DIA_ListeAk()

        ' Key is "BuS" here, so LG comes from that section; CDec converts the stored text by the
        ' current culture's number format.
        LG_Wert.Value = CDec(Reg.Lesen(Key, "LG")) : TextMnuAnzeigen()
        ' Loops over i = 16 to 36 inclusive, so InsUnits gets 21 entries, Sp.ND(16) through
        ' Sp.ND(36), in that order; InsUnitsAnzeige runs only after the list is filled.
        Dim i As Short = 16
        InsUnits.Items.Clear()
        Do While i <= 36
            InsUnits.Items.Add(Sp.ND(i))
            i += 1
        Loop
        InsUnitsAnzeige() : ScaleW.Value = CDec(Reg.Lesen("CAD", "Scale")) : CAD_Layer0Ein.Checked = CBool(Reg.Lesen("Einstellungen", "Layer0")) : CAD_AttEditAnzeigen.Checked = CBool(Reg.Lesen("Einstellungen", "AttEditAnzeigen")) : CAD_AttinVor.Checked = CBool(Reg.Lesen("Einstellungen", "AttinVor"))
        ' The Panel1 background of SC1 takes the same colour as DIA_AnzeigeFarbeBelegt.
        DIA_AnzeigeFarbeBelegt.BackColor = Color.FromArgb(CInt(Reg.Lesen("Einstellungen", "HFB"))) : SC1.Panel1.BackColor = DIA_AnzeigeFarbeBelegt.BackColor : DIA_AnzeigeFarbeFrei.BackColor = Color.FromArgb(CInt(Reg.Lesen("Einstellungen", "HFF")))
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw")) : mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix")) : mnuTS.Cursor = Cursors.Hand : mText.Cursor = Cursors.Hand
        FensterAnpassen(Me, Key, FensterArt, StartCode, "")
    End Sub
    ''' <summary>
    ''' Marks PB1 first so DiaSelectObj refers to a box before any mouse handler reads it. Setting
    ''' aktuall only here lets later move, resize, splitter and tab changes be saved. An empty SVL
    ''' leads to a yes/no prompt, and Yes starts StartOnlineBibliothek.
    ''' </summary>
    Private Sub BuS_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        DiaMarkieren(PB1) : InfoEditTeileText.Focus()
        ListenPosSichtbar()
        aktuall = True
        If SVL.RowCount = 0 Then
            If MsgBox(Sp.BuS(67) & vbCrLf & vbTab & Sp.BuS(68), MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxSetForeground, Text) = MsgBoxResult.Yes Then StartOnlineBibliothek()
        End If
    End Sub
    ''' <summary>
    ''' Passes the form and Nothing to StarteBefehl while the form is closing; SchließePmKomplett
    ''' follows only after it has closed.
    ''' </summary>
    Private Sub Closed_Form(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        StarteBefehl(Me, Nothing)
    End Sub
    Private Sub Form_Closed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        SchließePmKomplett()
    End Sub

    ''' <summary>
    ''' Forwards moves to FormMove only after the form has been shown.
    ''' </summary>
    Private Sub BuS_Move(sender As Object, e As EventArgs) Handles Me.Move
        If aktuall = True Then FormMove(Me)
    End Sub
    ''' <summary>
    ''' One handler serves both window resizes and SC1 splitter moves; after the sizes are saved
    ''' under Key, ListenPosSichtbar runs again for the new layout.
    ''' </summary>
    Private Sub BuS_Resize(sender As Object, e As EventArgs) Handles Me.Resize, SC1.SplitterMoved
        If aktuall = True Then
            resizeUndSplitterSichern(Me, Key) : ListenPosSichtbar()
        End If
    End Sub
    ''' <summary>
    ''' Stores the SC2 splitter distance under the same "SC2" entry that load gives a default of
    ''' 230.
    ''' </summary>
    Private Sub SC2_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC2.SplitterMoved
        If aktuall = True Then Reg.Schreiben(Key, "SC2", SC2.SplitterDistance)
    End Sub
    Private Sub BUS_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        HilfeDateiStart("b-s_manager.html")
    End Sub
    Private Sub mnuOp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabOp.SelectedIndexChanged
        If aktuall = True Then Reg.Schreiben(Key, "OpWahl", tabOp.SelectedIndex)
    End Sub

    ''' <summary>
    ''' A single click marks the box and sets DoppelKickOK, which the double-click handler needs
    ''' before it acts.
    ''' </summary>
    Private Sub PB_Click(sender As Object, e As EventArgs) Handles PB1.Click, PB2.Click, PB3.Click, PB4.Click, PB5.Click, PB6.Click, PB7.Click, PB8.Click, PB9.Click, PB10.Click, PB11.Click, PB12.Click, PB13.Click, PB14.Click, PB15.Click, PB16.Click, PB17.Click, PB18.Click, PB19.Click, PB20.Click, PB21.Click, PB22.Click, PB23.Click, PB24.Click, PB25.Click, PB26.Click, PB27.Click, PB28.Click, PB29.Click, PB30.Click, PB31.Click, PB32.Click, PB33.Click, PB34.Click, PB35.Click, PB36.Click, PB37.Click, PB38.Click, PB39.Click, PB40.Click, PB41.Click, PB42.Click, PB43.Click, PB44.Click, PB45.Click, PB46.Click, PB47.Click, PB48.Click, PB49.Click, PB50.Click, PB51.Click, PB52.Click, PB53.Click, PB54.Click, PB55.Click, PB56.Click, PB57.Click, PB58.Click, PB59.Click, PB60.Click, PB61.Click, PB62.Click, PB63.Click, PB64.Click
        DoppelKickOK = True : DiaMarkieren(sender)
    End Sub
    ''' <summary>
    ''' Acts only if a click set DoppelKickOK, then clears it, so one click sequence triggers at
    ''' most one action. A box without an image goes to DiaAnlegen, one with an image to
    ''' DiaEinfügen; sender is Object, so Image is reached late-bound.
    ''' </summary>
    Private Sub PB_DoubleClick(sender As Object, e As EventArgs) Handles PB1.DoubleClick, PB2.DoubleClick, PB3.DoubleClick, PB4.DoubleClick, PB5.DoubleClick, PB6.DoubleClick, PB7.DoubleClick, PB8.DoubleClick, PB9.DoubleClick, PB10.DoubleClick, PB11.DoubleClick, PB12.DoubleClick, PB13.DoubleClick, PB14.DoubleClick, PB15.DoubleClick, PB16.DoubleClick, PB17.DoubleClick, PB18.DoubleClick, PB19.DoubleClick, PB20.DoubleClick, PB21.DoubleClick, PB22.DoubleClick, PB23.DoubleClick, PB24.DoubleClick, PB25.DoubleClick, PB26.DoubleClick, PB27.DoubleClick, PB28.DoubleClick, PB29.DoubleClick, PB30.DoubleClick, PB31.DoubleClick, PB32.DoubleClick, PB33.DoubleClick, PB34.DoubleClick, PB35.DoubleClick, PB36.DoubleClick, PB37.DoubleClick, PB38.DoubleClick, PB39.DoubleClick, PB40.DoubleClick, PB41.DoubleClick, PB42.DoubleClick, PB43.DoubleClick, PB44.DoubleClick, PB45.DoubleClick, PB46.DoubleClick, PB47.DoubleClick, PB48.DoubleClick, PB49.DoubleClick, PB50.DoubleClick, PB51.DoubleClick, PB52.DoubleClick, PB53.DoubleClick, PB54.DoubleClick, PB55.DoubleClick, PB56.DoubleClick, PB57.DoubleClick, PB58.DoubleClick, PB59.DoubleClick, PB60.DoubleClick, PB61.DoubleClick, PB62.DoubleClick, PB63.DoubleClick, PB64.DoubleClick
        If DoppelKickOK = True Then
            If sender.Image Is Nothing Then DiaAnlegen(sender) Else DiaEinfügen(sender)
            DoppelKickOK = False
        End If
    End Sub
    ''' <summary>
    ''' If the marked box holds an image, a drag of it starts with no permitted effect; afterwards
    ''' the released box is marked only when its Name differs from DiaSelectObj's, so releasing on
    ''' the box already marked does not mark it again.
    ''' </summary>
    Private Sub PB_MouseUp(sender As Object, e As MouseEventArgs) Handles PB1.MouseUp, PB2.MouseUp, PB3.MouseUp, PB4.MouseUp, PB5.MouseUp, PB6.MouseUp, PB7.MouseUp, PB8.MouseUp, PB9.MouseUp, PB10.MouseUp, PB11.MouseUp, PB12.MouseUp, PB13.MouseUp, PB14.MouseUp, PB15.MouseUp, PB16.MouseUp, PB17.MouseUp, PB18.MouseUp, PB19.MouseUp, PB20.MouseUp, PB21.MouseUp, PB22.MouseUp, PB23.MouseUp, PB24.MouseUp, PB25.MouseUp, PB26.MouseUp, PB27.MouseUp, PB28.MouseUp, PB29.MouseUp, PB30.MouseUp, PB31.MouseUp, PB32.MouseUp, PB33.MouseUp, PB34.MouseUp, PB35.MouseUp, PB36.MouseUp, PB37.MouseUp, PB38.MouseUp, PB39.MouseUp, PB40.MouseUp, PB41.MouseUp, PB42.MouseUp, PB43.MouseUp, PB44.MouseUp, PB45.MouseUp, PB46.MouseUp, PB47.MouseUp, PB48.MouseUp, PB49.MouseUp, PB50.MouseUp, PB51.MouseUp, PB52.MouseUp, PB53.MouseUp, PB54.MouseUp, PB55.MouseUp, PB56.MouseUp, PB57.MouseUp, PB58.MouseUp, PB59.MouseUp, PB60.MouseUp, PB61.MouseUp, PB62.MouseUp, PB63.MouseUp, PB64.MouseUp
        If DiaSelectObj.Image IsNot Nothing Then sender.DoDragDrop(DiaSelectObj.Image, DragDropEffects.None)
        If DiaSelectObj.Name <> sender.Name Then DiaMarkieren(sender)
    End Sub
    ''' <summary>
    ''' With the left button held and moving enabled, DiaMoveObj is set to the source box before
    ''' DoDragDrop, since that call returns only when the drag ends and a drop handler can need the
    ''' source. With no button held, the info label follows the pointer.
    ''' </summary>
    Private Sub PB_MouseMove(sender As Object, e As MouseEventArgs) Handles PB1.MouseMove, PB2.MouseMove, PB3.MouseMove, PB4.MouseMove, PB5.MouseMove, PB6.MouseMove, PB7.MouseMove, PB8.MouseMove, PB9.MouseMove, PB10.MouseMove, PB11.MouseMove, PB12.MouseMove, PB13.MouseMove, PB14.MouseMove, PB15.MouseMove, PB16.MouseMove, PB17.MouseMove, PB18.MouseMove, PB19.MouseMove, PB20.MouseMove, PB21.MouseMove, PB22.MouseMove, PB23.MouseMove, PB24.MouseMove, PB25.MouseMove, PB26.MouseMove, PB27.MouseMove, PB28.MouseMove, PB29.MouseMove, PB30.MouseMove, PB31.MouseMove, PB32.MouseMove, PB33.MouseMove, PB34.MouseMove, PB35.MouseMove, PB36.MouseMove, PB37.MouseMove, PB38.MouseMove, PB39.MouseMove, PB40.MouseMove, PB41.MouseMove, PB42.MouseMove, PB43.MouseMove, PB44.MouseMove, PB45.MouseMove, PB46.MouseMove, PB47.MouseMove, PB48.MouseMove, PB49.MouseMove, PB50.MouseMove, PB51.MouseMove, PB52.MouseMove, PB53.MouseMove, PB54.MouseMove, PB55.MouseMove, PB56.MouseMove, PB57.MouseMove, PB58.MouseMove, PB59.MouseMove, PB60.MouseMove, PB61.MouseMove, PB62.MouseMove, PB63.MouseMove, PB64.MouseMove
        Dim InfoLabel As Label = SLD_InfoText
        Select Case e.Button
            Case MouseButtons.Left
                If BilderVerschieben = True Then
                    SLD_InfoText.Visible = False
                    If sender.Image IsNot Nothing Then
                        DiaMoveObj = sender : sender.DoDragDrop(sender.Image, DragDropEffects.Move)
                    End If
                End If
            Case MouseButtons.None
                ' The position key is X and Y joined without a separator, so (1,23) and (12,3)
                ' both give "123" and the second is treated as no move.
                If M_XY <> e.X.ToString & e.Y.ToString Then
                    M_XY = e.X.ToString & e.Y.ToString
                    If sender.Image Is Nothing Then
                        Fu.FormVordergrund(Me) : SLD_InfoText.Visible = False
                    Else
                        Fu.FormVordergrund(Me) : SLD_InfoText.Visible = True
                        ' The info file name is the box's Tag plus ".INFO", so Tag "Teil" gives
                        ' "Teil.INFO"; a box with an image and a Nothing Tag would fail here.
                        Dim Datei As String = sender.Tag.ToString & ".INFO"
                        If CBool(Reg.Lesen("Einstellungen", "InfoEin")) = True Then
                            If File.Exists(Datei) Then
                                ' The label sits 12 pixels right of and below the pointer: a box
                                ' at (100,50) with the mouse at (10,20) places it at (122,82).
                                InfoLabel.Left = sender.Location.X + e.X + 12 : InfoLabel.Top = sender.Location.Y + e.Y + 12 : InfoLabel.Visible = True
                                ' Only the text before the first "|" is shown; a file without "|"
                                ' shows in full, and an empty file gives an empty label.
                                Dim Werte() As String = File.ReadAllText(Datei).Split(CChar("|"))
                                InfoLabel.Text = Werte(0)
                            Else : SLD_InfoText.Visible = False
                            End If
                        Else : SLD_InfoText.Visible = False
                        End If
                    End If
                End If
        End Select : InfoLabel = Nothing
    End Sub
End Class
