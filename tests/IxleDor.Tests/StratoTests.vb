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
        Reg.Schreiben("Einstellungen", "UpdatePrüfen", False)
        Dim F = Forms.Einstellungen
        F.Show() : F.TAB.SelectedTab = F.tabUpdate : Warten()
        F.UpdatePrüfenEinmal.PerformClick()
        Assert.Equal("99.0.0.0", F.UpdateVV.Text)
        Assert.Contains("Neu: Stückliste", F.UpdateBeschreibung.Text)
        ' Mono gibt die Adresse (dritte Zeile) der Shell, die ein gleichnamiges Programm im PATH startet: hier eines, das Gestartet.txt anlegt.
        Dim Browser = Path.Combine(Ordner, "https:", "127.0.0.1", "neu"), Gestartet = Path.Combine(Ordner, "Gestartet.txt"), AlterPfad = Environment.GetEnvironmentVariable("PATH")
        Directory.CreateDirectory(Path.GetDirectoryName(Browser))
        File.WriteAllText(Browser, "#!/bin/sh" & vbLf & "touch """ & Gestartet & """" & vbLf)
        Process.Start("chmod", "+x """ & Browser & """").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", Ordner & Path.PathSeparator & AlterPfad)
        Assert.True(F.Update64Bit.Visible)
        Auslösen(F.Update64Bit, "LinkClicked", New LinkLabelLinkClickedEventArgs(F.Update64Bit.Links(0)))
        Environment.SetEnvironmentVariable("PATH", AlterPfad)
        WartenBis(Function() File.Exists(Gestartet))
        Assert.True(File.Exists(Gestartet))
        SftpServer("stop", Server)
        F.UpdatePrüfenEinmal.PerformClick()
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
