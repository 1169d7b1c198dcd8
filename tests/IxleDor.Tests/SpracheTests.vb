Public Class SpracheTests
    Private ReadOnly Englisch As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Sprache", "Englisch.txt")

    <Fact>
    Public Sub KurzeOderFehlendeDateiLässtDieÜbrigenTexteStehen()
        Dim Alt = Sprache.Sp.Nr, Inhalt = File.ReadAllText(Englisch)
        Try
            Sprache.Sp.Nr = 0 : Sprache.Sp.AktuelleSpracheEinlesen()
            File.WriteAllText(Englisch, "Einstell(0)=Kurz" & vbCrLf & "kaputt" & vbCrLf & "Alle(999)=zu groß" & vbCrLf & "Fehlt(1)=x" & vbCrLf & "Fe(x)=y")
            Sprache.Sp.Nr = 1 : Sprache.Sp.AktuelleSpracheEinlesen()
            Assert.Equal("Kurz", Sprache.Sp.Einstell(0))
            Assert.Equal("Sprache", Sprache.Sp.Einstell(10))
            File.Delete(Englisch)
            Sprache.Sp.AktuelleSpracheEinlesen()
            Assert.Equal("Kurz", Sprache.Sp.Einstell(0))
        Finally
            File.WriteAllText(Englisch, Inhalt)
            Sprache.Sp.Nr = Alt : Sprache.Sp.AktuelleSpracheEinlesen()
        End Try
    End Sub
End Class
