' Keeps the position record TI, the input controls, the leader text in the drawing and the form
' layout in step with each other. Aktuallisieren is the one entry point, and its optional flags
' choose which steps run, always in the same order: copy TI into the controls, copy the controls
' back into TI, write TI to the leader object, then relabel and resize the rows. After that it
' always enables or hides panels and menu items for the stored "Wahl" mode. The field aktuall is
' held at False while this runs and is restored afterwards. TiNachEingabeAK and EingabeNachTIAK
' are the two directions of the copy between TI and the E_ controls.
Imports IxleDor.Definitionen
Imports IxleDor.Sprache

Partial Public Class Pos
    Inherits Form

    ''' <summary>
    ''' The flags are independent and can be combined. If both TiNachEingabe and EingabeNachTI are
    ''' passed, the second copy reads back what the first one just wrote. With no arguments, only
    ''' the mode step at the end runs.
    ''' </summary>
    Public Sub Aktuallisieren(Optional ByVal TiNachEingabe As Boolean = False, Optional ByVal EingabeNachTI As Boolean = False, Optional ByVal DWGAK As Boolean = False, Optional ByVal PosBildAK As Boolean = False, Optional ByVal AnzeigeHöheZeilenEin As Boolean = False, Optional ByVal AnzeigeStart As Boolean = False)

        Dim akt As Boolean

        ' The previous value is saved here and restored near the end, so any code that checks
        ' aktuall during the update sees False.
        akt = aktuall
        aktuall = False

        ' Copying TI into the controls comes before copying the controls into TI, and both come
        ' before the drawing write. Because of this order, DWGAK sends whatever TI holds after the
        ' copies.
        If TiNachEingabe = True Then
            TiNachEingabeAK()
        End If
        If EingabeNachTI = True Then
            EingabeNachTIAK()
        End If
        If DWGAK = True Then
            ' Without a leader object, DWGAK does nothing. Otherwise every TI field is written,
            ' and then the visible text is set to PosAnzeige, which EingabeNachTIAK rebuilds
            ' whenever it runs.
            If LeaderObjAK IsNot Nothing Then
                With TI
                    OBVAZA_PosNrSchreiben(LeaderObjAK, .Positionsnummer, .ZeichnungNr, .Bezeichnung1, .Bezeichnung2, .Stückzahl, .Länge, .Breite, .Höhe, .LängenEinheit, .Gewicht, .GewichtsEinheit, .PreisStück, .PreisStückEinheit, .PreisLGF, .PreisLGFEinheit, .Bemerkung, .TeileNr, .TeileMaß, .Texthöhe, .WahlPositionsText, .TextPosition, .Symbol, .Trennzeichen, .Umranden, .FarbeAnpassen, .UmrandungsArt, .Volumen, .VolumenEinheit, .Dichte, .DichteEinheit, .Material, .Objekthöhe)
                    LeaderObjAK.TextString = .PosAnzeige
                End With
            End If
        End If

        ' P holds 18 flags: indices 0 to 15 enable the sixteen panels, 16 shows the copy and
        ' delete-all menu items, and 17 shows the select item. PP holds 5 flags for B_5, mGB,
        ' GruppeBearbeiten, ZkEin and Zk. Both arrays are set only for Wahl 1 or 2, so any other
        ' value leaves them Nothing when they are used below.
        Dim P() As Boolean
        Dim PP() As Boolean
        ' H adds up pixel heights as Int16. A total above 32767 makes the addition throw
        ' OverflowException.
        Dim H As Int16

        If AnzeigeHöheZeilenEin = True Then
            ' LiWahlLesen runs before any Zeile data below is read.
            LiWahlLesen()

            ' Each label takes the row's NamenAlias when it is not empty and falls back to the
            ' default name in PosListe at the same index. The same rule repeats for every row
            ' below.
            If PosDatenSteuerung.Zeile(1).NamenAlias = "" Then
                ET_1.Text = PosListe(1)
            Else
                ET_1.Text = PosDatenSteuerung.Zeile(1).NamenAlias
            End If
            If PosDatenSteuerung.Zeile(2).NamenAlias = "" Then
                ET_2.Text = PosListe(2)
            Else
                ET_2.Text = PosDatenSteuerung.Zeile(2).NamenAlias
            End If
            If PosDatenSteuerung.Zeile(3).NamenAlias = "" Then
                ET_3.Text = PosListe(3)
            Else
                ET_3.Text = PosDatenSteuerung.Zeile(3).NamenAlias
            End If
            If PosDatenSteuerung.Zeile(4).NamenAlias = "" Then
                ET_4.Text = PosListe(4)
            Else
                ET_4.Text = PosDatenSteuerung.Zeile(4).NamenAlias
            End If
            If PosDatenSteuerung.Zeile(5).NamenAlias = "" Then
                ET_5.Text = PosListe(5)
            Else
                ET_5.Text = PosDatenSteuerung.Zeile(5).NamenAlias
            End If
            If PosDatenSteuerung.Zeile(6).NamenAlias = "" Then
                ET_6.Text = PosListe(6)
            Else
                ET_6.Text = PosDatenSteuerung.Zeile(6).NamenAlias
            End If
            If PosDatenSteuerung.Zeile(7).NamenAlias = "" Then
                ET_7.Text = PosListe(7)
            Else
                ET_7.Text = PosDatenSteuerung.Zeile(7).NamenAlias
            End If
            If PosDatenSteuerung.Zeile(8).NamenAlias = "" Then
                ET_8.Text = PosListe(8)
            Else
                ET_8.Text = PosDatenSteuerung.Zeile(8).NamenAlias
            End If
            ' Rows 9, 11, 13, 15, 18 and 20 have no label of their own, so their names go into
            ' tooltips, but only when the setting "mTT" is True. When it is False, no tooltip is
            ' changed, so any earlier ones stay in place.
            If CBool(Lesen("Einstellungen", "mTT")) Then
                If PosDatenSteuerung.Zeile(9).NamenAlias = "" Then
                    ' Row 9 puts one tooltip on E_9, E_9a and E_9b, the three boxes that
                    ' TiNachEingabeAK fills with LängenEinheit.
                    TT.SetToolTip(E_9, PosListe(9))
                    TT.SetToolTip(E_9a, PosListe(9))
                    TT.SetToolTip(E_9b, PosListe(9))
                Else
                    TT.SetToolTip(E_9, PosDatenSteuerung.Zeile(9).NamenAlias)
                    TT.SetToolTip(E_9a, PosDatenSteuerung.Zeile(9).NamenAlias)
                    TT.SetToolTip(E_9b, PosDatenSteuerung.Zeile(9).NamenAlias)
                End If
                If PosDatenSteuerung.Zeile(11).NamenAlias = "" Then
                    TT.SetToolTip(E_11, PosListe(11))
                Else
                    TT.SetToolTip(E_11, PosDatenSteuerung.Zeile(11).NamenAlias)
                End If
                If PosDatenSteuerung.Zeile(13).NamenAlias = "" Then
                    TT.SetToolTip(E_13, PosListe(13))
                Else
                    TT.SetToolTip(E_13, PosDatenSteuerung.Zeile(13).NamenAlias)
                End If
                If PosDatenSteuerung.Zeile(15).NamenAlias = "" Then
                    TT.SetToolTip(E_15, PosListe(15))
                Else
                    TT.SetToolTip(E_15, PosDatenSteuerung.Zeile(15).NamenAlias)
                End If
                If PosDatenSteuerung.Zeile(18).NamenAlias = "" Then
                    TT.SetToolTip(E_18, PosListe(18))
                Else
                    TT.SetToolTip(E_18, PosDatenSteuerung.Zeile(18).NamenAlias)
                End If
                If PosDatenSteuerung.Zeile(20).NamenAlias = "" Then
                    TT.SetToolTip(E_20, PosListe(20))
                Else
                    TT.SetToolTip(E_20, PosDatenSteuerung.Zeile(20).NamenAlias)
                End If
            End If
            If PosDatenSteuerung.Zeile(10).NamenAlias = "" Then
                ET_10.Text = PosListe(10)
            Else
                ET_10.Text = PosDatenSteuerung.Zeile(10).NamenAlias
            End If
            If PosDatenSteuerung.Zeile(12).NamenAlias = "" Then
                ET_12.Text = PosListe(12)
            Else
                ET_12.Text = PosDatenSteuerung.Zeile(12).NamenAlias
            End If
            If PosDatenSteuerung.Zeile(14).NamenAlias = "" Then
                ET_14.Text = PosListe(14)
            Else
                ET_14.Text = PosDatenSteuerung.Zeile(14).NamenAlias
            End If
            If PosDatenSteuerung.Zeile(16).NamenAlias = "" Then
                ET_16.Text = PosListe(16)
            Else
                ET_16.Text = PosDatenSteuerung.Zeile(16).NamenAlias
            End If
            If PosDatenSteuerung.Zeile(17).NamenAlias = "" Then
                ET_17.Text = PosListe(17)
            Else
                ET_17.Text = PosDatenSteuerung.Zeile(17).NamenAlias
            End If
            If PosDatenSteuerung.Zeile(19).NamenAlias = "" Then
                ET_19.Text = PosListe(19)
            Else
                ET_19.Text = PosDatenSteuerung.Zeile(19).NamenAlias
            End If
            If PosDatenSteuerung.Zeile(21).NamenAlias = "" Then
                ET_21.Text = PosListe(21)
            Else
                ET_21.Text = PosDatenSteuerung.Zeile(21).NamenAlias
            End If
            If PosDatenSteuerung.Zeile(22).NamenAlias = "" Then
                ET_22.Text = PosListe(22)
            Else
                ET_22.Text = PosDatenSteuerung.Zeile(22).NamenAlias
            End If

            ' The CT_ captions copy the finished ET_ texts, so both sets show the same name or
            ' alias.
            CT_1.Text = ET_1.Text : CT_2.Text = ET_2.Text : CT_3.Text = ET_3.Text : CT_4.Text = ET_4.Text : CT_5.Text = ET_5.Text : CT_6.Text = ET_6.Text : CT_7.Text = ET_7.Text : CT_8.Text = ET_8.Text : CT_10.Text = ET_10.Text : CT_12.Text = ET_12.Text : CT_14.Text = ET_14.Text : CT_16.Text = ET_16.Text : CT_17.Text = ET_17.Text : CT_19.Text = ET_19.Text : CT_21.Text = ET_21.Text : CT_22.Text = ET_22.Text

            ' P1 is not toggled and is always counted in the height below. Each other panel's
            ' Visible follows its own row's Sichtbar.
            P2.Visible = PosDatenSteuerung.Zeile(2).Sichtbar : P3.Visible = PosDatenSteuerung.Zeile(3).Sichtbar : P4.Visible = PosDatenSteuerung.Zeile(4).Sichtbar : P5.Visible = PosDatenSteuerung.Zeile(5).Sichtbar : P6.Visible = PosDatenSteuerung.Zeile(6).Sichtbar : P7.Visible = PosDatenSteuerung.Zeile(7).Sichtbar : P8.Visible = PosDatenSteuerung.Zeile(8).Sichtbar : P10.Visible = PosDatenSteuerung.Zeile(10).Sichtbar : P12.Visible = PosDatenSteuerung.Zeile(12).Sichtbar : P14.Visible = PosDatenSteuerung.Zeile(14).Sichtbar : P16.Visible = PosDatenSteuerung.Zeile(16).Sichtbar : P17.Visible = PosDatenSteuerung.Zeile(17).Sichtbar : P19.Visible = PosDatenSteuerung.Zeile(19).Sichtbar : P21.Visible = PosDatenSteuerung.Zeile(21).Sichtbar : P22.Visible = PosDatenSteuerung.Zeile(22).Sichtbar
            ' The form height is Wahl plus P1 plus the visible panels, the two menu strips and 20.
            ' For example, with Wahl 30, P1 25, only rows 2 and 3 visible at 25 each and mnuTS 24,
            ' the result is 30+25+25+25+24+24+20 = 173.
            H = CShort(Wahl.Height)
            H += P1.Height
            ' The rows are counted in pairs, and the second row of a pair is counted only when the
            ' first is visible. If row 3 is visible but row 2 is not, P3 is shown but adds nothing
            ' to H.
            If PosDatenSteuerung.Zeile(2).Sichtbar = True Then
                H += P2.Height
                If PosDatenSteuerung.Zeile(3).Sichtbar = True Then
                    H += P3.Height
                End If
            End If
            If PosDatenSteuerung.Zeile(4).Sichtbar = True Then
                H += P4.Height
                If PosDatenSteuerung.Zeile(5).Sichtbar = True Then
                    H += P5.Height
                End If
            End If
            If PosDatenSteuerung.Zeile(6).Sichtbar = True Then
                H += P6.Height
                If PosDatenSteuerung.Zeile(7).Sichtbar = True Then
                    H += P7.Height
                End If
            End If
            If PosDatenSteuerung.Zeile(8).Sichtbar = True Then
                H += P8.Height
                If PosDatenSteuerung.Zeile(10).Sichtbar = True Then
                    H += P10.Height
                End If
            End If
            If PosDatenSteuerung.Zeile(12).Sichtbar = True Then
                H += P12.Height
                If PosDatenSteuerung.Zeile(14).Sichtbar = True Then
                    H += P14.Height
                End If
            End If
            ' Row 16 adds a fixed 150 instead of P16.Height.
            If PosDatenSteuerung.Zeile(16).Sichtbar = True Then
                H += 150
            End If
            If PosDatenSteuerung.Zeile(17).Sichtbar = True Then
                H += P17.Height
                If PosDatenSteuerung.Zeile(19).Sichtbar = True Then
                    H += P19.Height
                End If
            End If
            If PosDatenSteuerung.Zeile(21).Sichtbar = True Then
                H += P21.Height
                If PosDatenSteuerung.Zeile(22).Sichtbar = True Then
                    H += P22.Height
                End If
            End If
            ' mnuTS.Height is added twice, followed by a margin of 20.
            H += mnuTS.Height
            H += mnuTS.Height
            H += 20

            ' The result is stored as "Hmin" under Key before it is applied to the form.
            Schreiben(Key, "Hmin", H)
            Height = H
        End If

        ' The mode is read from the settings on every call. In mode 1 with AnzeigeStart, only P1
        ' and the select menu item are enabled; otherwise everything is enabled. Mode 2 hides all
        ' PP controls. With AnzeigeStart it disables everything; otherwise it enables only P6, P7,
        ' P8, P12 and P14.
        Select Case CInt(Lesen(Key, "Wahl"))
            Case 1
                ' The separator is loaded before PositionsTextErstellen so that the rebuilt text
                ' uses the current setting. This happens only in mode 1.
                TI.Trennzeichen = CStr(Lesen("PosEi", "Trennzeichen"))
                If AnzeigeStart = True Then
                    ' A start clears the inputs in both modes. Only mode 1 without a start
                    ' rebuilds PosAnzeige here.
                    EingabeLöschen()
                    P = {True, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, True}
                Else
                    TI.PosAnzeige = PositionsTextErstellen(TI)
                    P = {True, True, True, True, True, True, True, True, True, True, True, True, True, True, True, True, True, True}
                End If
                PP = {True, True, True, True, True}
            Case 2
                If AnzeigeStart = True Then
                    EingabeLöschen()
                    P = {False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False}
                Else
                    P = {False, False, False, False, False, True, True, True, False, True, True, False, False, False, False, False, False, False}
                End If
                PP = {False, False, False, False, False}
        End Select

        ' The indices map in order to P1 through P22, leaving out the missing numbers 9, 11, 13,
        ' 15, 18 and 20. P(16) controls two menu items at once.
        P1.Enabled = P(0) : P2.Enabled = P(1) : P3.Enabled = P(2) : P4.Enabled = P(3) : P5.Enabled = P(4) : P6.Enabled = P(5) : P7.Enabled = P(6) : P8.Enabled = P(7) : P10.Enabled = P(8) : P12.Enabled = P(9) : P14.Enabled = P(10) : P16.Enabled = P(11) : P17.Enabled = P(12) : P19.Enabled = P(13) : P21.Enabled = P(14) : P22.Enabled = P(15) : mnuTsPosDatenKopieren.Visible = P(16) : mnuTsPosAlleInhalteLöschen.Visible = P(16) : mnuTsPosWählen.Visible = P(17)
        B_5.Visible = PP(0) : mGB.Visible = PP(1) : GruppeBearbeiten.Visible = PP(2) : ZkEin.Visible = PP(3) : Zk.Visible = PP(4)

        aktuall = akt

        ' E_0 is invalidated only after aktuall has been restored, so its repaint is queued once
        ' the update is complete.
        If PosBildAK = True Then
            E_0.Invalidate()
        End If

    End Sub

    ''' <summary>
    ''' Fills each control from the matching TI field. Numbers are turned into text with CStr,
    ''' except E_10, which is set through Value with CDec. The length unit goes into all three unit
    ''' boxes. PosAnzeige is not shown in any control.
    ''' </summary>
    Private Sub TiNachEingabeAK()
        With TI
            E_1.Text = .Positionsnummer.ToString
            E_2.Text = .ZeichnungNr
            E_3.Text = .Bezeichnung1
            E_4.Text = .Bezeichnung2
            E_5.Text = CStr(.Stückzahl)
            E_6.Text = CStr(.Länge)
            E_7.Text = CStr(.Breite)
            E_8.Text = CStr(.Höhe)
            E_9.Text = .LängenEinheit
            E_9a.Text = .LängenEinheit
            E_9b.Text = .LängenEinheit
            E_10.Value = CDec(.Gewicht)
            E_11.Text = .GewichtsEinheit
            E_12.Text = CStr(.PreisStück)
            E_13.Text = .PreisStückEinheit
            E_14.Text = CStr(.PreisLGF)
            E_15.Text = .PreisLGFEinheit
            E_16.Text = .Bemerkung
            E_17.Text = CStr(.Volumen)
            E_18.Text = .VolumenEinheit
            E_19.Text = CStr(.Dichte)
            E_20.Text = .DichteEinheit
            E_21.Text = .Material
            E_22.Text = CStr(.Objekthöhe)
        End With
    End Sub

    ''' <summary>
    ''' The reverse of TiNachEingabeAK. Only E_9 supplies the length unit, so E_9a and E_9b are not
    ''' read back. E_17, E_19 and E_22 are read through Value, although TiNachEingabeAK writes them
    ''' through Text.
    ''' </summary>
    Private Sub EingabeNachTIAK()
        With TI
            .Positionsnummer = E_1.Text
            .ZeichnungNr = E_2.Text
            .Bezeichnung1 = E_3.Text
            .Bezeichnung2 = E_4.Text
            ' E_5 is read through Value while E_6 to E_8, E_10, E_12 and E_14 are read through
            ' Text, through Fu.StringInDouble, so empty Text is read as 0.
            .Stückzahl = CInt(E_5.Value)
            .Länge = Fu.StringInDouble(E_6.Text)
            .Breite = Fu.StringInDouble(E_7.Text)
            .Höhe = Fu.StringInDouble(E_8.Text)
            .LängenEinheit = E_9.Text
            .Gewicht = Fu.StringInDouble(E_10.Text)
            .GewichtsEinheit = E_11.Text
            .PreisStück = Fu.StringInDouble(E_12.Text)
            .PreisStückEinheit = E_13.Text
            .PreisLGF = Fu.StringInDouble(E_14.Text)
            .PreisLGFEinheit = E_15.Text
            .Bemerkung = E_16.Text
            .Volumen = CDbl(E_17.Value)
            .VolumenEinheit = E_18.Text
            .Dichte = CDbl(E_19.Value)
            .DichteEinheit = E_20.Text
            .Material = E_21.Text
            .Objekthöhe = CDbl(E_22.Value)

            ' PosAnzeige is rebuilt from the new values, so a DWGAK step in the same call writes
            ' the updated text to the leader.
            .PosAnzeige = PositionsTextErstellen(TI)
        End With
    End Sub

End Class
