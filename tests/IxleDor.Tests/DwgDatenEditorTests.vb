''' <summary>
''' DwgDatenEditor (V_DE): jede Aufgabe über das Standardfenster und seine Handler, auf der
''' Zeichnung Welle.dwg des Stand-ins mit dem Schriftfeld FOR_A3 (Attribute ZK_*); ihre Eigenschaften
''' weichen in ZK_BN2 ab. Die Wortlisten sind die mitgelieferten, in einem Ordner des Tests.
''' </summary>
<Collection("BricsCAD")>
Public Class DwgDatenEditorTests
    Implements IDisposable

    ''' <summary>
    ''' This is the editor's own registry section, so the test reads and writes the same values as
    ''' the form.
    ''' </summary>
    Private Const Key As String = DwgDatenEditor.Key
    Private ReadOnly Ordner As String = Path.Combine(Path.GetTempPath(), "DDETest" & Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' The registry points the project path at Ordner and the project at "Projekt A", so the
    ''' drawing lies in the current project folder.
    ''' </summary>
    Private ReadOnly Projekt As String = Path.Combine(Ordner, "Projekt A")
    Private ReadOnly Listen As String = Path.Combine(Ordner, "Listen") & Path.DirectorySeparatorChar
    Private ReadOnly Zeichnung As String = Path.Combine(Projekt, "Welle.dwg")
    Private ReadOnly Registry As New RegistrySicherung
    ''' <summary>
    ''' The thread culture is saved before the constructor changes it, and Dispose puts it back.
    ''' </summary>
    Private ReadOnly Kultur As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
    ''' <summary>
    ''' Set by Öffnen, or taken from the default instance when another form opens the editor.
    ''' </summary>
    Private F As DwgDatenEditor
    ''' <summary>Farbe des Knopfs Speichern, solange Daten ungesichert sind.</summary>
    Private ReadOnly Ungesichert As Drawing.Color = Drawing.Color.FromName("ActiveCaption")

    Public Sub New()
        Directory.CreateDirectory(Projekt)
        Directory.CreateDirectory(Listen)
        ' The shipped word lists are copied, so edits and newly created lists stay in the test
        ' folder.
        For Each Liste In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ProgrammDaten", "ProgramData"), "ZK_*.TXT")
            File.Copy(Liste, Listen & Path.GetFileName(Liste))
        Next
        ' Eine Kultur mit Punkt als Dezimalzeichen, wie die Dichten der Listen (7.85|Stahl).
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        Vorgaben(Listen)
        Reg.Schreiben(ProjektVerwaltung.Key, "ProjektPfad", Ordner & "\")
        Reg.Schreiben(ProjektVerwaltung.Key, "Projekt", "Projekt A")
        ' InfoNicht True keeps the info panel from showing on start; one test turns it off.
        Reg.Schreiben(Key, "InfoNicht", True)
        ' The drawing holds one FOR_A3 insert plus custom properties. ZK_WS has no property, and
        ' ZK_RG, ZK_INFO and ZK_AE_NR_1 start empty.
        ZeichnungÖffnen(Zeichnung,
            String.Join(vbTab, "INSERT", "Name=FOR_A3", "At=0,0,0", "Att.ZK_BN1=Welle", "Att.ZK_BN2=Antrieb", "Att.ZK_ZN=4711",
                        "Att.ZK_WS=S235JR", "Att.ZK_RG=", "Att.ZK_INFO=", "Att.ZK_AE_NR_1="),
            String.Join(vbTab, "INFO", "Custom.ZK_BN1=Welle", "Custom.ZK_BN2=Abtrieb", "Custom.ZK_ZN=4711"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("BRICSCAD_INPUT", Nothing)
        Aufräumen()
        ZeichnungenSchließen(Ordner)
        ' Culture and registry are restored only after the windows and drawings are closed.
        Threading.Thread.CurrentThread.CurrentCulture = Kultur
        Registry.Dispose()
        Directory.Delete(Ordner, True)
    End Sub

    Private Sub Öffnen()
        ' WerkzeugStarten opens the editor through its start code, as the program does.
        F = WerkzeugStarten(Of DwgDatenEditor)(DwgDatenEditor.StartCode)
    End Sub

    Private Function Zeile(AttBez As String) As DataGridViewRow
        ' First throws when no row has the tag, so a missing row fails the test at once.
        Return F.L1.Rows.Cast(Of DataGridViewRow).First(Function(R) CStr(R.Cells("ATT_BEZ").Value) = AttBez)
    End Function

    Private Sub Wählen(AttBez As String)
        ' Selecting the Wert cell lets the selection handlers fill L2 and the calculator before
        ' the test goes on.
        F.L1.CurrentCell = Zeile(AttBez).Cells("Wert")
        Warten()
    End Sub

    ''' <summary>Tippt Text in die Wert-Zelle der Zeile, wie der Anwender (Bearbeiten und Beenden).</summary>
    Private Sub Tippen(AttBez As String, Text As String)
        Wählen(AttBez)
        ' BeginEdit(True) selects the cell text, so the typed text replaces it. EndEdit commits it
        ' like leaving the cell.
        F.L1.BeginEdit(True)
        F.L1.EditingControl.Text = Text
        F.L1.EndEdit()
        Warten()
    End Sub

    Private Function Knoten(Text As String) As TreeNode
        ' StartsWith is used because a node text can carry more than the word looked for, such as
        ' a second field.
        Return F.L2.Nodes.Cast(Of TreeNode).First(Function(N) N.Text.StartsWith(Text))
    End Function

    Private Function Schriftfeld() As Dictionary(Of String, String)
        ' The FOR_A3 insert is the first object in model space; its attributes are returned keyed
        ' by tag.
        Dim Block As Object = Definitionen.BCadObj.ActiveDocument.ModelSpace.Item(0)
        Return CType(Block.GetAttributes, Object()).ToDictionary(Function(A) CStr(A.TagString), Function(A) CStr(A.TextString))
    End Function

    Private Function Eigenschaft(Name As String) As String
        Dim Wert As String = ""
        ' GetCustomByKey fills Wert by reference.
        Definitionen.BCadObj.ActiveDocument.SummaryInfo.GetCustomByKey(Name, Wert)
        Return Wert
    End Function

    <Fact>
    Public Sub ZeigtSchriftfeldUndEigenschaftenUndIhreAbweichung()
        Öffnen()
        Assert.Equal("Welle", Zeile("DN").Cells("Wert").Value)
        Assert.Equal("4711", Zeile("ZK_ZN").Cells("Wert").Value)
        ' For ZK_BN2 the attribute (ATT) and the property (DWG) differ, and the Wert column takes
        ' the attribute.
        Assert.Equal("Antrieb", Zeile("ZK_BN2").Cells("ATT").Value)
        Assert.Equal("Abtrieb", Zeile("ZK_BN2").Cells("DWG").Value)
        Assert.Equal("Antrieb", Zeile("ZK_BN2").Cells("Wert").Value)
        ' A question mark marks a key that has no custom property.
        Assert.Equal("?", Zeile("ZK_WS").Cells("DWG").Value)
        Assert.Equal(36, F.L1.Rows.Count)
        ' Die Abweichung ist noch nicht gesichert.
        Assert.Equal(Ungesichert, F.mnuTsSichern.BackColor)
    End Sub

    <Fact>
    Public Sub GetipptUndAusDerWortlisteÜbernommenGesichertUndWiederGelesen()
        Öffnen()
        ' Typed and list values change only the grid until Sichern is clicked.
        Tippen("ZK_BN1", "Hohlwelle")
        Wählen("ZK_WS")
        Assert.True(F.L2.Visible)
        F.L2.SelectedNode = Knoten("C45")
        ' The double-click is raised directly with matching event arguments instead of a real
        ' mouse click.
        Auslösen(F.L2, "NodeMouseDoubleClick", New TreeNodeMouseClickEventArgs(F.L2.SelectedNode, MouseButtons.Left, 2, 0, 0))
        Assert.Equal("C45", Zeile("ZK_WS").Cells("Wert").Value)
        ' Der Doppelklick geht weiter zur nächsten Zeile; Löschen und weiter leert sie.
        Assert.Equal("ZK_RG", F.L1.SelectedRows(0).Cells("ATT_BEZ").Value)
        Tippen("ZK_BE", "entgratet")
        F.mnuL2LöschenWeiter.PerformClick() : Warten()
        Assert.Equal("", Zeile("ZK_BE").Cells("Wert").Value)

        ' Sichern writes the attribute and the custom property. For ZK_BN1 it also writes
        ' SummaryInfo.Subject, and it sends a command containing _bmmech.
        F.mnuTsSichern.PerformClick() : Warten()
        Assert.NotEqual(Ungesichert, F.mnuTsSichern.BackColor)
        Assert.Equal("Hohlwelle", Schriftfeld()("ZK_BN1"))
        Assert.Equal("C45", Eigenschaft("ZK_WS"))
        Assert.Equal("Hohlwelle", Definitionen.BCadObj.ActiveDocument.SummaryInfo.Subject)
        Assert.Contains(Definitionen.BCadObj.ActiveDocument.Befehle, Function(B) B.Contains("_bmmech"))

        F.Close() : Warten()
        Öffnen()
        ' After reopening, the DWG column shows the saved property, so Wert and DWG agree.
        Assert.Equal("Hohlwelle", Zeile("ZK_BN1").Cells("Wert").Value)
        Assert.Equal("Hohlwelle", Zeile("ZK_BN1").Cells("DWG").Value)
        Assert.Equal("C45", Zeile("ZK_WS").Cells("ATT").Value)
        ' Die Zelle, die beim Füllen in Bearbeitung war, verlassen ändert nichts.
        Wählen("ZK_WS")
        Assert.NotEqual(Ungesichert, F.mnuTsSichern.BackColor)
    End Sub

    <Fact>
    Public Sub FehlendeWortlisteWirdAngelegtUndImEditorBearbeitet()
        ' A script named notepad.exe, placed first on PATH, is what the editor menu item starts.
        ' It appends the line Rahmen|neu to the file it is given.
        Dim Editor As String = Path.Combine(Ordner, "notepad.exe")
        File.WriteAllText(Editor, "#!/bin/sh" & vbLf & "printf '\nRahmen|neu\n' >> ""$1""" & vbLf)
        ' chmod makes the script executable.
        Process.Start("chmod", "+x """ & Editor & """").WaitForExit()
        Dim AlterPfad = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Ordner & Path.PathSeparator & AlterPfad)
        Try
            Öffnen()
            Wählen("ZK_BN")
            ' The missing list ZK_BN.TXT is created when its row is selected, starting with the
            ' text DE(39).
            Assert.StartsWith(Sprache.Sp.DE(39), File.ReadAllText(Listen & "ZK_BN.TXT"))
            ' After the editor menu item the list is read again. The pipe between fields is shown
            ' as four no-break spaces.
            F.mnuL2Öffnen.PerformClick() : Warten()
            Assert.Equal("Rahmen" & New String(ChrW(160), 4) & "neu", Knoten("Rahmen").Text)
        Finally
            ' PATH is restored in Finally, so a failure cannot leave the script first on the path
            ' for later tests.
            Environment.SetEnvironmentVariable("PATH", AlterPfad)
        End Try
    End Sub

    <Fact>
    Public Sub GewichtAusDemRechnerLandetInZkRg()
        Öffnen()
        Wählen("ZK_RG")
        ' Selecting ZK_RG shows the weight calculator.
        Assert.True(F.BerechnungPanel.Visible)
        F.L2.SelectedNode = Knoten("7.85")
        F.TabBe.SelectedIndex = 0 : Warten()
        ' Round bar with 20 and 1000 at density 7.85: 2.466 kg matches π/4 · 20² · 1000 mm³ =
        ' 0.3142 dm³ times 7.85 kg/dm³. It is written with a point under the invariant culture.
        F.E_Rd_1.Value = 20 : F.E_Rd_2.Value = 1000 : Warten()
        Assert.Equal("2.466 kg", F.TabBerKopie.Text)
        ' The result button copies its own text into the row.
        F.TabBerKopie.PerformClick() : Warten()
        Assert.Equal("2.466 kg", Zeile("ZK_RG").Cells("Wert").Value)
        F.mnuTsSichern.PerformClick() : Warten()
        Assert.Equal("2.466 kg", Schriftfeld()("ZK_RG"))
        Assert.Equal("2.466 kg", Eigenschaft("ZK_RG"))
        ' Calculator inputs are stored under the editor's key.
        Assert.Equal("1000", Reg.Lesen(Key, "E_Rd_2"))

        ' Rohr: ein größerer Außendurchmesser ändert bei gleichem Innendurchmesser die Wand.
        F.TabBe.SelectedIndex = 1 : Warten()
        ' With the inner diameter 40 set, the outer goes from 50 to 60. The inner diameter is kept
        ' and the wall follows as (60 − 40) / 2 = 10.
        F.E_Ro_1.Value = 50 : F.E_Ro_2.Value = 40 : F.E_Ro_1.Value = 60 : Warten()
        Assert.Equal({60D, 40D, 10D}, {F.E_Ro_1.Value, F.E_Ro_2.Value, F.E_Ro_3.Value})
    End Sub

    <Fact>
    Public Sub DichteAusDerListeWirdAlsParameterGesichert()
        Öffnen()
        Wählen("ZK_RG")
        F.L2.SelectedNode = Knoten("7.85")
        ' Double-clicking the density node writes it with the unit kg/dm³.
        Auslösen(F.L2, "NodeMouseDoubleClick", New TreeNodeMouseClickEventArgs(F.L2.SelectedNode, MouseButtons.Left, 2, 0, 0))
        Assert.Equal("7.85 kg/dm³", Zeile("ZK_RG").Cells("Wert").Value)
        F.mnuTsSichern.PerformClick() : Warten()
        ' Saving sends (PM_PSet) and sets USERR1 to the density.
        Assert.Equal(7.85, CDbl(CAD.ParameterGet("USERR1")))
        Assert.Contains(Definitionen.BCadObj.ActiveDocument.Befehle, Function(B) B.StartsWith("(PM_PSet)"))
    End Sub

    <Fact>
    Public Sub SchließenFragtNachUngesichertenDaten()
        Öffnen()
        Tippen("ZK_BN1", "Achse")
        ' With unsaved data, closing asks DE(54); Cancel keeps the window open.
        Assert.Equal({Sprache.Sp.DE(54)}, Antworten(DialogResult.Cancel, Sub() F.Close()))
        Assert.True(F.Visible)
        ' Yes saves and then closes, disposing the form.
        Antworten(DialogResult.Yes, Sub() F.Close())
        Assert.True(F.IsDisposed)
        Assert.Equal("Achse", Schriftfeld()("ZK_BN1"))
    End Sub

    <Fact>
    Public Sub ÄnderungsindexWirdAlsSymbolEingefügt()
        Öffnen()
        Wählen("ZK_AE_DA_1")
        ' The index button is enabled only on the change-number row, not on its date row.
        Assert.False(F.L2TsIndex.Enabled)
        Wählen("ZK_AE_NR_1")
        Assert.True(F.L2TsIndex.Enabled)
        Dim Raum = Definitionen.BCadObj.ActiveDocument.ModelSpace
        Dim Vorher As Integer = Raum.Count
        ' One answer is supplied: the insertion point 120,80.
        Eingaben(Path.Combine(Ordner, "Eingabe.txt"), "120,80")
        ' Inserting shows no message and adds one block named OBVAZA_PM_INDEX_… at the end of
        ' model space.
        Assert.Empty(Antworten(DialogResult.OK, Sub() F.L2TsIndex.PerformClick()))
        Dim Symbol As Object = Raum.Item(Raum.Count - 1)
        Assert.Equal(Vorher + 1, Raum.Count)
        Assert.StartsWith("OBVAZA_PM_INDEX_", Symbol.Name)
        ' A selection at the picked point must find the symbol exactly there.
        Dim AmPunkt = CAD.AuswahlSatzLeerErstellen("DDETest")
        AmPunkt.SelectAtPoint(New Double() {120, 80, 0})
        Assert.Equal(1, AmPunkt.Count)
        Assert.True(F.Visible)
        ' Abbruch beim Einfügepunkt (keine Eingabe mehr): nichts kommt dazu.
        F.L2TsIndex.PerformClick() : Warten()
        ' The answer file is used up, so the second insert is cancelled and model space keeps its
        ' count.
        Assert.Equal(Vorher + 1, Raum.Count)
    End Sub

    <Fact>
    Public Sub ZeichnungspfadWirdNurEingeschaltetInsSchriftfeldGeschrieben()
        Öffnen()
        Assert.True(F.L2TsPfad.Checked)
        ' Toggling stores DwgPfadAnzeigen at once.
        F.L2TsPfad.PerformClick() : Warten()
        Assert.Equal("False", Reg.Lesen(Key, "DwgPfadAnzeigen"))
        F.mnuTsSichern.PerformClick() : Warten()
        ' With the path off, saving leaves ZK_INFO empty; with it on, saving writes the full
        ' drawing path.
        Assert.Equal("", Schriftfeld()("ZK_INFO"))
        F.L2TsPfad.PerformClick() : Warten()
        F.mnuTsSichern.PerformClick() : Warten()
        Assert.Equal(Zeichnung, Schriftfeld()("ZK_INFO"))
    End Sub

    <Fact>
    Public Sub InfofensterNichtMehrZeigenUndZusätzlicheSpalten()
        ' This overrides the constructor's value, so the info panel shows on start.
        Reg.Schreiben(Key, "InfoNicht", False)
        Öffnen()
        Assert.True(F.PanelInfo.Visible)
        Assert.False(F.L1.Columns("ATT").Visible)
        ' Checking InfoNicht in the panel also checks the matching option item and stores True.
        F.InfoNicht.Checked = True
        Assert.True(F.OpInfoNicht.Checked)
        Assert.Equal("True", Reg.Lesen(Key, "InfoNicht"))
        F.InfoOK.PerformClick() : Warten()
        Assert.False(F.PanelInfo.Visible)
        Assert.True(F.SC1.Visible)
        ' OpZuDatenAnz shows the ATT column together with the column headers.
        F.OpZuDatenAnz.Checked = True
        Assert.True(F.L1.Columns("ATT").Visible)
        Assert.True(F.L1.ColumnHeadersVisible)
        ' No closes without saving the drawing data. The options stay, because they live in the
        ' registry.
        Antworten(DialogResult.No, Sub() F.Close())
        Öffnen()
        Assert.False(F.PanelInfo.Visible)
        Assert.True(F.OpZuDatenAnz.Checked)
    End Sub

    <Fact>
    Public Sub SichernMitOffenerProjektverwaltungÄndertDieZeileInPvDbf()
        Dim PV = IxleDor.My.MyProject.Forms.ProjektVerwaltung
        PV.Show() : Warten()
        ' The Welle row of the project manager's grid is selected before its edit button opens the
        ' editor.
        PV.L1.CurrentCell = PV.L1.Rows.Cast(Of DataGridViewRow).First(Function(R) CStr(R.Cells("L1_DateiNamen").Value) = "Welle").Cells("L1_DateiNamen")
        Warten()
        ' The question is answered No. The editor then opens as the default instance, so F is
        ' taken from there.
        Antworten(DialogResult.No, Sub() PV.L1_Ts_Edit.PerformClick())
        F = IxleDor.My.MyProject.Forms.DwgDatenEditor
        Assert.True(F.Visible)
        ' With the project manager open, the editor shows the DBF column and its Info text reports
        ' no mismatch.
        Assert.Equal("Welle", Zeile("DN").Cells("DBF").Value)
        Assert.DoesNotContain("nicht gleich", F.Info.Text)
        Tippen("ZK_BN1", "Antriebswelle")
        Tippen("ZK_BE", "entgratet")
        F.mnuTsSichern.PerformClick() : Warten()
        ' The second line of PV.DBF holds the Welle record, and double pipes are folded before
        ' splitting. Indexes 1 to 4 are expected to hold the file name, ZK_BN1, ZK_BN2 and ZK_ZN,
        ' and index 12 holds ZK_BE.
        Dim Felder = File.ReadAllLines(Path.Combine(Projekt, "PV.DBF"))(1).Replace("||", "|").Split("|"c)
        Assert.Equal({"Welle", "Antriebswelle", "Antrieb", "4711"}, Felder.Skip(1).Take(4).ToArray)
        Assert.Equal("entgratet", Felder(12))
        ' The open project manager shows the change at once.
        Assert.Equal("Antriebswelle", PV.L1.Rows(0).Cells("L1_CadBezeichnung1").Value)
    End Sub
End Class
