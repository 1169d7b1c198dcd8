' Builds and maintains a page-based layer system in the active Bricscad drawing. Each of sixteen
' layer templates is stored in the registry as a pipe-separated record (defaults come from
' Vorgaben). RegLesen turns a record into an LI, choosing one of three colours and one of five
' line widths from registry settings. Setzen and Aktuallisieren create such a layer and apply its
' properties. The page procedures lock, hide and freeze layers, or restore them, by the two-digit
' number prefix and the "_nn" page suffix in their names. Temporary "ObvazaPmTemp_" layers collect
' new objects until Tempholen moves them onto real page layers and TempBereinigen erases what
' remains.
Imports BricscadDb
Public Class Layer
#Region "Deklarationen"

    ''' <summary>
    ''' One parsed layer record. Farbe1..3 and Linebreite10..25 hold every alternative, and the AK*
    ''' fields hold the values actually chosen by RegLesen from the registry settings "W" and
    ''' "LinieGruppe".
    ''' </summary>
    Structure LI
        Dim Namen As String
        Dim Farbe1 As Short
        Dim Farbe2 As Short
        Dim Farbe3 As Short
        Dim LinienType As String
        Dim Linebreite10 As Double
        Dim Linebreite07 As Double
        Dim Linebreite05 As Double
        Dim Linebreite35 As Double
        Dim Linebreite25 As Double
        Dim Tranzparenz As Short
        Dim Drucken As Boolean
        Dim Beschreibung As String
        Dim AKNamen As String
        Dim AKFarbe As String
        Dim AKLinenbreite As String
        Dim Layernummer As String
        Dim Seitennummer As String
    End Structure

    Private Shared Info As LI

#End Region

#Region "Layer Menu"
    ''' <summary>
    ''' Makes layer "0" current and ensures it is unlocked, on and thawed. Other procedures call it
    ''' to move off a layer before freezing that layer.
    ''' </summary>
    Public Shared Function NullSetzen() As Boolean
        Try
            ' CLAYER is switched first, so ActiveLayer in the block below already refers to layer
            ' "0".
            BCadObj.ActiveDocument.SetVariable("clayer", "0")
            With BCadObj.ActiveDocument.ActiveLayer
                .Lock = False
                .LayerOn = True
                .Freeze = False
            End With

            Return True
        Catch ex As Exception
            Fu.FehlerMeldung("Layer.NullSetzen")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Gets or adds the named layer, sets its on, freeze and lock flags as given, and makes it
    ''' current if setzen is True. Returns False after reporting any error.
    ''' </summary>
    Public Shared Function Spezial(LayerNamen As String, Ein As Boolean, Frieren As Boolean,
                                   Sperren As Boolean, setzen As Boolean) As Boolean
        Try
            Dim NeuLayer As Object = BCadObj.ActiveDocument.Layers.Add(LayerNamen)
            NeuLayer.Lock = Sperren
            NeuLayer.LayerOn = Ein
            NeuLayer.Freeze = Frieren
            If setzen = True Then
                CAD.ParameterSet("CLAYER", LayerNamen)
            End If
            Return True
        Catch ex As Exception
            Fu.FehlerMeldung("Layer.LayerSpezial")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds the full layer name for template Index on the page stored in LSNr/NZ, applies the
    ''' template's properties and makes the layer current. For example, template 1 on page 3 becomes
    ''' "01-SICHTBARE_KANTE_03".
    ''' </summary>
    Public Shared Function Setzen(Index As Short) As Boolean
        Try
            Dim Lay As LI = RegLesen(Index)
            Dim NeuLayer As Object = BCadObj.ActiveDocument.Layers.Add(Lay.AKNamen)
            ' The layer is unlocked, switched on and thawed before it is made current, because a
            ' frozen layer cannot be made current.
            NeuLayer.Lock = False
            NeuLayer.LayerOn = True
            NeuLayer.Freeze = False
            Aktuallisieren(Lay, NeuLayer)
            CAD.ParameterSet("CLAYER", Lay.AKNamen)
            Return True
        Catch ex As Exception
            Fu.FehlerMeldung("Layer.Setzen")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes colour, linetype, lineweight, description and plot flag from an LI onto an existing
    ''' layer object. Li is a structure passed ByVal, so the fallbacks below change only the local
    ''' copy.
    ''' </summary>
    Public Shared Sub Aktuallisieren(Li As LI, objLayer As Object)
        ' If the linetype cannot be made available, the method falls back to CONTINUOUS.
        ' LinenTypLaden always accepts that name.
        If LinenTypLaden(Li.LinienType) = False Then
            MsgBox("LinienTyp ist nicht geladen" & vbCr & vbTab & Li.LinienType & vbCr & "CONTINUOUS wird verwendet",
                   vbInformation, Programm.Überschrift & Sp.Fe(2))
            Li.LinienType = "CONTINUOUS"
        End If
        ' AKFarbe is a string holding an ACI colour number, and only 1 to 255 are accepted.
        ' Anything else is replaced by 1 after a message.
        If Li.AKFarbe < 1 Or Li.AKFarbe > 255 Then
            MsgBox("Layerfarbe ist falsch" & vbCr & vbTab & Li.AKFarbe & vbCr & "ROT wird verwendet",
                   vbInformation, Programm.Überschrift & Sp.Fe(2))
            Li.AKFarbe = "1"
        End If

        Dim Linienstärke As AcLineWeight = LinenbreiteUmwandeln(Li.AKLinenbreite)
        Dim color As AcColor = CInt(Li.AKFarbe)

        objLayer.color = color
        objLayer.Linetype = Li.LinienType
        objLayer.Lineweight = Linienstärke
        objLayer.Description = "OBVAZA PM - " & Li.Beschreibung
        objLayer.Plottable = Li.Drucken
    End Sub

    ''' <summary>
    ''' Maps a width in millimetres, given as text, to the lineweight enum by exact equality against
    ''' the standard values. For example, "0.35" gives acLnWt035. A width of 0 gives the default
    ''' weight without a message, and an unlisted width such as 0.3 also gives the default, after a
    ''' critical message.
    ''' </summary>
    Public Shared Function LinenbreiteUmwandeln(Linenbreite As String) As AcLineWeight
        Dim wert As Double = Fu.StringInDouble(Linenbreite)
        If wert = 0 Then
            Return AcLineWeight.acLnWtByLwDefault
        ElseIf wert = 0.09 Then
            Return AcLineWeight.acLnWt009
        ElseIf wert = 0.13 Then
            Return AcLineWeight.acLnWt013
        ElseIf wert = 0.18 Then
            Return AcLineWeight.acLnWt018
        ElseIf wert = 0.25 Then
            Return AcLineWeight.acLnWt025
        ElseIf wert = 0.35 Then
            Return AcLineWeight.acLnWt035
        ElseIf wert = 0.5 Then
            Return AcLineWeight.acLnWt050
        ElseIf wert = 0.7 Then
            Return AcLineWeight.acLnWt070
        ElseIf wert = 1 Then
            Return AcLineWeight.acLnWt100
        ElseIf wert = 1.4 Then
            Return AcLineWeight.acLnWt140
        ElseIf wert = 2 Then
            Return AcLineWeight.acLnWt200
        Else
            MsgBox("Linenstärke '" & Linenbreite & "' ist nicht möglich." & vbCrLf & "'acLnWtByLwDefault' wird verwendet",
                   vbCritical, Sp.Fe(0))
            Return AcLineWeight.acLnWtByLwDefault       '-3              'Setzt die Liniendicke dem Wert gleich, der unter Optionen > Ansicht angezeigt wird.
        End If
    End Function

    ''' <summary>
    ''' Returns True only if the full name of template Index on the current NZ page exists and the
    ''' layer is on and not frozen. Otherwise the loop ends and the function returns the default
    ''' False.
    ''' </summary>
    Public Shared Function Eingeschaltet(Index As Short) As Boolean
        Dim Anzahl As Short
        Dim i As Short
        Dim NeuName As String = RegLesen(Index).AKNamen
        Anzahl = BCadObj.ActiveDocument.Layers.Count
        For i = 0 To Anzahl - 1
            If NeuName = BCadObj.ActiveDocument.Layers.Item(i).Name Then
                If Not BCadObj.ActiveDocument.Layers.Item(i).Freeze = True _
                            And BCadObj.ActiveDocument.Layers.Item(i).LayerOn = True Then _
                            Return True
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Searches by the bare template name (for example "-MITTELLINIE_____") as a substring, so the
    ''' prefix and page suffix do not matter.
    ''' </summary>
    Public Shared Function Aus(Index As Short) As Boolean
        Dim Anzahl As Short
        Dim i As Object
        Dim SuchName As String
        Dim AktuellerLayer As String
        Dim Ergebnis As Boolean = 0
        Try
            SuchName = RegLesen(Index).Namen
            AktuellerLayer = BCadObj.ActiveDocument.ActiveLayer.Name
            ' If the current layer matches, layer 0 is made current first, because the current
            ' layer cannot be frozen.
            If InStr(AktuellerLayer, SuchName) <> 0 Then
                NullSetzen()
            End If
            Anzahl = BCadObj.ActiveDocument.Layers.Count
            ' Only the first matching layer in collection order is locked, turned off and frozen.
            ' The viewport is then regenerated and the loop exits.
            For i = 0 To Anzahl - 1
                If InStr(BCadObj.ActiveDocument.Layers.Item(i).Name, SuchName) <> 0 Then
                    BCadObj.ActiveDocument.Layers.Item(i).Lock = True
                    BCadObj.ActiveDocument.Layers.Item(i).LayerOn = False
                    BCadObj.ActiveDocument.Layers.Item(i).Freeze = True
                    BCadObj.ActiveDocument.Regen(AcRegenType.acActiveViewport)
                    Ergebnis = True
                    Exit For
                End If
            Next
        Catch ex As Exception
            Fu.FehlerMeldung("Layer.Aus")
            Ergebnis = 0
        End Try
        Return Ergebnis
    End Function

    ''' <summary>
    ''' Returns True when the linetype is usable. CONTINUOUS is accepted in any case without looking
    ''' anything up. Other names need the linetype file named in the registry to exist: the name is
    ''' loaded from that file if it is not already in the drawing. A missing file, or any exception
    ''' such as a failed load, gives False.
    ''' </summary>
    Public Shared Function LinenTypLaden(LinienNamen As Object) As Boolean
        Dim Ergebnis As Boolean = 0
        Dim i As Object
        Dim Anzahl As Object
        Dim LinieTypDatei As String
        Try
            If LinienNamen.ToString.ToUpper = "CONTINUOUS" Then
                Ergebnis = True
                Return Ergebnis
            End If
            LinieTypDatei = Reg.Lesen("Layerverwaltung", "LinieTypDatei")
            If System.IO.File.Exists(LinieTypDatei) Then
                Anzahl = BCadObj.ActiveDocument.Linetypes.Count
                For i = 0 To Anzahl - 1
                    If LinienNamen = BCadObj.ActiveDocument.Linetypes.Item(i).Name Then
                        Ergebnis = True
                        Exit For
                    End If
                Next i
                If Ergebnis = False Then
                    BCadObj.ActiveDocument.Linetypes.Load(LinienNamen, LinieTypDatei)
                End If
                Ergebnis = True
                Return Ergebnis
            End If
            Ergebnis = 0
        Catch ex As Exception
            Ergebnis = 0
        End Try
        Return Ergebnis
    End Function

    ''' <summary>
    ''' Exact-name check. It returns True only if a layer with this name is on and not frozen, and
    ''' it keeps scanning if a same-named entry is hidden.
    ''' </summary>
    Public Shared Function Sichtbar(Namen As String) As Boolean
        Try
            Dim i As Short
            With BCadObj.ActiveDocument.Layers
                For i = 0 To .Count - 1
                    If .Item(i).Name = Namen Then
                        If Not .Item(i).Freeze = True And .Item(i).LayerOn = True Then _
                                Return True
                    End If
                Next
            End With
            Return False
        Catch ex As Exception
            Fu.FehlerMeldung("Layer.Sichtbar")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Parses the registry record "Lnn" (with nn taken from LayerNr) into an LI. It expects at
    ''' least 13 pipe-separated fields. Fewer fields throw, and because there is no handler here the
    ''' exception reaches the caller.
    ''' </summary>
    Public Shared Function RegLesen(LayerNr As Short) As LI
        RegLesen.Layernummer = LayerNr.ToString().PadLeft(2, "0")
        ' The page number always comes from LSNr/NZ, so callers wanting another page temporarily
        ' rewrite that key (see SeiteSetzen).
        RegLesen.Seitennummer = Reg.Lesen("LSNr", "NZ").ToString.PadLeft(2, "0")
        Dim Layerin As Array = Reg.Lesen("Layerverwaltung", "L" & RegLesen.Layernummer).ToString.Split("|")
        RegLesen.Namen = Layerin(0).ToString.Trim
        RegLesen.Farbe1 = Layerin(1).ToString.Trim
        RegLesen.Farbe2 = Layerin(2).ToString.Trim
        RegLesen.Farbe3 = Layerin(3).ToString.Trim
        RegLesen.LinienType = Layerin(4).ToString.Trim
        RegLesen.Linebreite10 = Fu.StringInDouble(Layerin(5))
        RegLesen.Linebreite07 = Fu.StringInDouble(Layerin(6))
        RegLesen.Linebreite05 = Fu.StringInDouble(Layerin(7))
        RegLesen.Linebreite35 = Fu.StringInDouble(Layerin(8))
        RegLesen.Linebreite25 = Fu.StringInDouble(Layerin(9))
        RegLesen.Tranzparenz = Layerin(10).ToString.Trim
        RegLesen.Drucken = Layerin(11).ToString.Trim
        RegLesen.Beschreibung = Layerin(12).ToString.Trim
        ' Full layer name = two-digit template number & name & two-digit page. For example, "03" &
        ' "-VERDECKTE_KANTE_" & "02" gives "03-VERDECKTE_KANTE_02".
        RegLesen.AKNamen = RegLesen.Layernummer & RegLesen.Namen & RegLesen.Seitennummer
        ' W selects the colour column. For the record "-SICHTBARE_KANTE_|  2|  5|250|..." with
        ' W=2, AKFarbe is "5". Values outside 1 to 3 leave AKFarbe unset.
        Select Case CInt(Reg.Lesen("Layerverwaltung", "W"))
            Case 1
                RegLesen.AKFarbe = CStr(RegLesen.Farbe1)
            Case 2
                RegLesen.AKFarbe = CStr(RegLesen.Farbe2)
            Case 3
                RegLesen.AKFarbe = CStr(RegLesen.Farbe3)
        End Select
        ' LinieGruppe 0 to 4 selects the 1.0, 0.7, 0.5, 0.35 or 0.25 width column. For
        ' SICHTBARE_KANTE, group 3 yields 0.35. Other values leave AKLinenbreite unset.
        Select Case CInt(Reg.Lesen("Layerverwaltung", "LinieGruppe"))
            Case 0
                RegLesen.AKLinenbreite = CStr(RegLesen.Linebreite10)
            Case 1
                RegLesen.AKLinenbreite = CStr(RegLesen.Linebreite07)
            Case 2
                RegLesen.AKLinenbreite = CStr(RegLesen.Linebreite05)
            Case 3
                RegLesen.AKLinenbreite = CStr(RegLesen.Linebreite35)
            Case 4
                RegLesen.AKLinenbreite = CStr(RegLesen.Linebreite25)
        End Select
    End Function

    ''' <summary>
    ''' Resets current entity settings to ByLayer: colour 256 is ACI ByLayer, and lineweight -1 is
    ''' ByLayer. It then runs CHPROP on all objects to set colour, linetype, lineweight,
    ''' transparency and material to ByLayer. The work is bracketed by CAD.ZurückAnfang and
    ''' CAD.ZurückEnde.
    ''' </summary>
    Public Shared Sub vonLayerSetzen()
        If CAD.Start(True, True) = False Then Exit Sub
        CAD.ZurückAnfang()
        CAD.ParameterSet("CECOLOR", 256)
        CAD.ParameterSet("CELTYPE", "ByLayer")
        CAD.ParameterSet("CELWEIGHT", -1)
        CAD.ParameterSet("CETRANSPARENCY", "ByLayer")
        CAD.CommandSend("(COMMAND ""_CHPROP"" ""_ALL"" """" ""_C"" ""_ByLayer"" ""_LTY"" ""_ByLayer"" ""_LW"" ""_ByLayer"" ""_TR"" ""_ByLayer"" ""_MA"" ""ByLayer"" """") ", False, False)
        CAD.ZurückEnde()
    End Sub

    ''' <summary>
    ''' Creates or updates each ListeLayerBricsys entry. The fields are name, colour, linetype, on,
    ''' lock, freeze, plottable and description. The default Setzen value of -1 never equals a loop
    ''' index, so no layer is made current unless an index is passed.
    ''' </summary>
    Public Shared Sub BricsysErstellen(Optional Setzen As Short = -1)               '.lsp - BCX_MakeAllLayer -2
        Dim i As Short
        Dim Arr, ArrL As Array
        Dim neuerLayer As AcadLayer
        For i = 0 To ListeLayerBricsys.Length - 1
            Arr = ListeLayerBricsys(i).Split("|")
            neuerLayer = BCadObj.ActiveDocument.Layers.Add(Arr(0))
            With neuerLayer
                ' A colour field such as "L05" refers to a template record. Index W in that record
                ' is Farbe1, Farbe2 or Farbe3, matching the positions RegLesen reads, so for W=3
                ' the colour is field 3 of L05.
                If Arr(1).ToString.StartsWith("L") Then
                    ArrL = Reg.Lesen("Layerverwaltung", Arr(1).ToString).ToString.Split("|")
                    .color = CInt(ArrL(CInt(Reg.Lesen("Layerverwaltung", "W"))))
                Else
                    .color = CInt(Arr(1))
                End If
                ' The linetype is assigned only if it could be loaded. Otherwise the layer keeps
                ' the linetype it already has.
                If LinenTypLaden(Arr(2)) = True Then
                    .Linetype = Arr(2)
                End If
                .LayerOn = Arr(3)
                .Lock = Arr(4)
                .Freeze = Arr(5)
                .Plottable = Arr(6)
                .Description = Arr(7)
            End With
            If Setzen = i Then
                CAD.ParameterSet("CLAYER", Arr(0))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the name field of a ListeLayerBricsys entry. An index outside the list throws.
    ''' </summary>
    Public Shared Function BricsysNamen(welcher As Short) As String
        Dim Arr As Array = ListeLayerBricsys(welcher).Split("|")
        Return Arr(0)
    End Function

#End Region

#Region "Layerliste"
    ''' <summary>
    ''' Defines the sixteen default template records L00 to L15. Each record holds: name, three
    ''' colours, linetype, widths for line groups 1.0/0.7/0.5/0.35/0.25, transparency, plot flag and
    ''' description. The space padding is removed by the Trim calls in RegLesen.
    ''' </summary>
    Public Shared Sub Vorgaben(überschreiben As Boolean)
        Dim Bereich As String = "Layerverwaltung"
        ListeLayerPM = {
"-SONDERLAYER_____|253|253|253|  CONTINUOUS|0.00|0.00|0.00|0.00|0.00| 0| True|" & Sp.La(28),
"-SICHTBARE_KANTE_|  2|  5|250|  CONTINUOUS|1.00|0.70|0.50|0.35|0.25| 0| True|" & Sp.La(29),     'Vorgaben für komplette Layerstruktur
"-GEWINDE_LINIE___|  1|  1|252|  CONTINUOUS|0.50|0.35|0.25|0.18|0.13| 0| True|" & Sp.La(30),
"-VERDECKTE_KANTE_|  3|  3|251|    VERDECKT|0.70|0.50|0.35|0.25|0.18| 0| True|" & Sp.La(31),
"-SCHNITT_KANTE___|  2|  5|250|STRICHPUNKT2|1.00|0.70|0.50|0.35|0.25| 0| True|" & Sp.La(32),
"-MITTELLINIE_____|  1|  1|252| STRICHPUNKT|0.50|0.35|0.25|0.18|0.13| 0| True|" & Sp.La(33),
"-SYMBOLE_________|  1|  1|252|  CONTINUOUS|0.50|0.35|0.25|0.18|0.13| 0| True|" & Sp.La(34),
"-HILFSLINIE______|  6|  6|252|  CONTINUOUS|0.50|0.35|0.25|0.18|0.13| 0|False|" & Sp.La(35),
"-SCHRAFFUR_______|  7|  7|252|  CONTINUOUS|0.50|0.35|0.25|0.18|0.13| 0| True|" & Sp.La(36),
"-BEMASSUNG_______|  7|  7|252|  CONTINUOUS|0.50|0.35|0.25|0.18|0.13| 0| True|" & Sp.La(37),
"-TEXT_-2_5_______|  4|  4|251|  CONTINUOUS|0.35|0.25|0.18|0.13|0.09| 0| True|" & Sp.La(38),
"-TEXT_2_5________|  6|  6|251|  CONTINUOUS|0.50|0.35|0.25|0.18|0.13| 0| True|" & Sp.La(39),
"-TEXT_3_5________|  1|  1|251|  CONTINUOUS|0.70|0.50|0.35|0.25|0.18| 0| True|" & Sp.La(40),
"-TEXT_5_0________|  3|  3|251|  CONTINUOUS|1.00|0.70|0.50|0.35|0.25| 0| True|" & Sp.La(41),
"-TEXT_7_0________|  2|  5|251|  CONTINUOUS|1.40|1.00|0.70|0.50|0.35| 0| True|" & Sp.La(42),
"-TEXT_10_0_______|  5|  2|251|  CONTINUOUS|2.00|1.40|1.00|0.70|0.50| 0| True|" & Sp.La(43)}

        ' LayerNrAnzahl holds the last index (15 here), not the count, so the loops run
        ' inclusively from 0.
        LayerNrAnzahl = ListeLayerPM.Length - 1
        Dim i As Short
        ' With überschreiben set, every record is written. Otherwise each record is handed to
        ' Reg.Vorgabe instead.
        If überschreiben = True Then
            For i = 0 To LayerNrAnzahl
                Reg.Schreiben(Bereich, "L" & i.ToString.PadLeft(2, "0"), ListeLayerPM(i))
            Next
        Else
            For i = 0 To LayerNrAnzahl
                Reg.Vorgabe(Bereich, "L" & i.ToString.PadLeft(2, "0"), ListeLayerPM(i))
            Next
        End If
    End Sub

#End Region

#Region "Layerverwaltung"
    ''' <summary>
    ''' Re-applies the current registry settings to every existing layer that LSV.SeitenNamenPrüfen
    ''' recognises as part of the system. After W or LinieGruppe changes, this recolours and
    ''' rewidths all pages. Layer names are not changed. The Bricscad layers are then refreshed
    ''' without changing the current layer.
    ''' </summary>
    Public Shared Function ErstellenUndAktuallisieren() As Boolean
        If CAD.Start(False, True) = False Then Return False
        CAD.Hintergrund(CInt(Reg.Lesen("Layerverwaltung", "W")))
        Dim Layers As AcadLayers = BCadObj.ActiveDocument.Layers
        Dim i As Short
        Dim LSNP As LayerSeitenNamenPrüfung
        For i = 0 To Layers.Count - 1
            LSNP = LSV.SeitenNamenPrüfen(Layers.Item(i).Name)
            If LSNP.LayerInPmLayerSystem = True Then
                Aktuallisieren(RegLesen(LSNP.LN), Layers.Item(i))
            End If
        Next
        BricsysErstellen()
        CAD.Regen()
        Return True
    End Function
#End Region

    ''' <summary>
    ''' Temporarily stores the requested page in LSNr/NZ so that RegLesen inside Setzen builds that
    ''' page's layer name, then restores the old value padded to two digits. Setzen catches its own
    ''' errors, so the restore line is still reached.
    ''' </summary>
    Public Shared Sub SeiteSetzen(LayerNamenNr As Short, LayerSeitenNr As Short)
        Dim tempL As Short = Reg.Lesen("LSNr", "NZ")
        Reg.Schreiben("LSNr", "NZ", LayerSeitenNr)
        Setzen(LayerNamenNr)
        Reg.Schreiben("LSNr", "NZ", tempL.ToString.PadLeft(2, "0"))
    End Sub

    ''' <summary>
    ''' Unlike SeiteSetzen, this stores the page in LSNr/NZ permanently. All sixteen templates (0 to
    ''' 15, matching Vorgaben) are created only when CAD.ObjektSuchen returns 2.
    ''' </summary>
    Public Shared Sub SeiteAlleLayerSetzen(SeitenNummer As String)
        Reg.Schreiben("LSNr", "NZ", SeitenNummer)
        If CAD.ObjektSuchen() = 2 Then
            Dim i As Short
            ' Each Setzen call makes its layer current, so the previous current layer is saved
            ' here and restored after the loop.
            Dim tempLA As String = CAD.ParameterGet("CLAYER")
            For i = 0 To 15
                Layer.Setzen(i)
            Next
            CAD.ParameterSet("CLAYER", tempLA)
        End If
    End Sub

    Public Shared Sub SeiteAlleLayerEin(SeitenNummer As String)
        SeiteAlleLayerAusEin(SeitenNummer, True)
    End Sub
    Public Shared Sub SeiteAlleLayerAus(SeitenNummer As String)
        SeiteAlleLayerAusEin(SeitenNummer, False)
    End Sub
    ''' <summary>
    ''' Turning a page on is limited to templates whose registry flag "LayNaE_" plus the template
    ''' number is set. Turning a page off applies to every layer on that page. The drawing is
    ''' regenerated once at the end.
    ''' </summary>
    Public Shared Sub SeiteAlleLayerAusEin(SeitenNummer As String, Ein As Boolean)
        Dim i As Short
        Dim Layers As AcadLayers = BCadObj.ActiveDocument.Layers
        Dim LSNP As LayerSeitenNamenPrüfung
        For i = 0 To Layers.Count - 1
            LSNP = LSV.SeitenNamenPrüfen(Layers.Item(i).Name)
            If LSNP.LayerSeitenNummer = SeitenNummer Then
                If Ein = True Then
                    If Reg.Lesen("LayerSeitenverwaltung", "LayNaE_" & LSNP.LayerNummer) Then
                        Layers.Item(i).Lock = False
                        Layers.Item(i).LayerOn = True
                        Layers.Item(i).Freeze = False
                    End If
                Else
                    Layers.Item(i).Lock = True
                    Layers.Item(i).LayerOn = False
                    Layers.Item(i).Freeze = True
                End If
            End If
        Next
        CAD.Regen()
    End Sub

    ''' <summary>
    ''' Shows only the given page. Every layer name with an underscore and at least 6 characters is
    ''' treated as paged by the text after its last underscore. For example, "01-SICHTBARE_KANTE_03"
    ''' gives "03". Matching layers are opened and all others are locked, turned off and frozen.
    ''' </summary>
    Public Shared Sub SeiteAlleLayerUmblättern(SeitenNummer As String)
        Dim i As Short
        Dim Layers As AcadLayers = BCadObj.ActiveDocument.Layers
        Dim namen, sn As String
        Dim Position As Short
        Dim Ergebnis As Boolean
        For i = 0 To Layers.Count - 1
            namen = Layers.Item(i).Name
            If namen.Length < 6 Then Continue For
            Position = InStrRev(namen, "_")
            If Not Position = 0 Then
                sn = namen.Substring(Position)
                ' When ImEin is set, layers with suffix 99 are left untouched. A non-numeric
                ' suffix makes the comparison with 99 throw, and such layers are still processed.
                If Reg.Lesen("LayerSeitenverwaltung", "ImEin") Then
                    Try
                        If sn = 99 Then Ergebnis = False Else Ergebnis = True
                    Catch ex As Exception
                        Ergebnis = True
                    End Try
                Else
                    Ergebnis = True
                End If
                If Ergebnis Then
                    ' This is a string comparison, so SeitenNummer must use the same two-digit
                    ' form as the suffix: "03" matches, "3" does not.
                    If sn = SeitenNummer Then
                        Layers.Item(i).Lock = False
                        Layers.Item(i).LayerOn = True
                        Layers.Item(i).Freeze = False
                    Else
                        Layers.Item(i).Lock = True
                        Layers.Item(i).LayerOn = False
                        Layers.Item(i).Freeze = True
                    End If
                End If
            End If
        Next
        CAD.Regen()
    End Sub

    ''' <summary>
    ''' Creates and activates the template layer for the page stored under the given page code. With
    ''' AlsTempLayerSetzen, it then makes a layer such as "ObvazaPmTemp_03_SY" current. That layer
    ''' is switched off but not frozen, so new objects land on a hidden layer for Tempholen to move
    ''' later.
    ''' </summary>
    Public Shared Sub NummerSeiteSetzen(LayerNamenNr As Short, LayerSeitenNamenVorgabe As String, Optional AlsTempLayerSetzen As Boolean = False)
        Dim LayerSeitenNr As Short = LayerSeitenNamenVorgabeSuchen(LayerSeitenNamenVorgabe)
        SeiteSetzen(LayerNamenNr, LayerSeitenNr)
        If AlsTempLayerSetzen Then
            Dim NeuLayerName As String = "ObvazaPmTemp_" & LayerNamenNr.ToString.PadLeft(2, "0") & "_" & LayerSeitenNamenVorgabe
            Dim neuerLayer As AcadLayer = BCadObj.ActiveDocument.Layers.Add(NeuLayerName)
            neuerLayer.Lock = False
            neuerLayer.LayerOn = False
            neuerLayer.Freeze = False
            CAD.ParameterSet("CLAYER", NeuLayerName)
        End If
    End Sub

    ''' <summary>
    ''' Switches one template layer on one page on or off by exact name, built the same way as
    ''' AKNamen but with the page taken from the page code.
    ''' </summary>
    Public Shared Sub NummerSeiteEin(Ein As Boolean, LayerNamenNr As Short, LayerSeitenNamenVorgabe As String)
        Dim i As Short
        Dim LayerSeitenNr As Short = LayerSeitenNamenVorgabeSuchen(LayerSeitenNamenVorgabe)
        Dim layerName As String
        Dim lay As LI = RegLesen(LayerNamenNr)
        layerName = lay.Layernummer & lay.Namen & LayerSeitenNr.ToString.PadLeft(2, "0")
        Dim Layers As AcadLayers = BCadObj.ActiveDocument.Layers
        For i = 0 To Layers.Count - 1
            If layerName = Layers.Item(i).Name Then
                If Ein = True Then
                    Layers.Item(i).Lock = False
                    Layers.Item(i).LayerOn = True
                    Layers.Item(i).Freeze = False
                Else
                    Layers.Item(i).Lock = True
                    Layers.Item(i).LayerOn = False
                    Layers.Item(i).Freeze = True
                End If
            End If
        Next
        Layers = Nothing
        CAD.Regen()
    End Sub

    ''' <summary>
    ''' Returns True only if the exact layer for template and page code exists, is on and is not
    ''' frozen.
    ''' </summary>
    Public Shared Function NummerSeiteIstEin(LayerNamenNr As Short, LayerSeitenNamenVorgabe As String) As Boolean
        Dim i As Short
        Dim LayerSeitenNr As Short = LayerSeitenNamenVorgabeSuchen(LayerSeitenNamenVorgabe)
        Dim layerName As String
        Dim lay As LI = RegLesen(LayerNamenNr)
        layerName = lay.Layernummer & lay.Namen & LayerSeitenNr.ToString.PadLeft(2, "0")
        Dim Layers As AcadLayers = BCadObj.ActiveDocument.Layers
        For i = 0 To Layers.Count - 1
            If layerName = Layers.Item(i).Name And Layers.Item(i).LayerOn And Not Layers.Item(i).Freeze Then Return True
        Next
        Layers = Nothing
        Return False
    End Function

    ''' <summary>
    ''' Maps a page code to its page number stored under LSNr. For example, "SY" with LSNr/SY = "04"
    ''' gives 4. Unknown codes, and a stored value of literally "NZ", fall back to the NZ page. A
    ''' non-numeric stored value makes CInt throw to the caller.
    ''' </summary>
    Public Shared Function LayerSeitenNamenVorgabeSuchen(LayerSeitenNamenVorgabe As String) As Short
        Dim sLSV As String
        Select Case LayerSeitenNamenVorgabe
            Case "NZ" : sLSV = Reg.Lesen("LSNr", "NZ")
            Case "SY" : sLSV = Reg.Lesen("LSNr", "SY")
            Case "ZE" : sLSV = Reg.Lesen("LSNr", "ZE")
            Case "ME" : sLSV = Reg.Lesen("LSNr", "ME")
            Case "3E" : sLSV = Reg.Lesen("LSNr", "3E")
            Case "CN" : sLSV = Reg.Lesen("LSNr", "CN")
            Case "PN" : sLSV = Reg.Lesen("LSNr", "PN")
            Case "RS" : sLSV = Reg.Lesen("LSNr", "RS")
            Case Else : sLSV = "NZ"
        End Select
        If sLSV = "NZ" Then
            Return CInt(Reg.Lesen("LSNr", "NZ"))
        Else
            Return CInt(sLSV)
        End If
    End Function

    ''' <summary>
    ''' Filters layers by the "nn-" prefix and the "_nn" suffix, where -1 means any. With both at
    ''' -1, every layer is switched. For example, (True, 3, 2) opens layers that start with "03-"
    ''' and end with "_02".
    ''' </summary>
    Public Shared Function Seite(Ein As Boolean, Optional LayerNamenNr As Short = -1, Optional LayerSeitenNr As Short = -1) As Boolean         '(PM_LS .lsp)
        Try
            Dim Namen1 As String = LayerNamenNr.ToString.PadLeft(2, "0") & "-"
            Dim Nummer1 As String = "_" & LayerSeitenNr.ToString.PadLeft(2, "0")
            Dim Schalter As Boolean
            Dim i As Short
            Dim Layers As AcadLayers = BCadObj.ActiveDocument.Layers
            For i = 0 To Layers.Count - 1
                If LayerNamenNr = -1 And LayerSeitenNr = -1 Then
                    Schalter = True
                ElseIf LayerNamenNr = -1 And LayerSeitenNr >= 0 Then
                    If Layers.Item(i).Name.EndsWith(Nummer1) Then Schalter = True
                ElseIf LayerNamenNr >= 0 And LayerSeitenNr = -1 Then
                    If Layers.Item(i).Name.StartsWith(Namen1) Then Schalter = True
                ElseIf LayerNamenNr >= 0 And LayerSeitenNr >= 0 Then
                    If Layers.Item(i).Name.StartsWith(Namen1) And Layers.Item(i).Name.EndsWith(Nummer1) Then Schalter = True
                Else
                    MsgBox("Fehler: CAD.LayerSeite, angegebenr Filter nicht vorhanden")
                End If
                If Schalter = True Then
                    If Ein = True Then
                        Layers.Item(i).Lock = False
                        Layers.Item(i).LayerOn = True
                        Layers.Item(i).Freeze = False
                    Else
                        Layers.Item(i).Lock = True
                        Layers.Item(i).LayerOn = False
                        Layers.Item(i).Freeze = True
                    End If
                    ' Schalter is reset after each layer, so a match does not carry over to the
                    ' next one.
                    Schalter = False
                End If
            Next
            CAD.Regen()
            Return True
        Catch ex As Exception
            Fu.FehlerMeldung("Layer.Seite")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Moves objects from temporary layers onto their real page layers. If no selection is given,
    ''' one is built from Anfang and Ende by CAD.AuswahlSatzErstellen.
    ''' </summary>
    Public Shared Sub Tempholen(Optional Auswahlsatz As Object = Nothing, Optional Anfang As Short = 0, Optional Ende As Short = 0)
        If Auswahlsatz Is Nothing Then Auswahlsatz = CAD.AuswahlSatzErstellen(Anfang, Ende)
        Dim i As Short
        Dim Arr As Array
        Dim LiNrAlt As LI
        Dim LinrNeu As String
        For i = 0 To Auswahlsatz.count - 1
            Try
                ' Temp layer names look like "ObvazaPmTemp_03_SY", so index 1 is the layer number and
                ' index 2 is the page code. If a name has fewer parts, it throws and the
                ' per-object handler leaves that object where it is.
                Arr = Auswahlsatz.item(i).Layer.split("_")
                ' The page code "BS" sends the object to the first Bricscad layer instead of a
                ' template layer.
                Select Case Arr(2).ToString
                    Case "BS"
                        Auswahlsatz.item(i).Layer = BricsysNamen(0)
                    Case Else
                        LiNrAlt = RegLesen(CInt(Arr(1)))
                        ' Arr(1) is already two digits, so "ObvazaPmTemp_03_SY" with LSNr/SY = 4
                        ' becomes "03-VERDECKTE_KANTE_04", the same name NummerSeiteSetzen
                        ' created.
                        LinrNeu = Arr(1).ToString & LiNrAlt.Namen & LayerSeitenNamenVorgabeSuchen(Arr(2).ToString).ToString.PadLeft(2, "0")
                        Auswahlsatz.item(i).Layer = LinrNeu
                End Select
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Builds and runs a Lisp command PM_LATEMLO. For each "ObvazaPmTemp_" layer, it selects all
    ''' objects on that layer (DXF group 8 is the layer name) and erases them. The layers themselves
    ''' are not deleted here, and nothing runs if no such layer exists.
    ''' </summary>
    Public Shared Sub TempBereinigen()
        Dim i As Short
        Dim Layers As AcadLayers = BCadObj.ActiveDocument.Layers
        Dim Layername As String
        Dim AutocadLisp As String = "(defun C:PM_LATEMLO()"
        Dim LispOk As Boolean = 0
        For i = 0 To Layers.Count - 1
            Layername = Layers.Item(i).Name
            If Layername.StartsWith("ObvazaPmTemp_") Then
                AutocadLisp &= "(setq as(ssget" & Chr(34) & "X" & Chr(34) & "'((8 . " & Chr(34) & Layername & Chr(34) & "))))" &
                            "(command" & Chr(34) & "_erase" & Chr(34) & " as " & Chr(34) & Chr(34) & ")"
                LispOk = True
            End If
        Next
        If LispOk = True Then
            ' The trailing (print) closes the defun and makes the command end without echoing a
            ' return value.
            AutocadLisp &= "(print))"
            CAD.LispCodeStart(AutocadLisp, "PM_LATEMLO", 0, False)
        End If
    End Sub
End Class
