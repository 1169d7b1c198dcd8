' Handles the position form's menu-strip actions and resets its input fields. The copy action
' first checks ObjektSuchen, then has the user pick a position leader in the CAD document and
' reads its data into TI with OBVAZA_PosNrLesen. In copy mode, only rows that are both enabled on
' the form and filled in the picked position are shown. The other menu items pass command codes to
' StarteBefehl, minimise the form, open help or close it. EingabeLöschen clears the entry fields
' while the aktuall flag is held false, and PosEinfügen hands off to 2D or 3D insertion based on
' the stored "Wahl" setting.
Partial Public Class Pos
    Inherits System.Windows.Forms.Form

#Region "Menüband Merker"
    Private Sub mnuTsPosDatenKopieren_Click(sender As Object, e As EventArgs) Handles mnuTsPosDatenKopieren.Click
        ' Untyped, so it is an Object; it only receives the pick point from GetEntity and is not
        ' read afterwards.
        Dim AnzPkt
        LeaderObjWahl = Nothing

        ' A result of 0 ends the handler before the window is switched off or any state changes.
        If ObjektSuchen() = 0 Then Exit Sub

        With TI
            ' The window is switched off for the pick and switched back on with FensterEinAus at
            ' the end, on both the success and the error branch.
            FensterEinAus(Me, False, True)
            StatusAnzeige(PosER(0) & " / wählen", False)
            ' GetEntity raises an exception when the user cancels or picks nothing. It is
            ' swallowed, and the Fehler flag from OBVAZA_PosNrLesen decides what follows.
            Try
                BCadObj.ActiveDocument.Utility.GetEntity(LeaderObjWahl, AnzPkt, "Positionnummer wählen")
            Catch ex As Exception
            End Try
            ' TI is replaced by the data read from the picked leader; if the pick was cancelled,
            ' LeaderObjWahl is still Nothing.
            TI = OBVAZA_PosNrLesen(LeaderObjWahl)
            If .Fehler = False Then
                ' The current TsErw setting is saved in mnuTsErwVor before it is forced to True.
                mnuTsErwVor = CBool(Lesen(Key, "TsErw"))
                Schreiben(Key, "TsErw", True)
                ' Eingabe_fix_setzen
                Wahl.Enabled = False
                mnuTS.Enabled = False
                PanelCopy.Visible = True
                FensterAnpassen(Me, Key, FensterArt, StartCode, "E")
                ' Positiondaten anzeigen
                If P1.Visible And .Positionsnummer <> "" Then PanelC1.Visible = True : C_1.Text = .Positionsnummer Else PanelC1.Visible = False
                If P2.Visible And .ZeichnungNr <> "" Then PanelC2.Visible = True : C_2.Text = .ZeichnungNr Else PanelC2.Visible = False
                If P3.Visible And .Bezeichnung1 <> "" Then PanelC3.Visible = True : C_3.Text = .Bezeichnung1 Else PanelC3.Visible = False
                If P4.Visible And .Bezeichnung2 <> "" Then PanelC4.Visible = True : C_4.Text = .Bezeichnung2 Else PanelC4.Visible = False
                If P5.Visible And .Stückzahl <> 0 Then PanelC5.Visible = True : C_5.Text = .Stückzahl Else PanelC5.Visible = False
                If P6.Visible And .Länge <> 0 Then PanelC6.Visible = True : C_6.Text = .Länge : C_9.Text = .LängenEinheit Else PanelC6.Visible = False
                ' Breite and Höhe have their own unit labels C_9a and C_9b, both showing LängenEinheit.
                If P7.Visible And .Breite <> 0 Then PanelC7.Visible = True : C_7.Text = .Breite : C_9a.Text = .LängenEinheit Else PanelC7.Visible = False
                If P8.Visible And .Höhe <> 0 Then PanelC8.Visible = True : C_8.Text = .Höhe : C_9b.Text = .LängenEinheit Else PanelC8.Visible = False
                If P10.Visible And .Gewicht <> 0 Then PanelC10.Visible = True : C_10.Text = .Gewicht : C_11.Text = .GewichtsEinheit Else PanelC10.Visible = False
                If P12.Visible And .PreisStück <> 0 Then PanelC12.Visible = True : C_12.Text = .PreisStück : C_13.Text = .PreisStückEinheit Else PanelC12.Visible = False
                If P14.Visible And .PreisLGF <> 0 Then PanelC14.Visible = True : C_14.Text = .PreisLGF : C_15.Text = .PreisLGFEinheit Else PanelC14.Visible = False
                If P16.Visible And .Bemerkung <> "" Then PanelC16.Visible = True : C_16.Text = .Bemerkung Else PanelC16.Visible = False
                If P17.Visible And .Volumen <> 0 Then PanelC17.Visible = True : C_17.Text = .Volumen Else PanelC17.Visible = False
                If P19.Visible And .Dichte <> 0 Then PanelC19.Visible = True : C_19.Text = .Dichte Else PanelC19.Visible = False
                If P21.Visible And .Material <> "" Then PanelC21.Visible = True : C_21.Text = .Material Else PanelC21.Visible = False
                If P22.Visible And .Objekthöhe <> 0 Then PanelC22.Visible = True : C_22.Text = .Objekthöhe Else PanelC22.Visible = False
            Else
                ' Reached when Fehler is set, for example after a cancelled or empty pick.
                MsgBox("Keine Positionsnummer gewählt", MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.Information, Text)
            End If
            FensterEinAus(Me, True, True)
        End With
    End Sub
    Private Sub mnuTsPosAlleInhalteLöschen_Click(sender As Object, e As EventArgs) Handles mnuTsPosAlleInhalteLöschen.Click
        ' Only a Yes answer clears the inputs; No leaves them unchanged.
        If MsgBox("Möchten Sie alle Positonseingabe zurücksetzen (löschen)?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Text) = MsgBoxResult.Yes Then EingabeLöschen()
    End Sub
    Private Sub mnuTS_DoubleClick(sender As Object, e As EventArgs) Handles mnuTS.DoubleClick
        ' Unlike the other menu commands, this one passes Nothing as the form argument.
        StarteBefehl(Nothing, "UE")
    End Sub
    Private Sub mnuTsPos3D_Click(sender As Object, e As EventArgs) Handles mnuTsPos3D.Click
        StarteBefehl(Me, "3_LP")
    End Sub
    Private Sub mnuTsPosSort_Click(sender As Object, e As EventArgs) Handles mnuTsPosSort.Click
        StarteBefehl(Me, "V_PS")
    End Sub
    Private Sub mnuTsStK_Click(sender As Object, e As EventArgs) Handles mnuTsStK.Click
        StarteBefehl(Me, "V_ST")
    End Sub
    Private Sub mnuTsPosStkEig_Click(sender As Object, e As EventArgs) Handles mnuTsPosStkEig.Click
        StarteBefehl(Me, "PosEI")
    End Sub
    Private Sub mnuTsRef_Click(sender As Object, e As EventArgs) Handles mnuTsRef.Click
        StarteBefehl(Me, "O_RE")
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is false only while WindowState changes, and it is then set to True whatever its
        ' earlier value was.
        aktuall = False : WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        HilfeDateiStart("positionen.html")
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub
#End Region 'Menüband Merker

#Region "Fenster Ein- und Ausblenden"
    Private Sub InfoFensterEinAus()
        ' When the stored "InfoNicht" value is True, the split container and menu strip are shown
        ' and the info panel is hidden; any other value does the reverse.
        Select Case CBool(Lesen(Key, "InfoNicht"))
            Case True
                SC1.Visible = True
                mnuTS.Visible = True
                PanelInfo.Visible = False
            Case Else
                SC1.Visible = False
                mnuTS.Visible = False
                PanelInfo.Visible = True
        End Select
    End Sub
#End Region 'Fenster Ein- und Ausblenden

#Region "Eingaben zurücksetzen und Leaderdaten schreiben"
    Private Sub EingabeLöschen()

        Dim tmpAkt As Boolean
        ' The caller's aktuall value is saved and restored at the end, so changes to the fields
        ' below run with aktuall false.
        tmpAkt = aktuall : aktuall = False

        ' Regen runs only when ObjektSuchen returns 2.
        If ObjektSuchen() = 2 Then Regen()

        TI.PosAnzeige = ""

        ' Dateneingabefelder löschen (ungültig setzen)
        E_1.Text = ""
        E_2.Text = ""
        E_3.Text = ""
        E_4.Text = ""
        ' E_5 resets to 1, while the other numeric inputs reset to 0.
        E_5.Value = 1
        E_6.Value = 0
        E_7.Value = 0
        E_8.Value = 0
        E_9.Text = ""
        E_9a.Text = ""
        E_9b.Text = ""
        E_10.Value = 0
        E_11.Text = ""
        E_12.Value = 0
        E_13.Text = ""
        E_14.Value = 0
        E_15.Text = ""
        E_16.Text = ""
        ' E_17, E_19 and E_22 are cleared through Text with 0, so they show "0" rather than being
        ' blank.
        E_17.Text = 0 ' Volumen
        E_18.Text = ""
        E_19.Text = 0 ' Dichte
        E_20.Text = ""
        E_21.Text = "" ' Material
        E_22.Text = 0 ' Objekthöhe

        aktuall = tmpAkt

    End Sub
    Private Sub PosEinfügen(ByVal wiederholen As Boolean)
        ' Wahl 1 inserts in 2D and 2 in 3D, both passing wiederholen through; any other value does
        ' nothing.
        Select Case CInt(Lesen(Key, "Wahl"))
            Case 1
                PosEinfügen2D(wiederholen)
            Case 2
                PosEinfügen3D(wiederholen)
            Case Else
        End Select
    End Sub

#End Region 'Eingaben zurücksetzen und Leaderdaten schreiben

End Class
