' Places position-number multileaders at points the user picks in the active drawing, once or
' repeatedly until the user stops. Each pass saves the UCS and drawing parameters, asks for a
' point, advances or keeps the position number, and gathers display settings from the registry
' into a new PosNrSatz. It then reads part data from the entities found at that point into the
' form fields and the PosNrSatz. If one entity is accepted, or none is found, it creates the
' leader, writes the data to it, and may recolour it, move it in Z and group it with the picked
' entity. Parameters and UCS are restored at the end of each pass and again in the error handler,
' and the form window is switched back on when the routine finishes.
Partial Public Class Pos
    Inherits System.Windows.Forms.Form

    '###############################################################################################################################################################################
#Region "Name global definieren"
    ''' <summary>
    ''' With wiederholen False, Weiter is cleared at the top of the first pass, so the body runs
    ''' exactly once. With True, the loop only ends when the point prompt is cancelled, no entity is
    ''' accepted, or the leader cannot be created.
    ''' </summary>
    Private Sub PosEinfügen2D(ByVal wiederholen As Boolean)
        Dim myObject, myPos As Object
        Dim myLine As String
        Dim myPoint As Object
        Dim i As Short
        Dim myArray As Array
        Dim PTF(1, 3) As Double
        Dim i2 As Short
        Dim Weiter, PnDatei As Boolean
        Dim myElemente As Object
        Dim PosAnzeige As String
#End Region
        ' X and Y snap spacing from the registry, passed together as the SNAPUNIT value.
        Dim PB(1) As Double
        Dim PnGruppe As BricscadDb.AcadGroup
        ' Holds the picked entity and the new leader, in that order, so both go into the group in
        ' one AppendItems call.
        Dim ObjGruppe(1) As BricscadDb.AcadEntity
        Dim ObjAK As Object
        Dim ObjPD As Object

        Try

#Region "Variablen auf Anfang"

            'Reset Variablen
            LeaderObjAK = Nothing
            myObject = Nothing
            ObjPD = Nothing

            ' Nothing below runs unless CAD.Start returns True; in that case the form and drawing
            ' are left untouched.
            If CAD.Start(True, True) Then

                ' Paired with CAD.ZurückEnde, which runs after the loop on normal exit and in the
                ' Catch block on error.
                CAD.ZurückAnfang()
                CAD.ParameterSet("MTEXTED", "")

                Weiter = True
                ' The window is switched off while picking; both exit paths turn it back on with
                ' FensterEinAus(Me, True, True).
                Fu.FensterEinAus(Me, False, True)

                Do While Weiter
                    If wiederholen = False Then Weiter = False
                    'Highlight entfernen
                    If Not LeaderObjAK Is Nothing Then LeaderObjAK.Highlight(False)
                    ' LeaderObjAK carries the previous pass's leader into this point, so its
                    ' highlight is removed before a new point is asked for.
                    LeaderObjAK = Nothing
#End Region
                    If wiederholen Then
                        CAD.StatusAnzeige(Sp.PosER(0) & " (Wiederholen)", False)
                    Else
                        CAD.StatusAnzeige(Sp.PosER(0), False)
                    End If

                    'Aktuellen das Bks sichern und zum Weltkoordinatensystem wechseln
                    CAD.BksSichernWsetzen()

#Region "Befehl ausführen"

                    ' Builds the LISP string (command"_UCS" "_V") to set the UCS to the current
                    ' view after the world UCS has been set.
                    myLine = "(command" & Chr(34) & "_UCS" & Chr(34) & " " & Chr(34) & "_V" & Chr(34) & ") "
                    CAD.CommandSend(myLine, False, False)
#End Region

                    ' The old values are saved before OSMODE and SNAPMODE are changed, so
                    ' AltParameterSetzen at the end of the pass can put them back. OSMODE 512
                    ' leaves only the Nearest object snap active.
                    CAD.AltParameterSichern()
                    CAD.ParameterSet("OSMODE", 512)

                    LeaderObjAK = Nothing
                    CAD.ParameterSet("SNAPMODE", 0)

                    'Einfügepunkt abfragen
                    myPoint = CAD.GetPoint(Nothing, Sp.Eingabe(2))

#Region "Einfügepunkt erfolgreich erstellt"

                    ' Nothing means the prompt was cancelled; the Else branch then ends the loop
                    ' without placing anything.
                    If Not myPoint Is Nothing Then

                        ' EingabeLöschen clears the text boxes, so in manual mode the number the
                        ' user typed is restored from this copy.
                        PosAnzeige = E_1.Text            'Um Fehler beim Auslesen während des Setzens zu vermeiden
                        'Pos-Nr auf aktuellen Wert setzen und Fenster-Objekte blockieren
                        EingabeLöschen()                                    'Objekte entsperren und Textfelder löschen
                        aktuall = False                                     'Aktuallisieren-Sub deaktivieren
                        ' In auto mode the leader takes the counter's current value and the
                        ' counter moves on, stored as PosAk so numbering continues. Example:
                        ' counter 7 gives this leader "7" and leaves 8 for the next pass.
                        If Reg.Lesen(Key, "PosAuto") Then                   'Automatisch hochzählen
                            E_1.Text = E_1a.Text
                            E_1a.Value += 1
                            Reg.Schreiben(Key, "PosAk", E_1a.Value)
                        Else                                                'Manuele Eingabe
                            E_1.Text = PosAnzeige
                        End If
                        aktuall = True                                      'Aktuallisieren-Sub aktivieren

                        ' The same display-coordinate point is used both to find entities and to
                        ' place the leader.
                        myPos = BCadObj.ActiveDocument.Utility.TranslateCoordinates(myPoint, BricscadDb.AcCoordinateSystem.acWorld, BricscadDb.AcCoordinateSystem.acDisplayDCS, -1)
                        ' Start - PosNrWerte zum importieren
                        TI = New Definitionen.PosNrSatz
                        ' Fehler starts True; after AuslesenRefKunden it decides, together with
                        ' RefPM, whether AuslesenPmKunden runs.
                        TI.Fehler = True                                    'PosInfo (Kunden & Pm) auslesen
                        TI.Texthöhe = Fu.StringInDouble(Reg.Lesen("PosEi", "Texthöhe"))
                        TI.WahlPositionsText = ""
                        ' Each of the 17 rows adds "0|" or "1|".
                        ' The trailing pipe is then trimmed, for example "1|0|…|1".
                        For i = 0 To 16
                            Select Case PosDatenSteuerung.Zeile(i).PosHinzu
                                Case False
                                    TI.WahlPositionsText += "0|"
                                Case True
                                    TI.WahlPositionsText += "1|"
                            End Select
                        Next
                        TI.WahlPositionsText = TI.WahlPositionsText.TrimEnd("|")
                        ' A non-numeric registry value makes CInt raise an exception, which lands
                        ' in the Catch block and restores the drawing state.
                        TI.TextPosition = CInt(Reg.Lesen("PosEi", "TextPosition"))
                        TI.Symbol = CInt(Reg.Lesen("PosEi", "Symbol"))
                        TI.Trennzeichen = Reg.Lesen("PosEi", "Trennzeichen")
                        TI.Umranden = Reg.Lesen("PosEi", "Umranden")
                        TI.FarbeAnpassen = Reg.Lesen("PosEi", "FarbeAnpassen")

                        ' Referenznummer immer auslesen (für Kundenname + Auto)
                        Dim RefPM As Boolean = Reg.Lesen("O_RE", "RefPM")
                        ' RefPM and NormW are only used in the part-number branch below.
                        Dim NormW As Short = Reg.Lesen("O_RE", "NormW")

                        ' Ende - PosNrWerte zum importieren

                        'Was angewählt werden kann abfragen
                        myObject = Nothing
                        ' ObjAK is the set of entities at the picked point. When it is empty, the
                        ' loop below does nothing and a leader without part data is still placed.
                        ObjAK = CAD.AuswahlsatzPunkt(myPos)
#Region "PosNrTeile"
                        '--------------------------------------------------------------------------------------------------------------
                        ' Pruefen ob eine Ref-Nummer gelesen werden kann - Start

                        '---------------------------------------------------------------------------------------------------------------

                        CAD.addPmMleaderStandardStyle("POSITIONEN", TI.Texthöhe)

                        ' The three reads form a chain for each candidate. AuslesenZeichnungsteil
                        ' runs when OBVAZA_ZeichNrLesen returns False. Only if that read returns
                        ' True is OBVAZA_TeileNrLesen tried. The 3D string is parsed only if that
                        ' read also returns True.
                        For i2 = 0 To ObjAK.count - 1
                            myObject = ObjAK(i2)

#Region "Auslesen der möglichen zu füllenden Felder-TSW"

                            If Not CAD.OBVAZA_ZeichNrLesen(myObject, TI) Then
                                AuslesenZeichnungsteil(TI)

                                ' Nummer auslsen falls PN schon vorhanden ist für die Kunden übernahme
                                ' Pm-Bs_Daten auslesen
                            ElseIf Not CAD.OBVAZA_TeileNrLesen(myObject, TI) Then

                                ' Nummer PM und BS

                                ' Setzen TSW
                                aktuall = False
                                ' The size fields are written with aktuall off, as for the number
                                ' above, so the update routine does not fire for each single
                                ' field.
                                E_6.Value = TI.Länge
                                E_7.Value = TI.Breite
                                E_8.Value = TI.Höhe
                                aktuall = True

                                ' Kundennummer immer auslesen damit in der Positionsnrdatei die Werte aufgenommen werden 
                                AuslesenRefKunden(TI)

                                ' PM data is read only when the RefPM setting is on and Fehler is
                                ' still True after the customer reference read.
                                If RefPM And TI.Fehler Then AuslesenPmKunden(TI, NormW)

                            ElseIf CAD.OBVAZA3D_Lesen(ObjAK(i2)) <> "" Then      ' 3D-Wert auslesen
                                ' The string is split on "|", and element 0 is not used. Example:
                                ' "x|D-100|Welle|S235|20|40" gives E_3 and ZeichnungNr "D-100",
                                ' E_2 and Bezeichnung1 "Welle", E_4 "S235", and E_16 "20-40".
                                myArray = CAD.OBVAZA3D_Lesen(ObjAK(i2)).Split("|")
                                With TI
#End Region
                                    E_16.Text = ""
                                    For i = 1 To myArray.Length - 1
                                        Select Case i
                                            Case 1
                                                ' Case 1 reads index 2, so it needs at least three
                                                ' elements. Case 3 is reached only when a fourth
                                                ' element exists.
                                                If myArray.Length > 2 Then
                                                    E_2.Text = myArray(2)
                                                    .Bezeichnung1 = myArray(2)
                                                End If
                                            Case 2
                                                E_3.Text = myArray(1)
                                                .ZeichnungNr = myArray(1)
                                            Case 3
                                                E_4.Text = myArray(3)
                                            Case Else
                                                E_16.Text &= myArray(i) & "-"
                                        End Select
                                    Next
                                    ' Every extra element was appended with "-", so the last one
                                    ' is trimmed.
                                    E_16.Text = E_16.Text.TrimEnd("-")
                                End With
                            End If

                            ' With several entities, each one's data is read and then offered. Yes
                            ' accepts it, No tries the next entity, and Cancel stops without a
                            ' leader. If No is answered for the last entity, the loop ends with
                            ' PnDatei False. A single entity is accepted without asking.
                            If ObjAK.count > 1 Then
                                Select Case MsgBox("Es wurden mehrere Teile gefunden." _
                                    & vbCrLf & "Um dies zu vermeiden, zoomen Sie beim Anwählen die Zeichnung größer." _
                                    & vbCrLf & vbCrLf & vbCrLf & "Oder möchten Sie dieses Teil auswählen?" _
                                    & vbCrLf & vbCrLf & vbTab & TI.ZeichnungNr _
                                    & vbCrLf & vbTab & TI.Bezeichnung1 _
                                    & vbCrLf & vbTab & ObjAK(i2).ObjectName.ToString, MsgBoxStyle.SystemModal _
                                    Or MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel Or MsgBoxStyle.MsgBoxSetForeground, Text)
                                    Case MsgBoxResult.Yes
                                        PnDatei = True
                                        Exit For
                                    Case MsgBoxResult.No
                                        PnDatei = False
                                    Case MsgBoxResult.Cancel
                                        PnDatei = False
                                        Exit For
                                End Select
                            Else
                                PnDatei = True
                                Exit For
                            End If
                        Next
                        '-------------------------------------------------------------------------------------------------------

                        If PnDatei Or ObjAK.count = 0 Then

                            Layer.NummerSeiteSetzen(6, "PN", False)

                            'Snape ein
                            '--------------------------------------------------------------------------------------------------------------
                            If Reg.Lesen(Key, "SnapeModusEin") Then
                                CAD.ParameterSet("SNAPMODE", 1)
                                CAD.ParameterSet("SNAPTYPE", 0)
                                PB(0) = Reg.Lesen(Key, "SnapeX")
                                PB(1) = Reg.Lesen(Key, "SnapeY")
                                CAD.ParameterSet("SNAPUNIT", PB)
                            End If
                            '--------------------------------------------------------------------------------------------------------------
                            TI.Positionsnummer = E_1.Text
                            ' CInt rounds a fractional quantity to the nearest whole number, with
                            ' halves going to the even one.
                            TI.Stückzahl = CInt(E_5.Value)
                            ' Positionsnummer and Stückzahl are set in TI before this call, and
                            ' addMLeaderPos reads TI.PosAnzeige after it.
                            Aktuallisieren(False, True, False, True, False, False)           'Werte auf Masse übertragen
                            CAD.ParameterSet("OSMODE", 0)
                            ObjPD = CAD.addMLeaderPos(myPos, TI.PosAnzeige, TI.Texthöhe, TI.Umranden _
                                , TI.TextPosition, TI.TextPosition, TI.Texthöhe, TI.Symbol, Fu.MassstabSkalierungAsDouble(0))

                            ' If no leader was created, the loop stops after this pass. The
                            ' grouping check and highlight still run, and both skip a Nothing
                            ' leader.
                            If Not ObjPD Is Nothing Then

                                CAD.OBVAZA_PosNrSchreiben(ObjPD, TI.Positionsnummer, TI.ZeichnungNr _
                                    , TI.Bezeichnung1, TI.Bezeichnung2, TI.Stückzahl, TI.Länge, TI.Breite _
                                    , TI.Höhe, TI.LängenEinheit, TI.Gewicht, TI.GewichtsEinheit _
                                    , TI.PreisStück, TI.PreisStückEinheit, TI.PreisLGF, TI.PreisLGFEinheit _
                                    , TI.Bemerkung, TI.TeileNr, TI.TeileMaß, TI.Texthöhe, TI.WahlPositionsText _
                                    , TI.TextPosition, TI.Symbol, TI.Trennzeichen, TI.Umranden _
                                    , TI.FarbeAnpassen, TI.UmrandungsArt, TI.Volumen, TI.VolumenEinheit _
                                    , TI.Dichte, TI.DichteEinheit, TI.Material, TI.Objekthöhe)

                                ' farbe anpassen
                                If TI.FarbeAnpassen = True Then
                                    ' The match is on exact Double values: 2.5, 3.5, 5 and 7 use
                                    ' registry entries 11 to 14. Any other height, such as 3 or
                                    ' 4.2, uses entry 15.
                                    Select Case TI.Texthöhe
                                        Case 2.5
                                            ObjPD.color = Layer.RegLesen(11).AKFarbe
                                        Case 3.5
                                            ObjPD.color = Layer.RegLesen(12).AKFarbe
                                        Case 5
                                            ObjPD.color = Layer.RegLesen(13).AKFarbe
                                        Case 7
                                            ObjPD.color = Layer.RegLesen(14).AKFarbe
                                        Case Else
                                            ObjPD.color = Layer.RegLesen(15).AKFarbe
                                    End Select
                                End If

                                'Pos-Nr kopieren
                                If ZkEin.Checked Then
                                    CAD.ParameterSet("OSMODE", 0)
                                    ' Builds (command"_MOVE"(entlast)"""0,0,0""0,0,ZK"), which
                                    ' moves the last created entity (the new leader) along Z. The
                                    ' empty string ends the selection. Example: ZK 10 gives a
                                    ' displacement of 0,0,10.
                                    myLine = "(command" & Chr(34) & "_MOVE" & Chr(34) & "(entlast)" & Chr(34) & Chr(34) _
                                        & Chr(34) & "0,0,0" & Chr(34) & Chr(34) & "0,0," & Reg.Lesen(Key, "ZK").ToString() & Chr(34) & ") "
                                    CAD.CommandSend(myLine, False, False)
                                End If

                            Else
                                Weiter = False
                            End If

                            If mGB.Checked Then
                                ' myObject is the last entity examined in the loop, or Nothing
                                ' when none was found, so a group is only made when there is both
                                ' a part and a leader.
                                If Not myObject Is Nothing And Not ObjPD Is Nothing Then
                                    ' Example: position "12" padded to five characters gives
                                    ' "PosNr____12__" followed by the current tick count. The
                                    ' ticks keep names distinct when a number is reused.
                                    PnGruppe = BCadObj.ActiveDocument.Groups.Add("PosNr_" & TI.Positionsnummer.PadLeft(5, "_"c) & "__" & Date.Now.Ticks.ToString)
                                    ObjGruppe(0) = myObject
                                    ObjGruppe(1) = ObjPD
                                    PnGruppe.AppendItems(ObjGruppe)
                                End If
                            End If

                        Else
                            ' Reached after Cancel, or after No for every entity; the routine ends
                            ' after this pass.
                            Weiter = False
                        End If
                        CAD.StatusAnzeige("", False)
                        ' The new leader stays highlighted until the next pass clears it at the
                        ' top of the loop.
                        LeaderObjAK = ObjPD
                        If Not LeaderObjAK Is Nothing Then LeaderObjAK.Highlight(True)
                    Else                                                        'Abbruchkriterium Positionierung
                        Weiter = False
                    End If
                    ' Runs on every pass, including a cancelled point prompt, before the next pass
                    ' saves the UCS again.
                    CAD.AltParameterSetzen()
                    CAD.BksSetzen()
                Loop
#End Region
#End Region
                CAD.ZurückEnde()
                Fu.FensterEinAus(Me, True, True)
                Aktuallisieren(False, False, False, True, False, False)
                E_1.Focus()
            End If
        Catch ex As Exception
            ' The error path repeats the cleanup of a normal exit: it restores parameters and UCS
            ' first, then shows the message, then re-enables the form.
            CAD.Prompt("", 2)
            CAD.AltParameterSetzen()
            CAD.BksSetzen()
            MsgBox(ex.Message, MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, Text)
            CAD.StatusAnzeige("", False)
            CAD.ZurückEnde()
            Fu.FensterEinAus(Me, True, True)
            Aktuallisieren(False, False, False, False, False, True)
            E_1.Focus()
        End Try
    End Sub

End Class
