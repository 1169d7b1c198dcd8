' Sets up and persists the state of the editor window. Load writes default values under Key with
' Reg.Vorgabe, sets captions and tooltips from Sp, and copies the stored values into the controls.
' Shown then fills L1 and L2 and only afterwards sets aktuall, so that the Move, Resize, splitter
' and checkbox handlers write back to the registry only once the form is fully built. Closing can
' be cancelled by AbfrageDatenSichern, and Closed hands off to SchließePmKomplett.
Imports System.ComponentModel

Partial Public Class DwgDatenEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mirrored by OpInfoNicht; both are stored under the registry value "InfoNicht".
    ''' </summary>
    Public WithEvents InfoNicht As CheckBox
    Public WithEvents OpInfoNicht As CheckBox
    ''' <summary>
    ''' Stored under the registry value "OpInfoNicht", both when it is loaded and when it is saved.
    ''' </summary>
    Public WithEvents OpZuDatenAnz As CheckBox

    Private Sub DwgDatenEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Reg.Vorgabe is called for every setting first, so each Reg.Lesen further down has a
        ' value to read, even on a first start.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 700)
        Reg.Vorgabe(Key, "Wmax", 950)
        Reg.Vorgabe(Key, "Hmin", 650)
        Reg.Vorgabe(Key, "Hmax", 650)
        Reg.Vorgabe(Key, "TsErw", True)
        Reg.Vorgabe(Key, "TsFix", False)
        ' The default folder for this editor is taken from the general "Pfad"/"DWG" setting.
        Reg.Vorgabe(Key, "PfadDDE", Reg.Lesen("Pfad", "DWG"))
        Reg.Vorgabe(Key, "DwgNameDDE", "")
        Reg.Vorgabe(Key, "TabIndex", 0)                                         ' gewähltes TabControl
        Reg.Vorgabe(Key, "DwgPfadAnzeigen", True)
        Reg.Vorgabe(Key, "E_Rd_1", "10")
        Reg.Vorgabe(Key, "E_Rd_2", "50")
        Reg.Vorgabe(Key, "E_Ro_1", "20")
        Reg.Vorgabe(Key, "E_Ro_2", "16")
        Reg.Vorgabe(Key, "E_Ro_3", "2")
        Reg.Vorgabe(Key, "E_Ro_4", "50")
        Reg.Vorgabe(Key, "E_Fl_1", "20")
        Reg.Vorgabe(Key, "E_Fl_2", "30")
        Reg.Vorgabe(Key, "E_Fl_3", "50")
        Reg.Vorgabe(Key, "E_Vk_1", "20")
        Reg.Vorgabe(Key, "E_Vk_2", "50")
        Reg.Vorgabe(Key, "E_Sk_1", "17")
        Reg.Vorgabe(Key, "E_SK_2", "50")
        Reg.Vorgabe(Key, "InfoNicht", False)
        Reg.Vorgabe(Key, "OpInfoNicht", False)
        Text = Sp.DE(0)
        L1.Columns("ATT").HeaderText = Sp.DE(1)
        L1.Columns("DWG").HeaderText = Sp.DE(3)
        L1.Columns("DBF").HeaderText = Sp.DE(5)
        L1.Columns("ATT_BEZ").HeaderText = Sp.DE(7)
        mnuTsInfo.Text = ""
        mnuTsSichern.Text = Sp.DE(18)
        L1_Ts_ListeAktuallisieren.ToolTipText = Sp.DE(21) & vbNewLine & Sp.DE(22)
        InfoNicht.Text = Sp.Alle(43)
        OpInfoNicht.Text = "Infofenster nicht anzeigen"
        OpZuDatenAnz.Text = "Zusätzliche Daten anzeigen"
        Visible = False
        ' Tooltips and the control box are only set up when the global "mTT" setting is on;
        ' otherwise both are switched off.
        If Reg.Lesen("Einstellungen", "mTT") Then
            ControlBox = True
            TT.Active = True
            L1.Columns("ATT").ToolTipText = Sp.DE(2)
            L1.Columns("DWG").ToolTipText = Sp.DE(4)
            L1.Columns("DBF").ToolTipText = Sp.DE(6)
            mnuL2Weiter.ToolTipText = Sp.DE(8)
            mnuL2LöschenWeiter.ToolTipText = Sp.DE(9)
            mnuL2Kopieren.ToolTipText = Sp.DE(10)
            mnuL2Öffnen.ToolTipText = Sp.DE(11)
            TabBeRu.ToolTipText = Sp.DE(12)
            TabBeRo.ToolTipText = Sp.DE(13)
            TabBeFl.ToolTipText = Sp.DE(14)
            TabBeVk.ToolTipText = Sp.DE(15)
            TabBeSk.ToolTipText = Sp.DE(16)
            TabBerKopie.Text = Sp.DE(17)
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            L2TsIndex.ToolTipText = Sp.DE(23)
            L2TsPfad.ToolTipText = Sp.DE(58)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            ControlBox = False
            TT.Active = False
        End If
        ' The numeric fields get the stored strings through Value; "E_SK_2" is written with a
        ' capital K, the same as in its Vorgabe call.
        E_Rd_1.Value = Reg.Lesen(Key, "E_Rd_1")
        E_Rd_2.Value = Reg.Lesen(Key, "E_Rd_2")
        E_Ro_1.Value = Reg.Lesen(Key, "E_Ro_1")
        E_Ro_2.Value = Reg.Lesen(Key, "E_Ro_2")
        E_Ro_3.Value = Reg.Lesen(Key, "E_Ro_3")
        E_Ro_4.Value = Reg.Lesen(Key, "E_Ro_4")
        E_Fl_1.Value = Reg.Lesen(Key, "E_Fl_1")
        E_Fl_2.Value = Reg.Lesen(Key, "E_Fl_2")
        E_Fl_3.Value = Reg.Lesen(Key, "E_Fl_3")
        E_Vk_1.Value = Reg.Lesen(Key, "E_Vk_1")
        E_Vk_2.Value = Reg.Lesen(Key, "E_Vk_2")
        E_Sk_1.Value = Reg.Lesen(Key, "E_Sk_1")
        E_Sk_2.Value = Reg.Lesen(Key, "E_SK_2")
        InfoNicht.Checked = Reg.Lesen(Key, "InfoNicht")
        ' OpInfoNicht reads the same value as InfoNicht, so the two checkboxes start out
        ' identical.
        OpInfoNicht.Checked = Reg.Lesen(Key, "InfoNicht")
        OpZuDatenAnz.Checked = Reg.Lesen(Key, "OpInfoNicht")
        ' InfoFensterEinAus runs after both checkboxes are restored, so it sees the stored state.
        InfoFensterEinAus()
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")
        L2TsPfad.Checked = Reg.Lesen(Key, "DwgPfadAnzeigen")
        mnuL2.Cursor = Cursors.Hand
        mnuTS.Cursor = Cursors.Hand
        ' Window size and position are restored last, after every control has its content.
        FensterAnpassen(Me, Key, FensterArt, StartCode, "")
    End Sub
    Private Sub DwgDatenEditor_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Zeilen sind zufallsweise markiert, 
        ' https://www.vbforen.de/index.php?thread/103870-df-datagridview-zeilen-wie-sortiert.html
        L1_DatenInListeEinlesen()
        ' aktuall is set only after both lists are filled, so changes made while loading are not
        ' saved back.
        L2_DatenSchreiben()
        aktuall = True
        resizeUndSplitterSichern(Me, Key)
        ' When L1 has no rows, Rows(0) throws; the empty Catch simply leaves nothing selected.
        Try
            ' wenn ohne Daten dann Error
            L1.Rows(0).Selected = True
        Catch ex As Exception
        End Try
        ' Turning TopMost off and on again brings this form back to the front when the project
        ' manager is also showing.
        If ProjektVerwaltung.Visible Then
            TopMost = False
            TopMost = True
        End If
    End Sub
    Private Sub DwgDatenEditor_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        HilfeDateiStart("dwg_daten-editor.html")
    End Sub
    Private Sub DwgDatenEditor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' If AbfrageDatenSichern returns False, the close is cancelled. On a close that goes
        ' ahead, aktuall is cleared so later events save nothing.
        If AbfrageDatenSichern() Then
            If Not e.Cancel Then aktuall = False
        Else
            e.Cancel = True
        End If
        ' StarteBefehl runs whether or not the close was cancelled.
        StarteBefehl(Me, Nothing)
    End Sub
    Private Sub Form_Closed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        SchließePmKomplett()
    End Sub
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        If aktuall Then FormMove(Me)
    End Sub
    Private Sub SC1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC1.SplitterMoved
        If aktuall Then resizeUndSplitterSichern(Me, Key)
    End Sub
    Private Sub DwgDatenEditor_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If aktuall Then resizeUndSplitterSichern(Me, Key)
    End Sub
    ''' <summary>
    ''' Hides the info panel and shows the main split area and the toolstrip again.
    ''' </summary>
    Private Sub InfoOK_Click(sender As Object, e As EventArgs) Handles InfoOK.Click
        SC1.Visible = True
        mnuTS.Visible = True
        PanelInfo.Visible = False
    End Sub
    ''' <summary>
    ''' Shared by both checkboxes. Setting the other box to the same value raises CheckedChanged
    ''' only once more, because that event fires only on a real change, so the calls do not loop.
    ''' </summary>
    Private Sub InfoNicht_CheckedChanged(sender As Object, e As EventArgs) Handles OpInfoNicht.CheckedChanged, InfoNicht.CheckedChanged
        If aktuall Then
            ' sender.Checked is resolved at run time; it works because only the two CheckBoxes are
            ' wired to this handler.
            Reg.Schreiben(Key, "InfoNicht", sender.Checked)
            InfoNicht.Checked = sender.Checked
            OpInfoNicht.Checked = sender.Checked
        End If
    End Sub
    Private Sub OpZuDatenAnz_CheckedChanged(sender As Object, e As EventArgs) Handles OpZuDatenAnz.CheckedChanged
        ' After saving the new value, the info panel is shown or hidden to match it.
        If aktuall Then
            Reg.Schreiben(Key, "OpInfoNicht", OpZuDatenAnz.Checked)
            InfoFensterEinAus()
        End If
    End Sub
End Class
