Public Class StartTests
    Implements IDisposable
    Private ReadOnly Forms As IxleDor.My.MyProject.MyForms = IxleDor.My.MyProject.Forms
    Private ReadOnly Ordner As String = IO.Path.Combine(IO.Path.GetTempPath, "IxleDorStartTests") & "\"

    ''' <summary>Start wie das Programm, ohne FA und CAD-Menü-Hinweis; die Ordner in einem Testordner.</summary>
    Private Sub Starten(ParamArray Argumente As String())
        For Each Eintrag In {"App", "APP"} : Reg.Schreiben("Pfad", Eintrag, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ProgrammDaten") & "\") : Next
        For Each Eintrag In {"ProgrammDaten", "ProDaten", "DocPf", "Block", "DWG", "DWG3D", "Temp"} : Reg.Schreiben("Pfad", Eintrag, Ordner) : Next
        Reg.Schreiben("Einstellungen", "BeimStartPrüfen1", 0)
        Reg.Schreiben("CAD", "MenuHinweis", True)
        Forms.AppStart.Starten(Argumente)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Reg.RegLösAll()
        If IO.Directory.Exists(Ordner) Then IO.Directory.Delete(Ordner, True)
    End Sub

    <Fact>
    Public Sub OhneStartCodeÜbersichtDerenKnopfDasWerkzeugÖffnetUndDasLetzteFensterBeendet()
        Dim Start = Forms.AppStart
        Dim Griff = Start.Handle
        Starten()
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
        Starten("V_PO")
        Try
            Assert.True(Forms.Pos.Visible)
            Assert.False(Application.OpenForms.OfType(Of Übersicht).Any)
        Finally
            Forms.Pos.Close()
        End Try
    End Sub
End Class
