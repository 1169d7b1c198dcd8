''' <summary>
''' Exercises the settings window through its controls. Öffnen writes UpdatePrüfen False, shows the
''' default instance and requires aktuall. Wiederöffnen closes it and opens a fresh one, so values
''' must survive through the registry. Tests then check the registry, the active BricsCAD drawing or
''' files in the per-test folder Ordner, and CAD tests open a drawing there first. A
''' RegistrySicherung made with the instance is restored in Dispose after windows and drawings are
''' closed, keeping registry changes from reaching other tests.
''' </summary>
Public Class EinstellungenTests
    Implements IDisposable
    ''' <summary>
    ''' My.Forms returns a new instance once the former one was closed, which Wiederöffnen relies
    ''' on.
    ''' </summary>
    Private ReadOnly Forms As IxleDor.My.MyProject.MyForms = IxleDor.My.MyProject.Forms
    Private Const E As String = "Einstellungen"
    ''' <summary>
    ''' The trailing separator lets file names be appended directly.
    ''' </summary>
    Private ReadOnly Ordner As String = Path.Combine(Path.GetTempPath, "EinstellungenTest_" & Guid.NewGuid.ToString("N")) & Path.DirectorySeparatorChar

    ''' <summary>
    ''' Created with the instance, before any test writes, and restored in Dispose.
    ''' </summary>
    Private ReadOnly Registry As New RegistrySicherung

    Public Sub New()
        Directory.CreateDirectory(Ordner)
    End Sub

    ''' <summary>Schließt die Fenster, stellt die Registry des Programms wieder her und räumt den Testordner weg.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Aufräumen()
        ZeichnungenSchließen(Ordner)
        Registry.Dispose()
        Directory.Delete(Ordner, True)
    End Sub

    Private Function Öffnen() As Einstellungen
        ' Written before Show, so loading reads it.
        Reg.Schreiben(E, "UpdatePrüfen", False)
        Dim F = Forms.Einstellungen
        F.Show()
        ' DoEvents lets the load handlers finish; aktuall must be True afterwards.
        Application.DoEvents()
        Assert.True(F.aktuall)
        Return F
    End Function

    Private Function Wiederöffnen(F As Einstellungen) As Einstellungen
        ' Close disposes the form, so the next Öffnen gets a new instance that loads its values
        ' from the registry again.
        F.Close()
        Application.DoEvents()
        Return Öffnen()
    End Function

    ''' <summary>Die mitgelieferten Programmdaten als Programmdaten des Benutzers.</summary>
    Private Function Mitgeliefert() As String
        ' This is the shipped data folder next to the test binaries.
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ProgrammDaten", "ProgramData") & Path.DirectorySeparatorChar
    End Function

    <Fact>
    Public Sub Sprache_WechseltInBeideRichtungen()
        ' Registry, language number and loaded texts are all set to German, so the test starts the
        ' same whatever ran before.
        Reg.Schreiben(E, "SpracheNr", 0) : Sprache.Sp.Nr = 0 : Sprache.Sp.AktuelleSpracheEinlesen()
        Dim F = Öffnen()
        Dim Deutsch = F.tabSprache.Text
        ' Choosing English stores SpracheNr 1 and relabels the tabs at once.
        F.Sprache_E.Checked = True
        Assert.Equal(1, CInt(Reg.Lesen(E, "SpracheNr")))
        Assert.Equal(Sprache.Sp.Einstell(10), F.tabSprache.Text)
        Assert.NotEqual(Deutsch, F.tabSprache.Text)
        ' Switching back to German resets Sp.Nr and restores the original text.
        F.Sprache_D.Checked = True
        Assert.Equal(0S, Sprache.Sp.Nr)
        Assert.Equal(Deutsch, F.tabSprache.Text)
    End Sub

    <Fact>
    Public Sub Tooltips_AusSchaltetSieMitControlBoxAuchInDerÜbersichtAus()
        Reg.Schreiben(E, "mTT", True)
        Dim F = Öffnen()
        Assert.True(F.ControlBox)
        ' Unchecking stores mTT False and also removes the ControlBox on the open Übersicht form.
        F.Sprache_TT.Checked = False
        Assert.False(CBool(Reg.Lesen(E, "mTT")))
        Assert.False(Forms.Übersicht.ControlBox)
        F = Wiederöffnen(F)
        Assert.False(F.ControlBox)
        ' After reopening, the setting comes from the registry: no ControlBox, and tooltips
        ' inactive.
        Assert.False(F.TT.Active)
    End Sub

    <Fact>
    Public Sub CadEinrichten_HinterlässtStileVariablenUndDateien()
        ' Program data comes from the shipped folder. All six CAD setup list entries are on, and a
        ' font with height 5 is set.
        Reg.Schreiben("Pfad", "ProgrammDaten", Mitgeliefert)
        For Zeile = 0 To 5 : Reg.Schreiben(E, "CAD_EinListe_" & Zeile, True) : Next
        Reg.Schreiben(E, "FileFont", "arial.ttf") : Reg.Schreiben(E, "FontHeight", "5")
        ZeichnungÖffnen(Ordner & "Zeichnung.dwg")
        ' BricsCAD's template, plot style and support paths are saved and pointed into the test
        ' folder, so the setup copies its files there.
        Dim Vorher = {BCadObj.Preferences.Files.TemplateDwgPath, BCadObj.Preferences.Files.PrinterStyleSheetPath, BCadObj.Preferences.Files.SupportPath}
        With BCadObj.Preferences.Files
            .TemplateDwgPath = Ordner & "Vorlagen" : .PrinterStyleSheetPath = Ordner & "Plot" : .SupportPath = Ordner & "Support;" & Ordner
        End With
        Dim F = Öffnen()
        F.TAB.SelectedIndex = 2
        F.CAD_EinstellungenStart.PerformClick()
        With BCadObj.Preferences.Files
            ' The paths are restored right after the click, before any assertion can fail and
            ' leave them changed.
            .TemplateDwgPath = Vorher(0) : .PrinterStyleSheetPath = Vorher(1) : .SupportPath = Vorher(2)
        End With
        With BCadObj.ActiveDocument
            ' StilNamen is the name expected for both the dimension style and the text style.
            Assert.Equal(StilNamen, .ActiveDimStyle.Name)
            Assert.Equal(3.5, CDbl(.GetVariable("DIMTXT")))
            Assert.Equal(StilNamen, .ActiveTextStyle.Name)
            Assert.Equal("arial.ttf", .ActiveTextStyle.fontFile)
            Assert.Equal(5.0, .ActiveTextStyle.Height)
            Assert.Equal(1, CInt(.GetVariable("MEASUREMENT")))
        End With
        ' Template, plot style and hatch pattern land in the first folder of each path; the
        ' support path lists two folders.
        Assert.True(File.Exists(Ordner & "Vorlagen" & Path.DirectorySeparatorChar & "Zeichnung.dwt"))
        Assert.True(File.Exists(Ordner & "Plot" & Path.DirectorySeparatorChar & "Schwarzweiss.ctb"))
        Assert.True(File.Exists(Ordner & "Support" & Path.DirectorySeparatorChar & "SCHNITT.pat"))
        ' The setup sets MenuHinweis to True.
        Assert.True(CBool(Reg.Lesen("CAD", "MenuHinweis")))
    End Sub

    <Fact>
    Public Sub CadMenü_WirdInDerSpracheGeschriebenUndGeladen()
        ' Program data points to the empty test folder, so the menu file is written there.
        Reg.Schreiben("Pfad", "ProgrammDaten", Ordner)
        Reg.Schreiben("CAD", "MenuHinweis", False)
        ZeichnungÖffnen(Ordner & "Zeichnung.dwg")
        Dim F = Öffnen()
        F.TAB.SelectedIndex = 2
        F.CAD_EinstellungenMenüEinlesen.PerformClick()
        Dim Menü = File.ReadAllText(Ordner & "IxleDor.mnu", Text.Encoding.Default)
        ' Each tool's start code must appear quoted, followed by a closing parenthesis, in the
        ' written menu.
        For Each Code In {"UE", "V_OE", "V_PO", "V_ST", "P_BS", "3_BB", "V_DE", "O_EI"}
            Assert.Contains("""" & Code & """)", Menü)
        Next
        ' The section header is BB3(0) with spaces and trailing dashes trimmed.
        Assert.Contains("[" & Sprache.Sp.BB3(0).Trim.TrimEnd("-"c).Trim & "]", Menü)
        ' The menu group IxleDor is loaded from the file just written.
        Assert.Equal(Ordner & "IxleDor.mnu", BCadObj.MenuGroups.Item("IxleDor").MenuFileName)
        Assert.True(CBool(Reg.Lesen("CAD", "MenuHinweis")))
    End Sub

    <Fact>
    Public Sub CadMenüHinweis_JaErsetztDasMenü()
        Reg.Schreiben("Pfad", "ProgrammDaten", Ordner)
        ZeichnungÖffnen(Ordner & "Zeichnung.dwg")
        ' A menu is loaded first, so the Ja button has one to replace.
        CAD.MenüErstellen()
        Reg.Schreiben("CAD", "MenuHinweis", False)
        Forms.CADmenuHinweis.Show()
        Application.DoEvents()
        Antworten(DialogResult.OK, Sub() Forms.CADmenuHinweis.Ja.PerformClick())
        Dim Gruppen = Enumerable.Range(0, BCadObj.MenuGroups.Count).Select(Function(i) BCadObj.MenuGroups.Item(i).Name)
        ' Replacing must not leave the group loaded twice.
        Assert.Equal(1, Gruppen.Count(Function(N) N = "IxleDor"))
        Assert.True(CBool(Reg.Lesen("CAD", "MenuHinweis")))
    End Sub

    <Fact>
    Public Sub CadRegister_WerteBleibenNachDemWiederöffnen()
        Dim F = Öffnen()
        ' test.ttf is added because the list may not contain it.
        F.CAD_FontfileListe.Items.Add("test.ttf")
        F.CAD_FontfileListe.SelectedItem = "test.ttf"
        F.CAD_TS_H.Value = 2.5D
        F.CAD_LSN_ME_L.SelectedItem = "07"
        F.CAD_BemEinst.Checked = True
        F.BeimStartPrüfen.Checked = True
        F.CAD_EinstellungenMenüWerkzeug.Checked = True
        F = Wiederöffnen(F)
        ' The font is checked in the registry; the other values are checked on the reopened form.
        Assert.Equal("test.ttf", Reg.Lesen(E, "FileFont"))
        Assert.Equal(2.5D, F.CAD_TS_H.Value)
        Assert.Equal("07", F.CAD_LSN_ME_L.Text)
        Assert.True(F.CAD_BemEinst.Checked)
        ' CheckState is checked because the box can have three states.
        Assert.Equal(CheckState.Checked, F.BeimStartPrüfen.CheckState)
        Assert.True(F.CAD_EinstellungenMenüWerkzeug.Checked)
    End Sub

    <Fact>
    Public Sub CadFehlerProtokoll_GehtInDenOrdnerAufDemDesktop()
        ' The desktop path in the registry points to the test folder.
        Reg.Schreiben("Pfad", "Desktop", Ordner)
        ZeichnungÖffnen(Ordner & "Zeichnung.dwg")
        Dim F = Öffnen()
        F.TAB.SelectedIndex = 2
        Antworten(DialogResult.OK, Sub() F.CAD_Error_setzen.PerformClick())
        Assert.True(Directory.Exists(Ordner & "BricCAD Error"))
        ' The log path ends with a backslash, and LOGFILEMODE 1 turns logging on.
        Assert.Equal(Ordner & "BricCAD Error\", CAD.ParameterGet("LOGFILEPATH"))
        Assert.Equal(1, CInt(CAD.ParameterGet("LOGFILEMODE")))
    End Sub

    <Fact>
    Public Sub Variablen_BleibenNachDemWiederöffnen()
        Dim F = Öffnen()
        ' The values are compared as text after reopening.
        F.VaMlÜs.Value = 3 : F.VaAbBemBem.Value = 8 : F.VaAbVollBem.Value = 12
        F = Wiederöffnen(F)
        Assert.Equal("3", F.VaMlÜs.Text)
        Assert.Equal("8", F.VaAbBemBem.Text)
        Assert.Equal("12", F.VaAbVollBem.Text)
    End Sub

    <Fact>
    Public Sub VaDwgInfo_ListetBricsCadUndDieZeichnung()
        ZeichnungÖffnen(Ordner & "Zeichnung.dwg")
        Dim F = Öffnen()
        F.TAB.SelectedIndex = 3
        F.VaDwgInfo.PerformClick()
        Assert.True(F.VaDwgInfoListe.Visible)
        ' Looks up column SP2 by the label in SP1; First fails if the label is missing.
        Dim Wert = Function(Zeile As String) CStr(F.VaDwgInfoListe.Rows.Cast(Of DataGridViewRow).First(Function(R) CStr(R.Cells("SP1").Value) = Zeile).Cells("SP2").Value)
        ' Row Einstell(62) holds BricsCAD's caption, which contains the drawing name.
        Assert.Equal(BCadObj.Caption, Wert(Sprache.Sp.Einstell(62)))
        Assert.Contains(BCadObj.ActiveDocument.Name, Wert(Sprache.Sp.Einstell(62)))
        Assert.Equal(BCadObj.ActiveDocument.ActiveLayer.Name, Wert(Sprache.Sp.Einstell(68)))
    End Sub

    <Fact>
    Public Sub Fenster_WerteBleiben()
        Dim F = Öffnen()
        F.FensterP_3.Checked = True
        F.FensterIO.Checked = True
        F.FensterMagnet.Checked = True
        F.FensterRand.Value = 15
        F.FensterÜberblendung.Value = 4
        ' TopMost takes effect without reopening the window.
        Assert.True(F.TopMost)
        F = Wiederöffnen(F)
        Assert.True(F.FensterP_3.Checked)
        Assert.True(F.FensterIO.Checked)
        Assert.True(F.FensterMagnet.Checked)
        Assert.Equal(15D, F.FensterRand.Value)
        Assert.Equal(4, F.FensterÜberblendung.Value)
    End Sub

    <Fact>
    Public Sub Shape_HintergrundGehtInDieEinstellungenVonShape()
        Const ShapeKey As String = "Software\Bricsys\BricsCAD Shape"
        ' Remembers whether the Shape key existed, so only a key created by this test is deleted
        ' afterwards.
        Dim Neu = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(ShapeKey) Is Nothing
        ' The Config subkey is created in advance and its handle is disposed at once.
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey(ShapeKey & "\V21x64\Config").Dispose()
        Try
            Dim F = Öffnen()
            F.TAB.SelectedIndex = 6
            F.ShapeBKG_2.Checked = True
            F.ShapeStart.PerformClick()
            Assert.Equal(2, CInt(Reg.Lesen("Shape", "BKG")))
            ' Background choice 2 is written as RGB:0,0,0 to BKGCOLOR under the Shape
            ' configuration key.
            Assert.Equal("RGB:0,0,0", Microsoft.Win32.Registry.GetValue(BCADshapeKeyStart_64 & "Config", "BKGCOLOR", Nothing))
        Finally
            If Neu Then Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(ShapeKey, False)
        End Try
    End Sub

    <Fact>
    Public Sub Info_ZeigtVersionUndWerkzeuge()
        Dim F = Öffnen()
        ' The info text names the program version and the tool code O_EI.
        Assert.Contains(F.ProductVersion, F.InfoBeschreibung.Text)
        Assert.Contains("O_EI", F.InfoBeschreibung.Text)
    End Sub

    <Fact>
    Public Sub Registrierung_ZurücksetzenLöschtDieEinstellungenUndSchließt()
        Dim F = Öffnen()
        F.TAB.SelectedIndex = 3
        ' Resetting, confirmed with Yes, deletes the Einstellungen subkey and closes the form;
        ' Dispose then restores the registry.
        Antworten(DialogResult.Yes, Sub() F.VaRegZurück.PerformClick())
        Assert.Null(Microsoft.Win32.Registry.CurrentUser.OpenSubKey(AppSubKey & E))
        Assert.True(F.IsDisposed)
    End Sub
End Class
