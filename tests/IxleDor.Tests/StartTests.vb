Public Class StartTests
    Private ReadOnly Forms As IxleDor.My.MyProject.MyForms = IxleDor.My.MyProject.Forms

    ''' <summary>Start ohne FA und ohne CAD-Menü-Hinweis; danach werden die Werte wieder entfernt.</summary>
    Private Sub Starten(ParamArray Argumente As String())
        Reg.Schreiben("Einstellungen", "BeimStartPrüfen1", 0)
        Reg.Schreiben("CAD", "MenuHinweis", True)
        Try
            Forms.AppStart.Starten(Argumente)
        Finally
            Using Key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(AppSubKey & "Einstellungen", True)
                Key.DeleteValue("BeimStartPrüfen1")
            End Using
            Using Key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(AppSubKey & "CAD", True)
                Key.DeleteValue("MenuHinweis")
            End Using
        End Try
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
