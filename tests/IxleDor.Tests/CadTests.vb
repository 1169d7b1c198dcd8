''' <summary>
''' CAD module and Layer against the BricsCAD stand-in. All tests that drive the stand-in share one
''' collection, because BricsCAD is one running program for the whole test run.
''' </summary>
<Collection("BricsCAD")>
Public Class CadTests
    Implements IDisposable

    ''' <summary>
    ''' One folder per test instance. It ends with a backslash so file names can be appended
    ''' directly.
    ''' </summary>
    Private ReadOnly Ordner As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath, "CadTest_" & Guid.NewGuid.ToString("N"))).FullName & "\"

    ''' <summary>Connects (starting BricsCAD if needed) and opens a new drawing holding these lines.</summary>
    Private Sub ZeichnungÖffnen(ParamArray Zeilen() As String)
        ' Every drawing gets a fresh name, so it cannot clash with drawings that other tests
        ' opened in the shared BricsCAD.
        Fensterbedienung.ZeichnungÖffnen(Ordner & Guid.NewGuid.ToString("N") & ".dwg", Zeilen)
    End Sub

    ''' <summary>What the user picks or types next, one answer a line.</summary>
    Private Sub Eingaben(ParamArray Zeilen() As String)
        ' Each answer file is new, so answers from an earlier call are never reused.
        Fensterbedienung.Eingaben(Ordner & Guid.NewGuid.ToString("N") & ".txt", Zeilen)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clearing BRICSCAD_INPUT keeps answers set here from reaching later tests in the same
        ' collection.
        Environment.SetEnvironmentVariable("BRICSCAD_INPUT", Nothing)
        ZeichnungenSchließen(Ordner)
        Directory.Delete(Ordner, True)
    End Sub

    <Fact>
    Public Sub ObjektSuchenGibtZweiMitZeichnungUndEinsNachDocClose()
        Assert.True(CAD.Start(True, False))
        ' The shared BricsCAD may still hold drawings of other tests. Closing them until
        ' ObjektSuchen stops returning 2 gives a known start.
        Do While CAD.ObjektSuchen() = 2
            CAD.DocClose(Nothing)
        Loop
        ZeichnungÖffnen()
        ' 2 means a drawing is open; 1 means BricsCAD runs without one.
        Assert.Equal(2, CAD.ObjektSuchen())
        CAD.DocClose(Nothing)
        Assert.Equal(1, CAD.ObjektSuchen())
        Assert.False(CAD.Start(False, True))
    End Sub

    <Fact>
    Public Sub LispCodeStartGibtErstDenDefunDannDenAufruf()
        ZeichnungÖffnen()
        Dim Lisp As String = "(defun PM_TEST( / )(setvar""users1""""x"")(princ))"
        ' The last two commands sent must be the definition and then the call, each ending with a
        ' carriage return.
        CAD.LispCodeStart(Lisp, "(PM_TEST)", 0, False)
        Dim Befehle = BCadObj.ActiveDocument.Befehle
        Assert.Equal({Lisp & vbCr, "(PM_TEST)" & vbCr}, Befehle.Skip(Befehle.Count - 2).ToArray)
    End Sub

    <Fact>
    Public Sub PositionAmMultileaderWirdFeldFürFeldZurückGelesen()
        ZeichnungÖffnen()
        ' The answer file supplies the next point BricsCAD asks for while the leader is created.
        Eingaben("40,30,0")
        Dim Leader As Object = CAD.addMLeaderPos(New Double() {10, 5, 0}, "12", 3.5, True, 1, 1, 3.5, 0, 2.0)
        Assert.IsAssignableFrom(Of AcadMLeader)(Leader)
        Assert.Equal(7.0, CDbl(Leader.TextHeight))

        ' The values include fractions and non-ASCII units, so the round trip has to keep both
        ' exactly.
        Dim Soll As New PosNrSatz With {
            .Positionsnummer = "12", .ZeichnungNr = "Z-100", .Bezeichnung1 = "Welle", .Bezeichnung2 = "gehärtet", .Stückzahl = 4,
            .Länge = 120.5, .Breite = 30, .Höhe = 20.25, .LängenEinheit = "mm", .Gewicht = 1.75, .GewichtsEinheit = "kg",
            .PreisStück = 9.9, .PreisStückEinheit = "EUR", .PreisLGF = 0.5, .PreisLGFEinheit = "EUR/m", .Bemerkung = "B",
            .TeileNr = "T-7", .TeileMaß = "D30x120", .Texthöhe = 3.5, .WahlPositionsText = "1|0|1", .TextPosition = 2,
            .Symbol = 1, .Trennzeichen = "-", .Umranden = True, .FarbeAnpassen = False, .UmrandungsArt = 3, .Volumen = 84.8,
            .VolumenEinheit = "cm³", .Dichte = 7.85, .DichteEinheit = "g/cm³", .Material = "C45", .Objekthöhe = 15}
        With Soll
            CAD.OBVAZA_PosNrSchreiben(Leader, .Positionsnummer, .ZeichnungNr, .Bezeichnung1, .Bezeichnung2, .Stückzahl, .Länge, .Breite, .Höhe,
                .LängenEinheit, .Gewicht, .GewichtsEinheit, .PreisStück, .PreisStückEinheit, .PreisLGF, .PreisLGFEinheit, .Bemerkung, .TeileNr,
                .TeileMaß, .Texthöhe, .WahlPositionsText, .TextPosition, .Symbol, .Trennzeichen, .Umranden, .FarbeAnpassen, .UmrandungsArt,
                .Volumen, .VolumenEinheit, .Dichte, .DichteEinheit, .Material, .Objekthöhe)
        End With

        Dim Ist As PosNrSatz = CAD.OBVAZA_PosNrLesen(Leader)
        Assert.False(Ist.Fehler)
        ' Reflection compares every public field of PosNrSatz. Objekt and Fehler are skipped
        ' because they are not among the written values.
        For Each Feld In GetType(PosNrSatz).GetFields.Where(Function(F) F.Name <> "Objekt" And F.Name <> "Fehler")
            Assert.Equal(Feld.GetValue(Soll), Feld.GetValue(Ist))
        Next
    End Sub

    <Fact>
    Public Sub PosNrLesenOhneDatenOderOhneObjektMeldetFehler()
        ZeichnungÖffnen("LINE" & vbTab & "At=0,0" & vbTab & "To=10,0")
        ' Both a missing object and a plain line without stored data must set Fehler rather than
        ' throw.
        Assert.True(CAD.OBVAZA_PosNrLesen(Nothing).Fehler)
        Assert.True(CAD.OBVAZA_PosNrLesen(CAD.Bereich.Item(0)).Fehler)
    End Sub

    <Fact>
    Public Sub NummerSeiteSetzenLegtDenLayerAnUndSetztIhnAktuell()
        ZeichnungÖffnen()
        ' These are the registry values the layer code reads: the definition of layer 03, W,
        ' LinieGruppe and the current suffix NZ = 01.
        Dim Werte = {({"Layerverwaltung", "L03", "-VERDECKTE_KANTE_|  3|  3|251|  CONTINUOUS|0.70|0.50|0.35|0.25|0.18| 0| True|Verdeckt"}),
                     ({"Layerverwaltung", "W", "1"}), ({"Layerverwaltung", "LinieGruppe", "0"}), ({"LSNr", "NZ", "01"})}
        ' The Using block restores the registry when it ends, even after a failed assertion.
        Using New RegistrySicherung
            For Each W In Werte
                Reg.Schreiben(W(0), W(1), W(2))
            Next
            Layer.NummerSeiteSetzen(3, "NZ")
            Dim Aktuell As AcadLayer = BCadObj.ActiveDocument.ActiveLayer
            ' The name joins the number 03, the name part of the definition and the suffix 01
            ' taken from NZ.
            Assert.Equal("03-VERDECKTE_KANTE_01", Aktuell.Name)
            Assert.Equal(3, CInt(Aktuell.color))
            ' Colour 3 and line weight 0.70 come from fields of the definition.
            Assert.Equal(AcLineWeight.acLnWt070, Aktuell.Lineweight)
            ' Parsing the name back yields layer number 3 and suffix 1.
            Dim Prüfung = LSV.SeitenNamenPrüfen(Aktuell.Name)
            Assert.True(Prüfung.LayerInPmLayerSystem)
            Assert.Equal({3S, 1S}, {Prüfung.LN, Prüfung.LSN})
        End Using
    End Sub

    <Fact>
    Public Sub SeitenNamenPrüfenErkenntFremdeLayer()
        ' Standard layers, and a system-shaped name whose number has no definition, are not part
        ' of the system.
        Assert.False(LSV.SeitenNamenPrüfen("0").LayerInPmLayerSystem)
        Assert.False(LSV.SeitenNamenPrüfen("Defpoints").LayerInPmLayerSystem)
        Assert.False(LSV.SeitenNamenPrüfen("99-UNBEKANNT_01").LayerInPmLayerSystem)
    End Sub
End Class
