''' <summary>Strato und OnlineBibliothek gegen einen OpenSSH-Server auf 127.0.0.1 (SftpServer.sh).</summary>
Public Class StratoTests
    Implements IDisposable
    Private ReadOnly Forms As IxleDor.My.MyProject.MyForms = IxleDor.My.MyProject.Forms
    Private ReadOnly Ordner As String = Path.Combine(Path.GetTempPath, "StratoTest_" & Guid.NewGuid.ToString("N"))
    Private ReadOnly Server As String = Path.Combine(Ordner, "Server")
    Private ReadOnly Lokal As String = Path.Combine(Ordner, "Lokal") & "\"
    Private ReadOnly Registry As New RegistrySicherung

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(Server, "home", "Download"))
        Directory.CreateDirectory(Path.Combine(Server, "home", "Bibliothek", "BS", "Normteile"))
        File.WriteAllText(Path.Combine(Server, "home", "Download", "PmMechanical.Info"),
                          "99.0.0.0" & vbCrLf & "" & vbCrLf & "https://127.0.0.1/neu" & vbCrLf & String.Join(vbCrLf, Enumerable.Repeat("", 6)) & vbCrLf & "Neu: Stückliste")
        File.WriteAllText(Path.Combine(Server, "home", "Bibliothek", "BS", "Normteile", "ObvazaPbl_Norm_00001.INFO"), "Schraube")
        Directory.CreateDirectory(Lokal)
        Reg.Schreiben("Pfad", "Temp", Lokal) : Reg.Schreiben("Pfad", "Block", Lokal)
        SftpServer("start", Server)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Strato.Schliesen()
        SftpServer("stop", Server)
        Aufräumen()
        Registry.Dispose()
        Directory.Delete(Ordner, True)
    End Sub

    <Fact>
    Public Sub UpdatePrüfungZeigtVersionUndHinweiseUndMeldetDenAusfall()
        Dim F = Forms.Einstellungen
        Dim Prüfen = Sub() F.GetType.GetMethod("UpdateDatenSucheUndEinstellen", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F, {True})
        Prüfen()
        Assert.Equal("99.0.0.0", F.UpdateVV.Text)
        Assert.Contains("Neu: Stückliste", F.UpdateBeschreibung.Text)
        SftpServer("stop", Server)
        Prüfen()
        Assert.Contains("Das Update kann nicht geprüft werden", F.UpdateBeschreibung.Text)
    End Sub

    <Fact>
    Public Sub OnlineBibliothekLädtEinenOrdnerInDieBibliothekVonBuS()
        Reg.Schreiben("OB", "Programm", "BS")
        Dim F = Forms.OnlineBibliothek
        F.Show() : Application.DoEvents()
        Assert.Equal({"Normteile"}, F.Liste.Items.Cast(Of String).ToArray)
        F.Liste.SetItemChecked(0, True)
        F.Laden.PerformClick()
        Assert.Equal("Schraube", File.ReadAllText(Lokal & "Normteile\ObvazaPbl_Norm_00001.INFO"))
        Assert.Contains(Forms.BuS.SVL.Rows.Cast(Of DataGridViewRow), Function(Zeile) Zeile.Cells("SVL_Pfad").Value = Lokal & "Normteile\")
        F.Close()
        SftpServer("stop", Server)
        F = Forms.OnlineBibliothek
        F.Show() : Application.DoEvents()
        Assert.Equal(Sprache.Sp.OB(3), F.Status.Text)
    End Sub
End Class
