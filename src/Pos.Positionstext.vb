Partial Public Class Pos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Liest die Zeilensteuerung der Positionsdaten (Zeile 0 bis 22) aus den Einstellungen
    ''' "PosEi", Eintrag "Li" &amp; Zeile = "Alias|Sichtbar|PosHinzu|Rechtsbündig".
    ''' Zeile 1 bis 22 gehören zu E_1 bis E_22 (auch die Spalten der Stückliste Stk).
    ''' </summary>
    Friend Shared Sub LiWahlLesen()
        ReDim PosDatenSteuerung.Zeile(22)
        For i = 0 To 22
            Dim W() As String = (CStr(Reg.Lesen("PosEi", "Li" & i)) & "|||").Split("|"c)
            With PosDatenSteuerung.Zeile(i)
                .NamenAlias = W(0)
                .Sichtbar = W(1) = "True"
                .PosHinzu = W(2) = "True"
                .Rechtsbündig = W(3) = "True"
            End With
        Next
    End Sub

    ''' <summary>
    ''' Text der Positionsnummer: die Felder der Zeilen, deren Merker in WahlPositionsText "1" ist
    ''' (Merker i gehört zu Zeile i), verbunden mit dem Trennzeichen. Leere Felder entfallen.
    ''' </summary>
    Friend Shared Function PositionsTextErstellen(Satz As Definitionen.PosNrSatz) As String
        Dim Merker() As String = (Satz.WahlPositionsText & "").Split("|"c)
        ' Noch ohne Wahl (neue Eingabe): die Zeilen, die beim Einfügen gewählt würden.
        If Satz.WahlPositionsText = "" Then Merker = PosDatenSteuerung.Zeile.Select(Function(Z) If(Z.PosHinzu, "1", "0")).ToArray
        Dim Teile As New List(Of String)
        With Satz
            Dim Felder() As Object = {Nothing, .Positionsnummer, .ZeichnungNr, .Bezeichnung1, .Bezeichnung2, .Stückzahl, .Länge, .Breite, .Höhe,
                .LängenEinheit, .Gewicht, .GewichtsEinheit, .PreisStück, .PreisStückEinheit, .PreisLGF, .PreisLGFEinheit, .Bemerkung}
            For i = 1 To Math.Min(Merker.Length, Felder.Length) - 1
                If Merker(i) = "1" AndAlso CStr(Felder(i)) <> "" Then Teile.Add(CStr(Felder(i)))
            Next
        End With
        Return String.Join(Satz.Trennzeichen, Teile)
    End Function

End Class
