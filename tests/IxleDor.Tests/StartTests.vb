Public Class StartTests
    Implements IDisposable
    Private ReadOnly Forms As IxleDor.My.MyProject.MyForms = IxleDor.My.MyProject.Forms
    Private ReadOnly Ordner As String = IO.Path.Combine(IO.Path.GetTempPath, "StartTest_" & Guid.NewGuid.ToString("N")) & "\"
    Private ReadOnly Registry As New RegistrySicherung

    Public Sub Dispose() Implements IDisposable.Dispose
        Aufräumen()
        Registry.Dispose()
        If IO.Directory.Exists(Ordner) Then IO.Directory.Delete(Ordner, True)
    End Sub

    <Fact>
    Public Sub OhneStartCodeÜbersichtDerenKnopfDasWerkzeugÖffnetUndDasLetzteFensterBeendet()
        Dim Start = Forms.AppStart
        Dim Griff = Start.Handle
        ProgrammStarten(Ordner)
        Assert.True(Forms.Übersicht.Visible)
        Forms.Übersicht.UePos.PerformClick()
        Assert.True(Forms.Pos.Visible)

        Forms.Übersicht.Close()
        Application.DoEvents()
        Assert.False(Start.IsDisposed)
        Forms.Pos.Close()
        Application.DoEvents()
        Assert.True(Start.IsDisposed)
    End Sub

    <Fact>
    Public Sub StartCodeÖffnetSeinWerkzeugStattDerÜbersicht()
        ProgrammStarten(Ordner, "V_PO")
        Try
            Assert.True(Forms.Pos.Visible)
            Assert.False(Application.OpenForms.OfType(Of Übersicht).Any)
        Finally
            Forms.Pos.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FaKopiertDieProgrammdatenUndMeldetEinenFehlerBeimZweitenOrdner()
        IO.Directory.CreateDirectory(Ordner & "APP\ProgramData\Vorlagen")
        IO.File.WriteAllText(Ordner & "APP\ProgramData\Vorlagen\a.txt", "a")
        Reg.Schreiben("Pfad", "APP", Ordner & "APP\")
        Reg.Schreiben("Pfad", "ProDaten", Ordner & "Daten\")
        Reg.Schreiben("Pfad", "DocPf", Ordner & "Dokumente\")
        Reg.Schreiben("Einstellungen", "BeimStartPrüfen1", 0)
        Dim Meldungen = Antworten(DialogResult.OK, Sub() Forms.FA.ShowDialog())
        Assert.True(IO.File.Exists(Ordner & "Daten\Vorlagen\a.txt"))
        Assert.Contains("###2. ", Assert.Single(Meldungen))
        Assert.Equal(1, CInt(Reg.Lesen("Einstellungen", "BeimStartPrüfen1")))
    End Sub
End Class
