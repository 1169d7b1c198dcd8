Public Class EinstellungenTests
    Implements IDisposable
    Private ReadOnly Forms As IxleDor.My.MyProject.MyForms = IxleDor.My.MyProject.Forms
    Private Const E As String = "Einstellungen"
    Private ReadOnly Ordner As String = Path.Combine(Path.GetTempPath, "EinstellungenTest_" & Guid.NewGuid.ToString("N")) & Path.DirectorySeparatorChar

    ''' <summary>Sichert die Registry des Programms und stellt sie am Ende wieder her; räumt den Testordner weg.</summary>
    Private Class Sicherung
        Implements IDisposable
        Private ReadOnly Werte As New List(Of Tuple(Of String, String, Object))
        Private ReadOnly Ordner As String
        Public Sub New(Ordner As String)
            Me.Ordner = Ordner
            Directory.CreateDirectory(Ordner)
            Lesen(AppSubKey.TrimEnd("\"c))
        End Sub
        Private Sub Lesen(Pfad As String)
            Using K = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(Pfad)
                If K Is Nothing Then Exit Sub
                For Each N In K.GetValueNames : Werte.Add(Tuple.Create(Pfad, N, K.GetValue(N))) : Next
                For Each U In K.GetSubKeyNames : Lesen(Pfad & "\" & U) : Next
            End Using
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            For Each F In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is Einstellungen OrElse TypeOf x Is Übersicht OrElse TypeOf x Is CADmenuHinweis).ToList
                F.Close()
            Next
            Application.DoEvents()
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(AppSubKey.TrimEnd("\"c), False)
            For Each W In Werte
                Using K = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(W.Item1)
                    K.SetValue(W.Item2, W.Item3)
                End Using
            Next
            Directory.Delete(Ordner, True)
        End Sub
    End Class

    Private Function Öffnen() As Einstellungen
        Reg.Schreiben(E, "UpdatePrüfen", False)
        Dim F = Forms.Einstellungen
        F.Show()
        Application.DoEvents()
        Assert.True(F.aktuall)
        Return F
    End Function

    Private Function Wiederöffnen(F As Einstellungen) As Einstellungen
        F.Close()
        Application.DoEvents()
        Return Öffnen()
    End Function

    Private ReadOnly Antworter As New Timer With {.Interval = 100}

    ''' <summary>Beantwortet die nächste Meldung (MsgBox) mit Antwort, sobald sie offen ist.</summary>
    Private Sub MeldungBeantworten(Antwort As DialogResult)
        AddHandler Antworter.Tick, Sub()
                                       For Each M In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.GetType.Name.Contains("MessageBox")).ToList
                                           Antworter.Stop() : M.DialogResult = Antwort
                                       Next
                                   End Sub
        Antworter.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Antworter.Dispose()
    End Sub

    ''' <summary>BricsCAD läuft (wird gestartet) und hat eine Zeichnung offen.</summary>
    Private Sub BricsCadMitZeichnung()
        Assert.True(CAD.Start(True, False))
        If CAD.ObjektSuchen() = 1 Then
            File.WriteAllText(Ordner & "Zeichnung.dwg", "")
            CAD.DocOpen(Ordner & "Zeichnung.dwg")
        End If
    End Sub

    ''' <summary>Die mitgelieferten Programmdaten als Programmdaten des Benutzers.</summary>
    Private Function Mitgeliefert() As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ProgrammDaten", "ProgramData") & Path.DirectorySeparatorChar
    End Function

    <Fact>
    Public Sub Sprache_WechseltInBeideRichtungen()
        Using New Sicherung(Ordner)
            Reg.Schreiben(E, "SpracheNr", 0) : Sprache.Sp.Nr = 0 : Sprache.Sp.AktuelleSpracheEinlesen()
            Dim F = Öffnen()
            Dim Deutsch = F.tabSprache.Text
            F.Sprache_E.Checked = True
            Assert.Equal(1, CInt(Reg.Lesen(E, "SpracheNr")))
            Assert.Equal(Sprache.Sp.Einstell(10), F.tabSprache.Text)
            Assert.NotEqual(Deutsch, F.tabSprache.Text)
            F.Sprache_D.Checked = True
            Assert.Equal(0S, Sprache.Sp.Nr)
            Assert.Equal(Deutsch, F.tabSprache.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Tooltips_AusSchaltetSieMitControlBoxAuchInDerÜbersichtAus()
        Using New Sicherung(Ordner)
            Reg.Schreiben(E, "mTT", True)
            Dim F = Öffnen()
            Assert.True(F.ControlBox)
            F.Sprache_TT.Checked = False
            Assert.False(CBool(Reg.Lesen(E, "mTT")))
            Assert.False(Forms.Übersicht.ControlBox)
            F = Wiederöffnen(F)
            Assert.False(F.ControlBox)
            Assert.False(F.TT.Active)
        End Using
    End Sub

    <Fact>
    Public Sub CadEinrichten_HinterlässtStileVariablenUndDateien()
        Using New Sicherung(Ordner)
            Reg.Schreiben("Pfad", "ProgrammDaten", Mitgeliefert)
            For Zeile = 0 To 5 : Reg.Schreiben(E, "CAD_EinListe_" & Zeile, True) : Next
            Reg.Schreiben(E, "FileFont", "arial.ttf") : Reg.Schreiben(E, "FontHeight", "5")
            BricsCadMitZeichnung()
            Dim Vorher = {BCadObj.Preferences.Files.TemplateDwgPath, BCadObj.Preferences.Files.PrinterStyleSheetPath, BCadObj.Preferences.Files.SupportPath}
            With BCadObj.Preferences.Files
                .TemplateDwgPath = Ordner & "Vorlagen" : .PrinterStyleSheetPath = Ordner & "Plot" : .SupportPath = Ordner & "Support;" & Ordner
            End With
            Dim F = Öffnen()
            F.TAB.SelectedIndex = 2
            F.CAD_EinstellungenStart.PerformClick()
            With BCadObj.Preferences.Files
                .TemplateDwgPath = Vorher(0) : .PrinterStyleSheetPath = Vorher(1) : .SupportPath = Vorher(2)
            End With
            With BCadObj.ActiveDocument
                Assert.Equal(StilNamen, .ActiveDimStyle.Name)
                Assert.Equal(3.5, CDbl(.GetVariable("DIMTXT")))
                Assert.Equal(StilNamen, .ActiveTextStyle.Name)
                Assert.Equal("arial.ttf", .ActiveTextStyle.fontFile)
                Assert.Equal(5.0, .ActiveTextStyle.Height)
                Assert.Equal(1, CInt(.GetVariable("MEASUREMENT")))
            End With
            Assert.True(File.Exists(Ordner & "Vorlagen" & Path.DirectorySeparatorChar & "Zeichnung.dwt"))
            Assert.True(File.Exists(Ordner & "Plot" & Path.DirectorySeparatorChar & "Schwarzweiss.ctb"))
            Assert.True(File.Exists(Ordner & "Support" & Path.DirectorySeparatorChar & "SCHNITT.pat"))
            Assert.True(CBool(Reg.Lesen("CAD", "MenuHinweis")))
        End Using
    End Sub

    <Fact>
    Public Sub CadMenü_WirdInDerSpracheGeschriebenUndGeladen()
        Using New Sicherung(Ordner)
            Reg.Schreiben("Pfad", "ProgrammDaten", Ordner)
            Reg.Schreiben("CAD", "MenuHinweis", False)
            BricsCadMitZeichnung()
            Dim F = Öffnen()
            F.TAB.SelectedIndex = 2
            F.CAD_EinstellungenMenüEinlesen.PerformClick()
            Dim Menü = File.ReadAllText(Ordner & "IxleDor.mnu", Text.Encoding.Default)
            For Each Code In {"UE", "V_OE", "V_PO", "V_ST", "P_BS", "3_BB", "V_DE", "O_EI"}
                Assert.Contains("""" & Code & """)", Menü)
            Next
            Assert.Contains("[" & Sprache.Sp.BB3(0).Trim.TrimEnd("-"c).Trim & "]", Menü)
            Assert.Equal(Ordner & "IxleDor.mnu", BCadObj.MenuGroups.Item("IxleDor").MenuFileName)
            Assert.True(CBool(Reg.Lesen("CAD", "MenuHinweis")))
        End Using
    End Sub

    <Fact>
    Public Sub CadMenüHinweis_JaErsetztDasMenü()
        Using New Sicherung(Ordner)
            Reg.Schreiben("Pfad", "ProgrammDaten", Ordner)
            BricsCadMitZeichnung()
            CAD.MenüErstellen()
            Reg.Schreiben("CAD", "MenuHinweis", False)
            Forms.CADmenuHinweis.Show()
            Application.DoEvents()
            MeldungBeantworten(DialogResult.OK)
            Forms.CADmenuHinweis.Ja.PerformClick()
            Dim Gruppen = Enumerable.Range(0, BCadObj.MenuGroups.Count).Select(Function(i) BCadObj.MenuGroups.Item(i).Name)
            Assert.Equal(1, Gruppen.Count(Function(N) N = "IxleDor"))
            Assert.True(CBool(Reg.Lesen("CAD", "MenuHinweis")))
        End Using
    End Sub

    <Fact>
    Public Sub CadRegister_WerteBleibenNachDemWiederöffnen()
        Using New Sicherung(Ordner)
            Dim F = Öffnen()
            F.CAD_FontfileListe.Items.Add("test.ttf")
            F.CAD_FontfileListe.SelectedItem = "test.ttf"
            F.CAD_TS_H.Value = 2.5D
            F.CAD_LSN_ME_L.SelectedItem = "07"
            F.CAD_BemEinst.Checked = True
            F.BeimStartPrüfen.Checked = True
            F.CAD_EinstellungenMenüWerkzeug.Checked = True
            F = Wiederöffnen(F)
            Assert.Equal("test.ttf", Reg.Lesen(E, "FileFont"))
            Assert.Equal(2.5D, F.CAD_TS_H.Value)
            Assert.Equal("07", F.CAD_LSN_ME_L.Text)
            Assert.True(F.CAD_BemEinst.Checked)
            Assert.Equal(CheckState.Checked, F.BeimStartPrüfen.CheckState)
            Assert.True(F.CAD_EinstellungenMenüWerkzeug.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub CadFehlerProtokoll_GehtInDenOrdnerAufDemDesktop()
        Using New Sicherung(Ordner)
            Reg.Schreiben("Pfad", "Desktop", Ordner)
            BricsCadMitZeichnung()
            Dim F = Öffnen()
            F.TAB.SelectedIndex = 2
            MeldungBeantworten(DialogResult.OK)
            F.CAD_Error_setzen.PerformClick()
            Assert.True(Directory.Exists(Ordner & "BricCAD Error"))
            Assert.Equal(Ordner & "BricCAD Error\", CAD.ParameterGet("LOGFILEPATH"))
            Assert.Equal(1, CInt(CAD.ParameterGet("LOGFILEMODE")))
        End Using
    End Sub

    <Fact>
    Public Sub Variablen_BleibenNachDemWiederöffnen()
        Using New Sicherung(Ordner)
            Dim F = Öffnen()
            F.VaMlÜs.Value = 3 : F.VaAbBemBem.Value = 8 : F.VaAbVollBem.Value = 12
            F = Wiederöffnen(F)
            Assert.Equal("3", F.VaMlÜs.Text)
            Assert.Equal("8", F.VaAbBemBem.Text)
            Assert.Equal("12", F.VaAbVollBem.Text)
        End Using
    End Sub

    <Fact>
    Public Sub VaDwgInfo_ListetBricsCadUndDieZeichnung()
        Using New Sicherung(Ordner)
            BricsCadMitZeichnung()
            Dim F = Öffnen()
            F.TAB.SelectedIndex = 3
            F.VaDwgInfo.PerformClick()
            Assert.True(F.VaDwgInfoListe.Visible)
            Dim Wert = Function(Zeile As String) CStr(F.VaDwgInfoListe.Rows.Cast(Of DataGridViewRow).First(Function(R) CStr(R.Cells("SP1").Value) = Zeile).Cells("SP2").Value)
            Assert.Equal(BCadObj.Caption, Wert(Sprache.Sp.Einstell(62)))
            Assert.Contains(BCadObj.ActiveDocument.Name, Wert(Sprache.Sp.Einstell(62)))
            Assert.Equal(BCadObj.ActiveDocument.ActiveLayer.Name, Wert(Sprache.Sp.Einstell(68)))
        End Using
    End Sub

    <Fact>
    Public Sub Fenster_WerteBleibenUndDasDunkleSchemaFärbt()
        Using New Sicherung(Ordner)
            Dim F = Öffnen()
            F.FensterP_3.Checked = True
            F.FensterIO.Checked = True
            F.FensterMagnet.Checked = True
            F.FensterRand.Value = 15
            F.FensterÜberblendung.Value = 4
            Assert.True(F.TopMost)
            Expert = True
            Try
                F.FensterDunkel.Checked = True
                Assert.Equal(CoTe.HD(0).BC1, F.tabFen.BackColor)
                F = Wiederöffnen(F)
                Assert.True(F.FensterP_3.Checked)
                Assert.True(F.FensterIO.Checked)
                Assert.True(F.FensterMagnet.Checked)
                Assert.Equal(15D, F.FensterRand.Value)
                Assert.Equal(4, F.FensterÜberblendung.Value)
                Assert.True(F.FensterDunkel.Checked)
                Assert.NotEqual(CoTe.HD(1).BC1, CoTe.HD(0).BC1)
            Finally
                Expert = False
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Shape_HintergrundGehtInDieEinstellungenVonShape()
        Const ShapeKey As String = "Software\Bricsys\BricsCAD Shape"
        Using New Sicherung(Ordner)
            Dim Neu = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(ShapeKey) Is Nothing
            Microsoft.Win32.Registry.CurrentUser.CreateSubKey(ShapeKey & "\V21x64\Config").Dispose()
            Try
                Dim F = Öffnen()
                F.TAB.SelectedIndex = 6
                F.ShapeBKG_2.Checked = True
                F.ShapeStart.PerformClick()
                Assert.Equal(2, CInt(Reg.Lesen("Shape", "BKG")))
                Assert.Equal("RGB:0,0,0", Microsoft.Win32.Registry.GetValue(BCADshapeKeyStart_64 & "Config", "BKGCOLOR", Nothing))
            Finally
                If Neu Then Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(ShapeKey, False)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Info_ZeigtVersionUndWerkzeuge()
        Using New Sicherung(Ordner)
            Dim F = Öffnen()
            Assert.Contains(Application.ProductVersion, F.InfoBeschreibung.Text)
            Assert.Contains("O_EI", F.InfoBeschreibung.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Registrierung_ZurücksetzenLöschtDieEinstellungenUndSchließt()
        Using New Sicherung(Ordner)
            Dim F = Öffnen()
            F.TAB.SelectedIndex = 3
            MeldungBeantworten(DialogResult.Yes)
            F.VaRegZurück.PerformClick()
            Assert.Null(Microsoft.Win32.Registry.CurrentUser.OpenSubKey(AppSubKey & E))
            Assert.True(F.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub Erweitern_MerktDenSchalter()
        Using New Sicherung(Ordner)
            Dim F = Öffnen()
            F.mnuTsErw.PerformClick()
            Assert.True(CBool(Reg.Lesen(E, "TsErw")))
        End Using
    End Sub
End Class
