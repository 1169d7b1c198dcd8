Partial Module CAD
    '###################################################################
    ' Elemente, Auswahlsätze, Programmdaten (XData), Positionen ...
    '###################################################################

#Region "Elemente"
    ''' <summary>Zeile Zeile des Punktfeldes (x, y, z) als Punkt.</summary>
    Private Function Punkt(Punkte(,) As Double, Zeile As Integer) As Double()
        Return New Double() {Punkte(Zeile, 0), Punkte(Zeile, 1), Punkte(Zeile, 2)}
    End Function

    ''' <summary>Text an Zeile Zeile des Punktfeldes; Ausrichtung "ZM" = mittig (Mitte, Zentrum), sonst links.</summary>
    Public Function AddText(Punkte(,) As Double, Zeile As Integer, Text As String, Höhe As Single, Ausrichtung As String) As Object
        Dim Neu As Object = Bereich.AddText(Text, Punkt(Punkte, Zeile), CDbl(Höhe))
        If Ausrichtung = "ZM" Then
            Neu.Alignment = AcAlignment.acAlignmentMiddleCenter
            Neu.TextAlignmentPoint = Punkt(Punkte, Zeile)
        End If
        Return Neu
    End Function

    Public Sub AddPoint(Punkte(,) As Double, Zeile As Integer)
        Bereich.AddPoint(Punkt(Punkte, Zeile))
    End Sub

    ''' <summary>Kreis um Zeile Zeile des Punktfeldes, Spalte 3 ist der Radius.</summary>
    Public Sub AddCircle(Punkte(,) As Double, Zeile As Integer)
        Bereich.AddCircle(Punkt(Punkte, Zeile), Punkte(Zeile, 3))
    End Sub

    ''' <summary>Volumenkörper aus der Region (im Modellbereich), Höhe und Verjüngungswinkel.</summary>
    Public Function AddExtruded(Region As Object, Höhe As Double, Winkel As Double) As Object
        Return BCadObj.ActiveDocument.ModelSpace.AddExtrudedSolid(Region, Höhe, Winkel)
    End Function

    ''' <summary>Vereinigt Körper Anderer mit Körper Basis.</summary>
    Public Sub Union3D(Basis As Object, Anderer As Object)
        Basis.Boolean(AcBooleanType.acUnion, Anderer)
    End Sub

    ''' <summary>Zieht Körper Werkzeug von Körper Basis ab und gibt Basis zurück.</summary>
    Public Function Subtraction3D(Basis As Object, Werkzeug As Object) As Object
        Basis.Boolean(AcBooleanType.acSubtraction, Werkzeug)
        Return Basis
    End Function

    ''' <summary>
    ''' Macht die Elemente VonElement bis BisElement - 1 des Bereichs zu einem Block (Name: BlockNamen
    ''' und eine Zeitmarke) und fügt ihn am Basispunkt ein; ohne Basispunkt ist 0,0,0 der Basispunkt
    ''' des Blocks und der Anwender zeigt den Einfügepunkt (Abbruch fügt nichts ein). Löschen entfernt
    ''' die Einzelelemente. Art, Text1, Text2 und Auflösen ändern daran nichts.
    ''' </summary>
    Public Sub Insert2D3D(VonElement As Integer, BisElement As Integer, BlockNamen As String, Art As Integer, Text1 As String, Text2 As String,
                          Basispunkt As Object, Auflösen As Boolean, Löschen As Boolean)
        Dim Raum As Object = Bereich()
        Dim Teile(BisElement - VonElement - 1) As Object
        Dim i As Integer
        For i = VonElement To BisElement - 1
            Teile(i - VonElement) = Raum.Item(i)
        Next
        Dim Namen As String = BlockNamen & Date.Now.Ticks.ToString
        Dim Einfügepunkt As Object = Basispunkt
        If Basispunkt Is Nothing Then Basispunkt = New Double() {0, 0, 0}
        Dim Block = BCadObj.ActiveDocument.Blocks.Add(Basispunkt, Namen)
        BCadObj.ActiveDocument.CopyObjects(Teile, Block)
        If Löschen Then
            For Each Teil In Teile
                Teil.Delete()
            Next
        End If
        If Einfügepunkt Is Nothing Then Einfügepunkt = GetPoint(Nothing, Sp.CAD(13))
        If Einfügepunkt Is Nothing Then Exit Sub
        Raum.InsertBlock(Einfügepunkt, Namen, 1.0, 1.0, 1.0, 0.0)
    End Sub

    ''' <summary>Erste Blockreferenz mit diesem Blocknamen in der Zeichnung, sonst Nothing.</summary>
    Public Function SearchBlockRef(BlockNamen As String) As Object
        Dim Satz As BricscadApp.AcadSelectionSet = AuswahlSatzLeerErstellen("OBVAZA_PM_Suche")
        Satz.Select(AcSelect.acSelectionSetAll, , , New Short() {0, 2}, New Object() {"INSERT", BlockNamen})
        If Satz.Count = 0 Then Return Nothing
        Return Satz.Item(0)
    End Function

    ''' <summary>Attribute der Blockreferenz: La(0 bis Anzahl) mit BE = Bezeichnung (Tag) und We = Wert.</summary>
    Public Function GetAttributes(Block As Object) As LiAtt
        Dim Ergebnis As New LiAtt
        Dim Attribute As Array = Block.GetAttributes
        Dim i As Short
        Ergebnis.Anzahl = UBound(Attribute)
        ReDim Ergebnis.La(Ergebnis.Anzahl)
        For i = 0 To Ergebnis.Anzahl
            Ergebnis.La(i).BE = Attribute(i).TagString
            Ergebnis.La(i).We = Attribute(i).TextString
        Next
        Return Ergebnis
    End Function

    ''' <summary>Der Anwender misst eine Strecke in der Zeichnung; sie kommt in das Feld (in seinen Grenzen). Esc lässt den Wert.</summary>
    Public Sub Eingabe_Messen(Fenster As Form, Feld As NumericUpDown)
        Fu.FensterEinAus(Fenster, False, False)
        Try
            Dim Wert As Decimal = CDec(BCadObj.ActiveDocument.Utility.GetDistance(, Sp.Alle(8)))
            Feld.Value = Math.Min(Feld.Maximum, Math.Max(Feld.Minimum, Wert))
        Catch ex As Exception
            ' Abbruch
        End Try
        Fu.FensterEinAus(Fenster, True, True)
    End Sub
#End Region

#Region "Auswahlsätze"
    ''' <summary>Neuer leerer Auswahlsatz; ein alter dieses Namens wird vorher gelöscht.</summary>
    Public Function AuswahlSatzLeerErstellen(Namen As String) As BricscadApp.AcadSelectionSet
        With BCadObj.ActiveDocument.SelectionSets
            Try
                .Item(Namen).Delete()
            Catch ex As Exception
                ' noch keiner
            End Try
            Return .Add(Namen)
        End With
    End Function

    ''' <summary>Alle Elemente der Zeichnung dieses Typs (DXF-Name, z.B. "INSERT"; "" = alle).</summary>
    Public Function AuswahlsatzAlles(Typ As String) As Object
        Dim Satz As BricscadApp.AcadSelectionSet = AuswahlSatzLeerErstellen("OBVAZA_PM_Alles")
        If Typ = "" Then
            Satz.Select(AcSelect.acSelectionSetAll)
        Else
            Satz.Select(AcSelect.acSelectionSetAll, , , New Short() {0}, New Object() {Typ})
        End If
        Return Satz
    End Function

    ''' <summary>Der Anwender wählt Elemente (Typ-Filter, "" = alle); Esc gibt einen leeren Satz.</summary>
    Public Function AuswahlsatzFenster(Typ As String) As BricscadApp.AcadSelectionSet
        Dim Satz As BricscadApp.AcadSelectionSet = AuswahlSatzLeerErstellen("OBVAZA_PM_Fenster")
        Try
            If Typ = "" Then
                Satz.SelectOnScreen()
            Else
                Satz.SelectOnScreen(New Short() {0}, New Object() {Typ})
            End If
        Catch ex As Exception
            ' Abbruch
        End Try
        Return Satz
    End Function

    ''' <summary>Die Elemente des aktiven Bereichs am Punkt.</summary>
    Public Function AuswahlsatzPunkt(Punkt As Object) As Object
        Dim Satz As BricscadApp.AcadSelectionSet = AuswahlSatzLeerErstellen("OBVAZA_PM_Punkt")
        Satz.SelectAtPoint(Punkt)
        Return Satz
    End Function

    ''' <summary>Die Elemente Anfang bis Ende - 1 des Bereichs (zwischen zwei Ständen von LetztesElement erzeugt).</summary>
    Public Function AuswahlSatzErstellen(Anfang As Integer, Ende As Integer) As Object
        Dim Satz As BricscadApp.AcadSelectionSet = AuswahlSatzLeerErstellen("OBVAZA_PM_Neu")
        Dim Raum As Object = Bereich()
        Dim i As Integer
        For i = Anfang To Ende - 1
            Satz.AddItems(New Object() {Raum.Item(i)})
        Next
        Return Satz
    End Function

    ''' <summary>Ein Element oder ein Feld von Elementen (z.B. aus Explode) dem Satz hinzufügen (True) oder entnehmen.</summary>
    Public Sub AuswahlSatzLeerHinzuEntfernen(Hinzu As Boolean, Elemente As Object, Satz As BricscadApp.AcadSelectionSet)
        Dim Liste As New List(Of Object)
        If TypeOf Elemente Is Array Then
            For Each Element In CType(Elemente, Array)
                Liste.Add(Element)
            Next
        Else
            Liste.Add(Elemente)
        End If
        If Hinzu Then
            Satz.AddItems(Liste.ToArray)
        Else
            Satz.RemoveItems(Liste.ToArray)
        End If
    End Sub
#End Region

#Region "Programmdaten am Element (XData)"
    ''' <summary>
    ''' Schreibt die Werte als XData unter AppNamen: Text 1000, Zahl 1040, Short und Boolean 1070.
    ''' Texte über 250 Zeichen gehen in mehrere Gruppen (XDatenText setzt sie wieder zusammen).
    ''' </summary>
    Private Sub XDatenSchreiben(Objekt As Object, AppNamen As String, ParamArray Werte() As Object)
        BCadObj.ActiveDocument.RegisteredApplications.Add(AppNamen)
        Dim Typen As New List(Of Short) From {1001}
        Dim Daten As New List(Of Object) From {AppNamen}
        For Each Wert In Werte
            If TypeOf Wert Is Double Or TypeOf Wert Is Single Then
                Typen.Add(1040) : Daten.Add(CDbl(Wert))
            ElseIf TypeOf Wert Is Short Or TypeOf Wert Is Boolean Then
                Typen.Add(1070) : Daten.Add(CShort(If(TypeOf Wert Is Boolean, If(Wert, 1, 0), Wert)))
            Else
                Dim Text As String = If(Wert Is Nothing, "", Wert.ToString)
                Do
                    Typen.Add(1000) : Daten.Add(Left(Text, 250))
                    Text = Mid(Text, 251)
                Loop While Text <> ""
            End If
        Next
        Objekt.SetXData(Typen.ToArray, Daten.ToArray)
    End Sub

    ''' <summary>Die XData-Werte unter AppNamen ohne den Namen selbst; Nothing, wenn keine da sind.</summary>
    Private Function XDatenLesen(Objekt As Object, AppNamen As String) As Object()
        Dim Typen As Object = Nothing, Daten As Object = Nothing
        If Objekt Is Nothing Then Return Nothing
        Objekt.GetXData(AppNamen, Typen, Daten)
        If Daten Is Nothing OrElse UBound(Daten) < 1 Then Return Nothing
        Return CType(Daten, Array).Cast(Of Object).Skip(1).ToArray
    End Function

    Public Sub OBVAZA_PosNrSchreiben(Objekt As Object, Positionsnummer As String, ZeichnungNr As String, Bezeichnung1 As String, Bezeichnung2 As String,
                                     Stückzahl As Short, Länge As Double, Breite As Double, Höhe As Double, LängenEinheit As String,
                                     Gewicht As Double, GewichtsEinheit As String, PreisStück As Double, PreisStückEinheit As String,
                                     PreisLGF As Double, PreisLGFEinheit As String, Bemerkung As String, TeileNr As String, TeileMaß As String,
                                     Texthöhe As Double, WahlPositionsText As String, TextPosition As Short, Symbol As Short, Trennzeichen As String,
                                     Umranden As Boolean, FarbeAnpassen As Boolean, UmrandungsArt As Short, Volumen As Double, VolumenEinheit As String,
                                     Dichte As Double, DichteEinheit As String, Material As String, Objekthöhe As Double)
        XDatenSchreiben(Objekt, AppName1, Positionsnummer, ZeichnungNr, Bezeichnung1, Bezeichnung2, Stückzahl, Länge, Breite, Höhe, LängenEinheit,
                        Gewicht, GewichtsEinheit, PreisStück, PreisStückEinheit, PreisLGF, PreisLGFEinheit, Bemerkung, TeileNr, TeileMaß,
                        Texthöhe, WahlPositionsText, TextPosition, Symbol, Trennzeichen, Umranden, FarbeAnpassen, UmrandungsArt, Volumen,
                        VolumenEinheit, Dichte, DichteEinheit, Material, Objekthöhe)
    End Sub

    ''' <summary>Die Positionsdaten des Elements (Objekt kann Nothing sein); Fehler = True, wenn keine da sind.</summary>
    Public Function OBVAZA_PosNrLesen(Objekt As Object) As PosNrSatz
        Dim TI As New PosNrSatz
        TI.Fehler = True
        Try
            Dim W As Object() = XDatenLesen(Objekt, AppName1)
            If W Is Nothing Then Return TI
            With TI
                .Positionsnummer = W(0) : .ZeichnungNr = W(1) : .Bezeichnung1 = W(2) : .Bezeichnung2 = W(3)
                .Stückzahl = W(4) : .Länge = W(5) : .Breite = W(6) : .Höhe = W(7) : .LängenEinheit = W(8)
                .Gewicht = W(9) : .GewichtsEinheit = W(10) : .PreisStück = W(11) : .PreisStückEinheit = W(12)
                .PreisLGF = W(13) : .PreisLGFEinheit = W(14) : .Bemerkung = W(15) : .TeileNr = W(16) : .TeileMaß = W(17)
                .Texthöhe = W(18) : .WahlPositionsText = W(19) : .TextPosition = W(20) : .Symbol = W(21) : .Trennzeichen = W(22)
                .Umranden = CShort(W(23)) <> 0 : .FarbeAnpassen = CShort(W(24)) <> 0 : .UmrandungsArt = W(25) : .Volumen = W(26)
                .VolumenEinheit = W(27) : .Dichte = W(28) : .DichteEinheit = W(29) : .Material = W(30) : .Objekthöhe = W(31)
                .Objekt = Objekt
                .Fehler = False
            End With
        Catch ex As Exception
            TI.Fehler = True
        End Try
        Return TI
    End Function

    ''' <summary>Teilenummer eines eingefügten Teils: Nummer, Maßtext, Länge (bei Körpern die Extrusionshöhe), Breite, Höhe.</summary>
    Public Sub OBVAZA_TeileNrSchreiben(Objekt As Object, TeileNr As String, TeileMaß As String, Länge As Double, Breite As Double, Höhe As Double)
        XDatenSchreiben(Objekt, AppName2, TeileNr, TeileMaß, Länge, Breite, Höhe)
    End Sub

    ''' <summary>False, wenn das Element eine Teilenummer trägt; TI bekommt dann TeileNr, TeileMaß, Länge, Breite, Höhe.</summary>
    Public Function OBVAZA_TeileNrLesen(Objekt As Object, ByRef TI As PosNrSatz) As Boolean
        Try
            Dim W As Object() = XDatenLesen(Objekt, AppName2)
            If W Is Nothing Then Return True
            TI.TeileNr = W(0) : TI.TeileMaß = W(1) : TI.Länge = W(2) : TI.Breite = W(3) : TI.Höhe = W(4)
            Return False
        Catch ex As Exception
            Return True
        End Try
    End Function

    ''' <summary>False, wenn das Element eine Zeichnungsnummer trägt; TI bekommt dann ZeichnungNr, Bezeichnung1, Bezeichnung2, Gewicht, Bemerkung.</summary>
    Public Function OBVAZA_ZeichNrLesen(Objekt As Object, ByRef TI As PosNrSatz) As Boolean
        Try
            Dim W As Object() = XDatenLesen(Objekt, AppName4)
            If W Is Nothing Then Return True
            TI.ZeichnungNr = W(0) : TI.Bezeichnung1 = W(1) : TI.Bezeichnung2 = W(2) : TI.Gewicht = W(3) : TI.Bemerkung = W(4)
            Return False
        Catch ex As Exception
            Return True
        End Try
    End Function

    Public Sub OBVAZA3D_Schreiben(Objekt As Object, Daten As String)
        XDatenSchreiben(Objekt, AppName6, Daten)
    End Sub

    ''' <summary>Der 3D-Datensatz des Elements; "" wenn keiner da ist.</summary>
    Public Function OBVAZA3D_Lesen(Objekt As Object) As String
        Try
            Dim W As Object() = XDatenLesen(Objekt, AppName6)
            If W Is Nothing Then Return ""
            Return String.Concat(W)
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>Kennzeichnet das Element für eine Auswahl per (ssget "X" '((-3 ("OBVAZA_PM_AuswahlSatz_Kennung")))).</summary>
    Public Sub OBVAZA_AuswahlSatz_Schreiben(Objekt As Object, Kennung As String)
        XDatenSchreiben(Objekt, AppName10 & Kennung, Kennung)
    End Sub

    ''' <summary>
    ''' Daten der ganzen Zeichnung (XData am Modellbereich): "S" der Maßstab unter AppName11 (1) a
    ''' und (2) b für "M a : b", andere Arten unter "OBVAZA_PM_DwgDaten_" und der Art. Element 0 ist
    ''' der Name; Nothing, wenn keine da sind.
    ''' </summary>
    Public Function OBVAZA_DwgDatenLesen(Art As String) As Array
        Dim Typen As Object = Nothing, Daten As Object = Nothing
        BCadObj.ActiveDocument.ModelSpace.GetXData(If(Art = "S", AppName11, "OBVAZA_PM_DwgDaten_" & Art), Typen, Daten)
        Return Daten
    End Function
#End Region

#Region "Positionen (Multileader)"
    ''' <summary>Multileaderstil dieses Namens mit der Texthöhe anlegen oder anpassen und aktuell setzen.</summary>
    Public Sub addPmMleaderStandardStyle(StilNamen As String, Texthöhe As Double)
        Dim Stile As Object = BCadObj.ActiveDocument.Dictionaries.Item("ACAD_MLEADERSTYLE")
        Dim Stil As Object
        Try
            Stil = Stile.Item(StilNamen)
        Catch ex As Exception
            Stil = Stile.AddObject(StilNamen, "AcDbMLeaderStyle")
        End Try
        Stil.TextHeight = Texthöhe
        Stil.ArrowSize = Texthöhe
        ParameterSet("CMLEADERSTYLE", StilNamen)
    End Sub

    ''' <summary>
    ''' Positionsnummer als Multileader: Pfeil am Punkt, der Anwender zeigt die Textstelle. Höhen mal
    ''' Maßstab; TextPosition links/rechts 0 mittig, 1 Text unter, 2 über der Bezugslinie. Nothing
    ''' bei Abbruch.
    ''' </summary>
    Public Function addMLeaderPos(Punkt As Object, Text As String, Texthöhe As Double, Umranden As Boolean, TextPositionLinks As Short,
                                  TextPositionRechts As Short, Pfeilgröße As Double, Symbol As Short, Maßstab As Double) As Object
        Try
            Dim Ziel As Object = GetPoint(Punkt, Sp.Eingabe(2))
            If Ziel Is Nothing Then Return Nothing
            Dim Punkte() As Double = {Punkt(0), Punkt(1), Punkt(2), Ziel(0), Ziel(1), Ziel(2)}
            Dim Index As Integer
            Dim Leader As Object = Bereich.AddMLeader(Punkte, Index)
            Leader.TextString = Text
            Leader.TextHeight = Texthöhe * Maßstab
            Leader.ArrowheadSize = Pfeilgröße * Maßstab
            Leader.ArrowheadType = Symbol
            Leader.TextFrameDisplay = Umranden
            Leader.TextLeftAttachmentType = Anbindung(TextPositionLinks)
            Leader.TextRightAttachmentType = Anbindung(TextPositionRechts)
            Return Leader
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Private Function Anbindung(TextPosition As Short) As AcTextAttachmentType
        Select Case TextPosition
            Case 1 : Return AcTextAttachmentType.acAttachmentTopOfTop
            Case 2 : Return AcTextAttachmentType.acAttachmentBottomOfBottom
            Case Else : Return AcTextAttachmentType.acAttachmentMiddle
        End Select
    End Function
#End Region

End Module
