Public Class FuTests
    Private Const Key As String = "FuTest"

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
    Public Sub FensterAnpassen_SichertUndStelltWiederHer()
        ' Fensterposition aus L/T, nicht aus einer Vorgabeposition der Einstellungen.
        Dim AltPos = Reg.Lesen("Einstellungen", "FensterPos")
        If AltPos IsNot Nothing Then Reg.Schreiben("Einstellungen", "FensterPos", 0)
        Reg.Schreiben(Key, "Wmin", 300) : Reg.Schreiben(Key, "Hmin", 200)
        Reg.Schreiben(Key, "Wmax", 500) : Reg.Schreiben(Key, "Hmax", 400)
        Reg.Schreiben(Key, "TsErw", False) : Reg.Schreiben(Key, "TsFix", False)
        Try
            Dim F1 = NeuesFenster()
            Fu.FensterAnpassen(F1, Key, 4, "FT", "")
            Assert.True(F1.Visible)
            Assert.Equal(New Drawing.Size(300, 200), F1.Size)
            F1.Location = New Drawing.Point(120, 90) : Fu.FormMove(F1)
            F1.Size = New Drawing.Size(350, 250)
            Fu.resizeUndSplitterSichern(F1, Key)
            ' Erweitert: Wmax/Hmax, höchstens so groß wie der Bildschirm.
            Reg.Schreiben(Key, "TsErw", True)
            Fu.FensterAnpassen(F1, Key, 4, "FT", "E")
            Assert.Equal(New Drawing.Size(500, 400), F1.Size)
            Assert.Equal(New Drawing.Point(120, 90), F1.Location)
            F1.Size = New Drawing.Size(520, 420) : SC(F1).SplitterDistance = 77
            Fu.resizeUndSplitterSichern(F1, Key)
            F1.Close()

            Dim F2 = NeuesFenster()
            Fu.FensterAnpassen(F2, Key, 4, "FT", "")
            Assert.Equal(New Drawing.Point(120, 90), F2.Location)
            Assert.Equal(New Drawing.Size(520, 420), F2.Size)
            Assert.Equal(77, SC(F2).SplitterDistance)
            Reg.Schreiben(Key, "TsErw", False)
            Fu.FensterAnpassen(F2, Key, 4, "FT", "E")
            Assert.Equal(New Drawing.Size(350, 250), F2.Size)
            ' Fest (TsFix): das Fenster bleibt an seiner Position.
            Reg.Schreiben(Key, "TsFix", True) : Fu.FensterAnpassen(F2, Key, 4, "FT", "F")
            F2.Location = New Drawing.Point(300, 300) : Fu.FormMove(F2)
            Assert.Equal(New Drawing.Point(120, 90), F2.Location)
            Reg.Schreiben(Key, "Wmin", 50000) : Fu.FensterAnpassen(F2, Key, 4, "FT", "E")
            Assert.Equal(Screen.FromControl(F2).WorkingArea.Width, F2.Width)
            F2.Close()
        Finally
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(Definitionen.AppSubKey & Key, False)
            If AltPos IsNot Nothing Then Reg.Schreiben("Einstellungen", "FensterPos", AltPos)
        End Try
    End Sub

    Private Shared Function NeuesFenster() As Form
        Dim F As New Form With {.Name = "FuTestFenster"}
        F.Controls.Add(New SplitContainer With {.Name = "SC1", .Dock = DockStyle.Fill})
        Return F
    End Function

    Private Shared Function SC(F As Form) As SplitContainer
        Return CType(F.Controls("SC1"), SplitContainer)
    End Function
End Class
