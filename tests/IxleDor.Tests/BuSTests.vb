''' <summary>
''' BuS (P_BS), die Block- und Symbolbibliothek: jede Aufgabe über das Standardfenster und seine
''' Handler, auf einer Bibliothek, die der Test anlegt: Verzeichnis Bib mit der Seite "Teile"
''' (4 x 4), Bild 00000 (Flansch, mit .INFO) und Bild 00001.
''' </summary>
Public Class BuSTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own library folder. The path has no trailing separator, so Bib &amp; "2"
    ''' and Bib &amp; "Dwg" are sibling folders next to it, and Dispose removes them too.
    ''' </summary>
    Private ReadOnly Bib As String = Path.Combine(Path.GetTempPath(), "BuSTest" & Guid.NewGuid.ToString("N"))
    ''' <summary>
    ''' Field initializers run before the constructor body, so the registry state is captured before
    ''' the constructor writes VerzeichnisListe, and Dispose puts it back.
    ''' </summary>
    Private ReadOnly Registry As New RegistrySicherung
    Private ReadOnly F As BuS

    ''' <summary>Start wie das Programm mit dem StartCode P_BS, ohne FA und CAD-Menü-Hinweis.</summary>
    Public Sub New()
        ' The library is built on disk before the program starts, because the form reads the
        ' folder list, the page file and the images while it loads.
        Directory.CreateDirectory(Bib)
        SeiteAnlegen(Bib, "Teile")
        ' Image 00000 gets an info text of three pipe-separated fields, which the tests read back
        ' through InfoEditTeileText, InfoEditTeileNr and InfoEditTeileMaß. Image 00001 gets none.
        BildAnlegen(Bib & "\ObvazaPbl_Teile_00000", "Flansch|12-300|DN50")
        BildAnlegen(Bib & "\ObvazaPbl_Teile_00001", Nothing)
        ' The entry is name, folder with trailing backslash, and selected page, joined by pipes.
        ' The tests expect the third field to follow a page rename and the whole value to become
        ' empty once the last folder is removed.
        Reg.Schreiben("BuS", "VerzeichnisListe", "Bib|" & Bib & "\|Teile")
        ' BricsCAD hat eine eigene Zeichnung des Tests offen.
        ZeichnungÖffnen(Directory.CreateDirectory(Bib & "Dwg").FullName & "\Zeichnung.dwg")
        ' The start folder carries the same trailing backslash as the folder field stored in
        ' VerzeichnisListe.
        ProgrammStarten(Bib & "\", BuS.StartCode)
        ' F is the default instance that the started program showed, so the tests drive the same
        ' window.
        F = IxleDor.My.MyProject.Forms.BuS
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Windows are closed first and the registry is restored after them, so values written
        ' while closing are rolled back as well.
        Aufräumen()
        ZeichnungenSchließen(Bib & "Dwg")
        Registry.Dispose()
        For Each Ordner In {Bib, Bib & "2", Bib & "Dwg"}
            ' Only one test creates Bib2, hence the existence check.
            If Directory.Exists(Ordner) Then Directory.Delete(Ordner, True)
        Next
    End Sub

    Private Shared Sub SeiteAnlegen(Ordner As String, Seite As String)
        ' The page file is ObvazaPbl_<page>_.TXT and every image file is
        ' ObvazaPbl_<page>_<five-digit place>; all file assertions below depend on these names.
        File.WriteAllLines(Ordner & "\ObvazaPbl_" & Seite & "_.TXT", {Seite, "", "False", "False", "False", "4", "4", "False", "0", "False", "True", "False", "False", "False"})
    End Sub

    ''' <summary>Ein Bild: .DWG und .WMF (PNG-Daten, wie sie pngout schreibt), .INFO nur mit Text.</summary>
    Private Shared Sub BildAnlegen(Basis As String, Info As String)
        ' The .DWG holds only a marker text; no test opens it as a drawing.
        File.WriteAllText(Basis & ".DWG", "BLOCK")
        ' An 8 x 8 PNG written under the .WMF name is enough for the form to load a preview image.
        Using Bild As New Drawing.Bitmap(8, 8), Datei = File.Create(Basis & ".WMF")
            Bild.Save(Datei, Drawing.Imaging.ImageFormat.Png)
        End Using
        ' Without info text no .INFO file exists, and the place shows empty text boxes.
        If Info IsNot Nothing Then File.WriteAllText(Basis & ".INFO", Info)
    End Sub

    <Fact>
    Public Sub LädtVerzeichnisSeiteUndBilderDerBibliothek()
        Assert.True(F.Visible)
        ' One folder is listed and its page Teile is shown first. PB1 sits in grid cell (0,0).
        Assert.Equal(1, F.SVL.Rows.Count)
        Assert.Equal("Teile", F.SNL.Rows(0).Cells("SNL_SP1").Value)
        Assert.Same(F.PB1, F.SLD.GetControlFromPosition(0, 0))
        Assert.NotNull(F.PB1.Image)
        Assert.NotNull(F.PB2.Image)
        ' Only two images exist, so the third place has no preview.
        Assert.Null(F.PB3.Image)
        ' The grid has four columns, so column style index 4 is collapsed to width 0.
        Assert.Equal(0.0!, F.SLD.ColumnStyles(4).Width)
        ' The Tag holds the full base name of the place; a later save for PB9 writes this name
        ' with .INFO.
        Assert.Equal(Bib & "\ObvazaPbl_Teile_00004", F.PB9.Tag)
        Assert.Equal(21, F.InsUnits.Items.Count)
    End Sub

    <Fact>
    Public Sub VerzeichnisHinzufügenPfadspalteBereinigenUndEntfernen()
        Directory.CreateDirectory(Bib & "2")
        SeiteAnlegen(Bib & "2", "Norm")
        ' Adding a folder selects it, so its page Norm is shown at once. The list shows the
        ' folder's own name.
        F.SVL_Hinzu(Bib & "2")
        Assert.Equal(2, F.SVL.Rows.Count)
        Assert.Equal("Norm", F.SNL.Rows(0).Cells("SNL_SP1").Value)
        Assert.Equal(Path.GetFileName(Bib) & "2", F.SVL.Rows(1).Cells("SVL_Bezeichnung").Value)
        ' The folder is switched through the toolbar combo box. Warten lets the resulting handlers
        ' finish before the asserts.
        F.mnuTsSVL.SelectedIndex = 1 : Warten()
        Assert.Equal("Norm", F.SVL.SelectedRows(0).Cells("SVL_SNgewählt").Value)
        Assert.Equal("Norm", F.SNL.Rows(0).Cells("SNL_SP1").Value)

        F.mSVL_PfadZeigen.PerformClick()
        Assert.True(F.SVL_Pfad.Visible)
        Assert.Equal("True", Reg.Lesen("Einstellungen", "PfadSpalteEin"))

        ' The folder is deleted on disk first. Aktuell, confirmed with Yes, drops entries whose
        ' folder is gone and writes the remaining list back.
        Directory.Delete(Bib & "2", True)
        Antworten(DialogResult.Yes, Sub() F.mSVL_Aktuell.PerformClick())
        Assert.Equal(1, F.SVL.Rows.Count)
        Assert.Equal("Bib|" & Bib & "\|Teile", Reg.Lesen("BuS", "VerzeichnisListe"))

        ' Löschen removes the last entry, which leaves an empty string in the registry.
        Antworten(DialogResult.Yes, Sub() F.mSVL_Löschen.PerformClick())
        Assert.Equal(0, F.SVL.Rows.Count)
        Assert.Equal("", Reg.Lesen("BuS", "VerzeichnisListe"))
    End Sub

    <Fact>
    Public Sub SeiteNeuOptionenUmbenennenUndLöschen()
        F.mSNL_NeueSeite.PerformClick()
        ' New pages are named from the language text BuS(35) followed by a counter, here 0.
        Dim Neu As String = Sprache.Sp.BuS(35) & "0"
        Assert.True(File.Exists(Bib & "\ObvazaPbl_" & Neu & "_.TXT"))
        Assert.Equal(2, F.SNL.Rows.Count)

        ' Die Einfügeoptionen der neuen Seite gehen in ihre .TXT und kommen beim Wechsel zurück.
        F.SP7.Checked = True : F.SP8.Value = 90
        ' Teile must show its own stored 0, proving the 90 is not merely left in the control but
        ' kept in the new page's .TXT.
        F.mnuTsSNL.SelectedItem = "Teile" : Warten()
        Assert.Equal(0D, F.SP8.Value)
        F.mnuTsSNL.SelectedItem = Neu : Warten()
        Assert.True(F.SP7.Checked)
        Assert.Equal(90D, F.SP8.Value)

        ' Ein Name, den es in anderer Schreibung schon gibt, wird abgelehnt.
        F.mSNL_Umbenennen.PerformClick()
        ' The name check ignores case: "teile" clashes with "Teile", and the edit ends with
        ' message BuS(37), answered with OK.
        F.SNL.EditingControl.Text = "teile"
        Assert.Equal({Sprache.Sp.BuS(37)}, Antworten(DialogResult.OK, Sub() F.SNL.EndEdit()))

        ' Umbenennen nimmt die Bilder der Seite mit.
        F.mnuTsSNL.SelectedItem = "Teile" : Warten()
        ' Renaming moves every file of the page, both the .TXT and the image files, and updates
        ' the selected page in VerzeichnisListe.
        F.mSNL_Umbenennen.PerformClick()
        F.SNL.EditingControl.Text = "Flansche"
        F.SNL.EndEdit() : Warten()
        Assert.True(File.Exists(Bib & "\ObvazaPbl_Flansche_00000.DWG"))
        Assert.True(File.Exists(Bib & "\ObvazaPbl_Flansche_.TXT"))
        Assert.NotNull(F.PB1.Image)
        Assert.Equal("Bib|" & Bib & "\|Flansche", Reg.Lesen("BuS", "VerzeichnisListe"))

        ' Deleting, confirmed with Yes, removes every file with the page's prefix and leaves only
        ' the new page.
        Antworten(DialogResult.Yes, Sub() F.mSNL_Löschen.PerformClick())
        Assert.Empty(Directory.GetFiles(Bib, "ObvazaPbl_Flansche_*"))
        Assert.Equal(1, F.SNL.Rows.Count)

        ' Zeichen, die in Dateinamen nicht stehen dürfen, werden zu Leerzeichen.
        F.mSNL_Umbenennen.PerformClick()
        ' The colon and the pipe each become a space, giving "A B C".
        F.SNL.EditingControl.Text = "A:B|C"
        F.SNL.EndEdit() : Warten()
        Assert.True(File.Exists(Bib & "\ObvazaPbl_A B C_.TXT"))
    End Sub

    <Fact>
    Public Sub BilderInfoVerschiebenBlätternUndZoom()
        ' Moving the mouse over a place that has an .INFO shows the first field of its text.
        Auslösen(F.PB1, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
        Assert.True(F.SLD_InfoText.Visible)
        Assert.Equal("Flansch", F.SLD_InfoText.Text)

        ' Bild 00001 (PB2) auf das freie PB4 ziehen: seine Dateien heißen dann 00003.
        F.DiaMoveObj = F.PB2
        ' The DragEventArgs carry no data, so the drop takes its source from DiaMoveObj set just
        ' before. The files are renamed to the number of the target place.
        Auslösen(F.PB4, "DragDrop", New DragEventArgs(Nothing, 0, 0, 0, DragDropEffects.Move, DragDropEffects.Move))
        Assert.True(File.Exists(Bib & "\ObvazaPbl_Teile_00003.DWG"))
        Assert.False(File.Exists(Bib & "\ObvazaPbl_Teile_00001.DWG"))
        Assert.Same(F.PB4, F.DiaSelectObj)

        ' Images now exist only at 00000 (PB1) and 00003 (PB4). Next from PB4 is expected to reach
        ' PB1, and Back to return to PB4.
        F.mnuTeNext.PerformClick()
        Assert.Same(F.PB1, F.DiaSelectObj)
        F.mnuTeBack.PerformClick()
        Assert.Same(F.PB4, F.DiaSelectObj)

        ' Zoom opens ZoomWmf with the preview. The test closes it so the window is not left open.
        F.mDIA_Zoom.PerformClick()
        Dim Zoom = IxleDor.My.MyProject.Forms.ZoomWmf
        Assert.True(Zoom.Visible)
        Assert.NotNull(Zoom.Bild.Image)
        Zoom.Close()
    End Sub

    <Fact>
    Public Sub BildtextÄndernBildLöschenUndTextKopieren()
        ' The three text boxes show the fields of 00000, which is selected after loading.
        Assert.Equal("Flansch", F.InfoEditTeileText.Text)
        Assert.Equal("12-300", F.InfoEditTeileNr.Text)
        F.InfoEditTeileMaß.Text = "DN80"
        ' Saving asks for confirmation; Yes writes the three fields back, joined by pipes.
        Antworten(DialogResult.Yes, Sub() F.mnuTeSichern.PerformClick())
        Assert.Equal("Flansch|12-300|DN80", File.ReadAllText(Bib & "\ObvazaPbl_Teile_00000.INFO"))

        ' PB2 has no .INFO, so its text boxes are empty.
        Auslösen(F.PB2, "Click", EventArgs.Empty)
        Assert.Equal("", F.InfoEditTeileText.Text)
        ' Deleting removes both the .DWG and the .WMF of the place and clears its preview.
        Antworten(DialogResult.Yes, Sub() F.mDIA_Löschen.PerformClick())
        Assert.False(File.Exists(Bib & "\ObvazaPbl_Teile_00001.DWG"))
        Assert.False(File.Exists(Bib & "\ObvazaPbl_Teile_00001.WMF"))
        Assert.Null(F.PB2.Image)

        ' Der Text von Bild 00000 über die Ablage auf das freie PB3.
        F.mnuTeKopieren.PerformClick()
        Auslösen(F.PB3, "Click", EventArgs.Empty)
        ' Pasting into the empty PB3 fills all three fields. Saving then creates 00002.INFO even
        ' though that place has no drawing.
        F.mnuTeEinfügen.PerformClick()
        Assert.Equal("DN80", F.InfoEditTeileMaß.Text)
        Antworten(DialogResult.Yes, Sub() F.mnuTeSichern.PerformClick())
        Assert.Equal("Flansch|12-300|DN80", File.ReadAllText(Bib & "\ObvazaPbl_Teile_00002.INFO"))

        ' Ungesicherter Text bleibt bei seinem Bild, wenn die Spaltenzahl die Plätze neu zählt.
        Auslösen(F.PB9, "Click", EventArgs.Empty)
        F.InfoEditTeileText.Text = "Welle"
        ' Changing the column count renumbers the places. Yes saves the pending text under PB9's
        ' old base name 00004, with empty number and size fields.
        Antworten(DialogResult.Yes, Sub() F.SP5.Value = 5)
        Assert.Equal("Welle||", File.ReadAllText(Bib & "\ObvazaPbl_Teile_00004.INFO"))

        ' PB3 hat nur Text und kein Vorschaubild zum Vergrößern.
        Auslösen(F.PB3, "Click", EventArgs.Empty)
        ' There is no assertion: the test passes as long as zooming a place without a preview
        ' raises no exception.
        F.mDIA_Zoom.PerformClick()
    End Sub

    <Fact>
    Public Sub BildAnlegenSchicktDasLispAnBricsCAD()
        Auslösen(F.PB3, "Click", EventArgs.Empty)
        ' Double-clicking an empty place sends Lisp that defines BS_MakeBlock and writes the block
        ' with _wblock to the place's file name.
        Auslösen(F.PB3, "DoubleClick", EventArgs.Empty)
        Dim Befehle = String.Join(vbLf, BCadObj.ActiveDocument.Befehle)
        Assert.Contains("(defun BS_MakeBlock", Befehle)
        ' The path arrives with forward slashes, because inside a Lisp string a backslash would
        ' start an escape.
        Assert.Contains("_wblock"" """ & (Bib & "\ObvazaPbl_Teile_00002.DWG").Replace("\", "/"), Befehle)
        Assert.True(F.Visible)
    End Sub

    <Fact>
    Public Sub BildEinfügenEndetOhneLizenzMitDerMeldung()
        Auslösen(F.PB1, "Click", EventArgs.Empty)
        ' Double-clicking an occupied place ends with message Fe(6). No command names its file,
        ' and the window stays open.
        Dim Meldungen = Antworten(DialogResult.OK, Sub() Auslösen(F.PB1, "DoubleClick", EventArgs.Empty))
        Assert.Equal({Sprache.Sp.Fe(6)}, Meldungen)
        Assert.DoesNotContain(BCadObj.ActiveDocument.Befehle, Function(b) b.Contains("ObvazaPbl_Teile_00000"))
        Assert.True(F.Visible)
    End Sub

    <Fact>
    Public Sub ProgrammEinstellungenWerdenGespeichert()
        F.tabOp.SelectedTab = F.tabOp_Programm
        ' OpWahl is written as soon as the tab changes.
        Assert.Equal(2, CInt(Reg.Lesen("BuS", "OpWahl")))
        F.InsUnits.SelectedIndex = 0
        ' Each control writes its registry value in its change handler, so the value can be read
        ' right after the assignment.
        Assert.Equal(0, CInt(Reg.Lesen("CAD", "InsUnits")))
        ' ScaleW is enabled with InsUnits index 0 and disabled with index 4.
        Assert.True(F.ScaleW.Enabled)
        F.ScaleW.Value = 2
        Assert.Equal(2D, CDec(Reg.Lesen("CAD", "Scale")))
        F.CAD_Layer0Ein.Checked = False
        F.CAD_AttEditAnzeigen.Checked = False
        F.CAD_AttinVor.Checked = True
        Assert.False(CBool(Reg.Lesen("Einstellungen", "Layer0")))
        Assert.False(CBool(Reg.Lesen("Einstellungen", "AttEditAnzeigen")))
        Assert.True(CBool(Reg.Lesen("Einstellungen", "AttinVor")))
        F.InsUnits.SelectedIndex = 4
        Assert.False(F.ScaleW.Enabled)

        ' Die Farbe der freien Plätze gilt auch, wenn keine Seite gewählt ist.
        F.SNL.ClearSelection()
        ' Bedienen closes the color dialog with OK. The stored HFF value, an ARGB integer, must
        ' become the back color of the free place PB3 even with no page selected.
        Bedienen(Sub(Fenster) Fenster.DialogResult = DialogResult.OK, Sub() F.DIA_HintergrundFarbeFrei.PerformClick())
        Assert.Equal(Drawing.Color.FromArgb(Reg.Lesen("Einstellungen", "HFF")), F.PB3.BackColor)
    End Sub
End Class
