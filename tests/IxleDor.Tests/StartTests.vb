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
End Class
