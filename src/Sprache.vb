Namespace Sprache
    ''' <summary>
    ''' Die Texte des Programms in der gewählten Sprache (Nr: 0 Deutsch, 1 Englisch).
    ''' Sie stehen im Programmordner in Sprache\Deutsch.txt und Sprache\Englisch.txt,
    ''' ein Text je Zeile als Feld(Index)=Text.
    ''' </summary>
    Public Module Sp
        Public Nr As Short

        Public AL3(1), Alle(67), BB3(0), BuS(81), CAD(23), DE(58), Eingabe(2), Einstell(88), Fe(9), Fre(12),
               La(43), Mass(4), ND(41), OB(17), PosER(0), RAL(299), Ref(5), Regist(92), Sprache(1), Sw(13),
               Zen(17), ZPv(58), PL3(0), PosSo(0), PosSt(31), PosEi(0), PosListe(22) As String

        Private ReadOnly Felder As New Dictionary(Of String, String())(StringComparer.OrdinalIgnoreCase) From {
            {"AL3", AL3}, {"Alle", Alle}, {"BB3", BB3}, {"BuS", BuS}, {"CAD", CAD}, {"DE", DE}, {"Eingabe", Eingabe},
            {"Einstell", Einstell}, {"Fe", Fe}, {"Fre", Fre}, {"La", La}, {"Mass", Mass}, {"ND", ND}, {"OB", OB},
            {"PosER", PosER}, {"RAL", RAL}, {"Ref", Ref}, {"Regist", Regist}, {"Sprache", Sprache}, {"Sw", Sw},
            {"Zen", Zen}, {"ZPv", ZPv}, {"PL3", PL3}, {"PosSo", PosSo}, {"PosSt", PosSt}, {"PosEi", PosEi},
            {"PosListe", PosListe}}

        ''' <summary>Beim ersten Zugriff: leere Texte, Sprache aus den Einstellungen lesen.</summary>
        Sub New()
            For Each Feld In Felder.Values
                For i = 0 To Feld.Length - 1 : Feld(i) = "" : Next
            Next
            Nr = CShort(Val(Reg.Lesen("Einstellungen", "SpracheNr")))
            AktuelleSpracheEinlesen()
        End Sub

        ''' <summary>
        ''' Liest die Texte der Sprache Nr ein. Fehlt die Datei oder ein Text darin,
        ''' bleibt der bisherige Text stehen.
        ''' </summary>
        Public Sub AktuelleSpracheEinlesen()
            Dim Datei = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Sprache", If(Nr = 1, "Englisch.txt", "Deutsch.txt"))
            If Not IO.File.Exists(Datei) Then Exit Sub
            For Each Zeile In IO.File.ReadAllLines(Datei, Text.Encoding.UTF8)
                Dim Auf = Zeile.IndexOf("("), Zu = Zeile.IndexOf(")="), Index As Integer
                If Auf < 1 Or Zu < Auf Then Continue For
                Dim Feld As String() = Nothing
                If Felder.TryGetValue(Zeile.Substring(0, Auf).Trim, Feld) AndAlso
                   Integer.TryParse(Zeile.Substring(Auf + 1, Zu - Auf - 1), Index) AndAlso
                   Index >= 0 AndAlso Index < Feld.Length Then Feld(Index) = Zeile.Substring(Zu + 2)
            Next
        End Sub
    End Module
End Namespace
