Module LSV
    '###################################################################
    ' Layer-Seiten-Verwaltung: Layernamen "NN" + Namen + "SS" ...
    '###################################################################

    ''' <summary>
    ''' Zerlegt einen Layernamen wie "03-VERDECKTE_KANTE_01": LayerNummer "03" (LN 3), LayerNamen
    ''' "-VERDECKTE_KANTE_", LayerSeitenNummer "01" (LSN 1). LayerInPmLayerSystem, wenn die Nummer
    ''' einen gespeicherten Layer (Layerverwaltung L00 ...) mit diesem Namen trifft.
    ''' </summary>
    Public Function SeitenNamenPrüfen(LayerNamen As String) As LayerSeitenNamenPrüfung
        Dim Ergebnis As New LayerSeitenNamenPrüfung
        If LayerNamen Is Nothing OrElse LayerNamen.Length < 5 Then Return Ergebnis
        Ergebnis.LayerNummer = LayerNamen.Substring(0, 2)
        Ergebnis.LayerNamen = LayerNamen.Substring(2, LayerNamen.Length - 4)
        Ergebnis.LayerSeitenNummer = LayerNamen.Substring(LayerNamen.Length - 2)
        If Not (Ergebnis.LayerNummer & Ergebnis.LayerSeitenNummer).All(AddressOf Char.IsDigit) Then Return Ergebnis
        Ergebnis.LN = CShort(Ergebnis.LayerNummer)
        Ergebnis.LSN = CShort(Ergebnis.LayerSeitenNummer)
        Dim Gespeichert As Object = Reg.Lesen("Layerverwaltung", "L" & Ergebnis.LayerNummer)
        If Gespeichert IsNot Nothing Then
            Ergebnis.LayerInPmLayerSystem = Gespeichert.ToString.Split("|"c)(0).Trim = Ergebnis.LayerNamen
        End If
        Return Ergebnis
    End Function
End Module
