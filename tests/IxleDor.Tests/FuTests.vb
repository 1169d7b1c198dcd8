Public Class FuTests
    <Fact>
    Public Sub StringInDouble_LiestPunktUndKomma()
        Assert.Equal(1.0, Fu.StringInDouble("1.00"))
        Assert.Equal(2.5, Fu.StringInDouble("2,5"))
        Assert.Equal(-0.75, Fu.StringInDouble(" -0,75 "))
        Assert.Equal(3.5, Fu.StringInDouble(3.5D))
        Assert.Equal(0.0, Fu.StringInDouble(""))
        Assert.Equal(0.0, Fu.StringInDouble(Nothing))
        Assert.Equal(0.0, Fu.StringInDouble("abc"))
    End Sub

    <Fact>
    Public Sub IstDateiGeöffnet_FehltFreiGesperrtImCad()
        Dim Datei = Path.Combine(Path.GetTempPath, "FuTest_" & Guid.NewGuid.ToString("N") & ".dwg")
        Assert.Equal(0S, Fu.IstDateiGeöffnet(Datei))
        File.WriteAllText(Datei, "")
        Dim Alt = Definitionen.BCadObj
        Try
            Assert.Equal(1S, Fu.IstDateiGeöffnet(Datei))
            Using New FileStream(Datei, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                Assert.Equal(2S, Fu.IstDateiGeöffnet(Datei))
            End Using
            Definitionen.BCadObj = If(Alt, New BricscadApp.AcadApplication)
            Dim Doc = Definitionen.BCadObj.Documents.Open(Datei)
            Assert.Equal(3S, Fu.IstDateiGeöffnet(Datei))
            Doc.Close(False)
        Finally
            Definitionen.BCadObj = Alt
            File.Delete(Datei)
        End Try
    End Sub

    <Fact>
    Public Sub FensterAnpassen_SichertUndStelltWiederHer_DwgDatenEditor()
        ' Fensterposition aus L/T, nicht aus einer Vorgabeposition der Einstellungen.
        Using New RegistrySicherung
            If Reg.Lesen("Einstellungen", "FensterPos") IsNot Nothing Then Reg.Schreiben("Einstellungen", "FensterPos", 0)
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(AppSubKey & "DE", False)
            Reg.Schreiben("DE", "InfoNicht", True) : Reg.Schreiben("DE", "TsErw", False)
            Reg.Schreiben("DE", "Wmin", 700) : Reg.Schreiben("DE", "Hmin", 500)
            Reg.Schreiben("DE", "Wmax", 900) : Reg.Schreiben("DE", "Hmax", 650)
            Dim F = Öffnen()
            Assert.Equal(New Drawing.Size(700, 500), F.Size)
            F.Location = New Drawing.Point(130, 70) : F.Size = New Drawing.Size(760, 520) : Warten()
            ' Erweitert (TsErw): Wmax/Hmax.
            F.mnuTsErw.PerformClick() : Warten()
            Assert.Equal(New Drawing.Size(900, 650), F.Size)
            F.SC1.SplitterDistance = 222 : Warten()
            Antworten(DialogResult.No, Sub() F.Close())

            F = Öffnen()
            Assert.True(F.mnuTsErw.Checked)
            Assert.Equal(New Drawing.Point(130, 70), F.Location)
            Assert.Equal(New Drawing.Size(900, 650), F.Size)
            Assert.Equal(222, F.SC1.SplitterDistance)
            F.mnuTsErw.PerformClick() : Warten()
            Assert.Equal(New Drawing.Size(760, 520), F.Size)
            ' Fest (TsFix): das Fenster bleibt an seiner Position.
            F.mnuTsFix.PerformClick()
            F.Location = New Drawing.Point(300, 300) : Warten()
            Assert.Equal(New Drawing.Point(130, 70), F.Location)
            Antworten(DialogResult.No, Sub() F.Close())
        End Using
    End Sub

    Private Shared Function Öffnen() As DwgDatenEditor
        Dim F = IxleDor.My.MyProject.Forms.DwgDatenEditor
        F.Show() : Warten()
        Return F
    End Function
End Class
