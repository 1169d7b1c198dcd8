''' <summary>
''' Bohrbild3D (3_BB), die 3D-Bohrbilder: jede Aufgabe über den Start des Programms und die Handler
''' des Standardfensters, auf einer Bibliothek (Pfad/DWG3D), die der Test anlegt: "Flansch 4xM8" und
''' "Platte 2xD10", je .DWG, .WMF und .TXT.
''' </summary>
Public Class Bohrbild3DTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own folder, named with a new GUID. The trailing backslash is needed
    ''' because file names below are joined to it by plain concatenation, as in Ordner &amp; Namen
    ''' &amp; ".DWG".
    ''' </summary>
    Private ReadOnly Ordner As String = Path.Combine(Path.GetTempPath, "Bohrbild3DTest_" & Guid.NewGuid.ToString("N")) & "\"
    Private ReadOnly Registry As New RegistrySicherung
    Private ReadOnly F As Bohrbild3D

    ''' <summary>Start wie das Programm mit dem StartCode 3_BB, ohne FA und CAD-Menü-Hinweis; alle Ordner im Testordner.</summary>
    Public Sub New()
        Directory.CreateDirectory(Ordner)
        ' Within the data, "♪" separates the records. This library entry holds two, Gewinde and
        ' Senkung, and the info text shows each of them on its own line.
        Bohrbild("Flansch 4xM8", "BB|Gewinde|M8|Durchgang|T|12_5♪BB|Senkung|D15|90°")
        Bohrbild("Platte 2xD10", "BB|Bohrung|D10|Passung H7")
        ProgrammStarten(Ordner, Bohrbild3D.StartCode)
        ' The form is taken from the project's default form instances, so the tests drive the same
        ' instance that the program start set up.
        F = IxleDor.My.MyProject.Forms.Bohrbild3D
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clears this variable so that the next test does not inherit it.
        Environment.SetEnvironmentVariable("BRICSCAD_INPUT", Nothing)
        Aufräumen()
        ' Drawings that were opened from files in the folder are closed before the folder and its
        ' contents are deleted recursively.
        ZeichnungenSchließen(Ordner)
        Registry.Dispose()
        Directory.Delete(Ordner, True)
    End Sub

    ''' <summary>Ein Bohrbild: .DWG (eine Zeichnung des Stand-ins), .WMF (ein Bild) und .TXT (die Daten).</summary>
    Private Sub Bohrbild(Namen As String, Daten As String)
        File.WriteAllText(Ordner & Namen & ".DWG", "3DSOLID" & vbTab & "Layer=BIM_SUBTRACT")
        ' The .WMF file actually holds the BMP bytes of an 8×8 bitmap. The tests only check that a
        ' preview image gets set.
        Using Bild As New Drawing.Bitmap(8, 8), Datei = File.Create(Ordner & Namen & ".WMF")
            Bild.Save(Datei, Drawing.Imaging.ImageFormat.Bmp)
        End Using
        File.WriteAllText(Ordner & Namen & ".TXT", Daten)
    End Sub

    ''' <summary>Öffnet in BricsCAD eine neue Zeichnung mit diesen Zeilen; ihre Elemente haben die Handles 20, 21 ...</summary>
    Private Sub ZeichnungÖffnen(ParamArray Zeilen() As String)
        ' A new GUID file name per call keeps several drawings in one test apart. All of them sit
        ' in the test folder, so Dispose can close them.
        Fensterbedienung.ZeichnungÖffnen(Ordner & Guid.NewGuid.ToString("N") & ".txt", Zeilen)
    End Sub

    Private Function Liste() As String()
        Return F.ListeErstellen.Items.Cast(Of String).ToArray
    End Function

    <Fact>
    Public Sub ListeVorschauUndInfoNachFilter()
        ' The two entries are created by the constructor, so the list holds exactly those names.
        Assert.Equal({"Flansch 4xM8", "Platte 2xD10"}, Liste)
        Assert.NotNull(F.VorSchauBild.Image)
        Assert.Contains("- Gewinde   M8   Durchgang   " & vbNewLine & "  - Senkung   D15   90°", F.XdatenInfo.Text)
        F.F2.Checked = True
        ' With F2 checked, the stored depth "12_5" appears as "T=12,5", with a comma and a "T="
        ' label.
        Assert.Contains("Durchgang   T=12,5   ", F.XdatenInfo.Text)
        F.F0.Checked = True
        Assert.Contains("- Gewinde   " & vbNewLine, F.XdatenInfo.Text)
        ' Checking F0 is expected to store "0" under value F of the form's registry key.
        Assert.Equal("0", Reg.Lesen(Bohrbild3D.Key, "F"))

        F.ListeErstellen.SelectedIndex = 1
        Auslösen(F.ListeErstellen, "Click", EventArgs.Empty)
        Assert.Equal(Ordner & "Platte 2xD10", F.VorSchauBild.Tag)
        Assert.Contains("- Bohrung   " & vbNewLine, F.XdatenInfo.Text)
        ' The selected index, here 1, is expected under D_Lpos.
        Assert.Equal(1, CInt(Reg.Lesen(Bohrbild3D.Key, "D_Lpos")))
    End Sub

    <Fact>
    Public Sub EinfügenSchicktBmInsertUndSchreibtDieDatenAnDasNeueElement()
        ZeichnungÖffnen("3DSOLID" & vbTab & "Layer=0")
        F.mnuTsOK.PerformClick()
        Dim Befehle = String.Join(vbLf, BCadObj.ActiveDocument.Befehle)
        ' The library path is sent with forward slashes and wrapped in (chr 34) quotes inside the
        ' lisp string.
        Assert.Contains("(strcat""_BMINSERT""""\n""(chr 34)""" & (Ordner & "Flansch 4xM8").Replace("\", "/") & """(chr 34)", Befehle)
        ' The new element, Bereich item 0, gets a "BB|Lochbild|<name>|" record in front of the TXT
        ' data of the inserted entry.
        Assert.Equal("BB|Lochbild|Flansch 4xM8|♪BB|Gewinde|M8|Durchgang|T|12_5♪BB|Senkung|D15|90°", CAD.OBVAZA3D_Lesen(CAD.Bereich.Item(0)))
        Assert.True(F.Visible)
    End Sub

    <Fact>
    Public Sub ErstellenSchreibtDieTxtUndSchicktBmpoutUndBmForm()
        ZeichnungÖffnen("3DSOLID" & vbTab & "Layer=BIM_SUBTRACT", "3DSOLID" & vbTab & "Layer=BIM_SUBTRACT",
                        "INSERT" & vbTab & "Name=Bohrung" & vbTab & "XData.OBVAZA_PM_3D_ZEICHNEN=BB|Bohrung|D10|Durchgang",
                        "3DSOLID" & vbTab & "Layer=0")
        ' The drawing's elements get handles 20, 21, 22 (the INSERT) and 23. The inputs supply the
        ' base point 10,20,0 and the selection of handles 20 to 22.
        Eingaben(Ordner & "Eingabe.txt", "10,20,0", "20 21 22")
        F.W2.PerformClick()
        F.Namen.Text = "Lochkreis"
        F.mnuTsOK.PerformClick()

        ' Only the INSERT 22 carries XData, so the TXT file holds exactly its data string.
        Assert.Equal("BB|Bohrung|D10|Durchgang", File.ReadAllText(Ordner & "Lochkreis.TXT"))
        Dim Befehle = String.Join(vbLf, BCadObj.ActiveDocument.Befehle)
        Dim Datei As String = (Ordner & "Lochkreis").Replace("\", "/")
        Assert.Contains("""_bmpout""""" & Datei & ".WMF"")", Befehle)
        ' The base point 10,20,0 reappears as (list 10.0 20.0 0.0) in the BMFORM command.
        Assert.Contains("(command""_BMFORM""as""""""_E""(list 10.0 20.0 0.0) """ & Datei & """)", Befehle)
        ' Die Körper 20 und 21 sind vereinigt, der Block 22 aufgelöst; der Körper 23 gehört nicht dazu.
        Dim Andere As AcadEntity = CAD.Bereich.Item(1)
        ' After 20 and 21 are merged and 22 is dissolved, item 1 is the unselected body 23.
        Assert.Equal("23", Andere.Handle)
        Assert.False(Andere.Visible)
    End Sub

    <Fact>
    Public Sub ÖffnenÖffnetDieDwgInBricsCAD()
        F.mnuEimCadÖffnen.PerformClick()
        ' With no selection made, the first list entry is the one opened.
        Assert.Equal("Flansch 4xM8.DWG", BCadObj.ActiveDocument.Name)
    End Sub

    <Fact>
    Public Sub UmbenennenBenenntDwgWmfUndTxtUm()
        F.ListeErstellen.SelectedItem = "Platte 2xD10"
        Bedienen(Sub(Fenster)
                     ' The handler is given each window that opens; any other window type is
                     ' skipped.
                     Dim Umbenennen = TryCast(Fenster, Bohrbild3Dumbenennen)
                     If Umbenennen Is Nothing Then Exit Sub
                     Umbenennen.NeuerName.Text = "Platte 3xD12"
                     Umbenennen.OK.PerformClick()
                 End Sub, Sub() F.mnuEumbenennen.PerformClick())
        For Each Endung In {".DWG", ".WMF", ".TXT"}
            Assert.True(File.Exists(Ordner & "Platte 3xD12" & Endung))
            Assert.False(File.Exists(Ordner & "Platte 2xD10" & Endung))
        Next
        WartenBis(Function() Liste.Contains("Platte 3xD12"))
        Assert.Equal({"Flansch 4xM8", "Platte 3xD12"}, Liste)
    End Sub

    <Fact>
    Public Sub LöschenNachRückfrageEntferntDwgWmfUndTxt()
        ' The message box is answered Yes. Its texts are returned, and exactly one question is
        ' expected. The first entry is the one removed.
        Dim Meldungen = Antworten(DialogResult.Yes, Sub() F.mnuElöschen.PerformClick())
        Assert.Equal({"Möchten Sie die gewählte Zeichnung löschen?"}, Meldungen)
        For Each Endung In {".DWG", ".WMF", ".TXT"}
            Assert.False(File.Exists(Ordner & "Flansch 4xM8" & Endung))
        Next
        ' The list is polled until the deleted entry has gone.
        WartenBis(Function() Liste.Length = 1)
        Assert.Equal({"Platte 2xD10"}, Liste)
    End Sub

    <Fact>
    Public Sub NamenKopierenMeldetDenNamenAlsVorhanden()
        ' Copying the selected name into Namen collides with an existing file, so it is shown in
        ' red with a message and stored as D_Namen.
        F.mnuEkopieren.PerformClick()
        Assert.Equal("Flansch 4xM8", F.Namen.Text)
        Assert.Equal(Drawing.Color.Red, F.Namen.ForeColor)
        Assert.Equal("Der Zeichnungsname schon ist vorhanden", F.ErstellenAnzeige.Text)
        Assert.Equal("Flansch 4xM8", Reg.Lesen(Bohrbild3D.Key, "D_Namen"))
    End Sub

    <Fact>
    Public Sub VerzeichnisWechselnLiestDenNeuenOrdner()
        Dim Neu As String = Ordner & "Neu"
        Directory.CreateDirectory(Neu)
        ' An empty DWG is enough here, because the list is checked only by file name.
        File.WriteAllText(Neu & "\Winkel 2xD10.DWG", "")
        Bedienen(Sub(Fenster)
                     ' Mono: das Fenster des Ordnerdialogs hält den Dialog im Feld "owner".
                     Dim Dialog = TryCast(Fenster.GetType.GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(Fenster), FolderBrowserDialog)
                     If Dialog Is Nothing Then Exit Sub
                     Dialog.SelectedPath = Neu
                     ' With ?., windows without that field give Nothing and are passed over.
                     Fenster.DialogResult = DialogResult.OK
                 End Sub, Sub() F.mnuEzpWechseln.PerformClick())
        ' The chosen folder is stored with a trailing backslash under Pfad/DWG3D.
        Assert.Equal(Neu & "\", Reg.Lesen("Pfad", "DWG3D"))
        Assert.Equal({"Winkel 2xD10"}, Liste)
    End Sub

    <Fact>
    Public Sub DownloadLädtBohrbilderOhneUnterordnerInDenOrdner()
        ' The trailing backslash is trimmed so that Path.Combine builds a subfolder of the test
        ' folder.
        Dim Server As String = Path.Combine(Ordner.TrimEnd("\"c), "Server")
        Dim Bib As String = Path.Combine(Server, "home", "Bibliothek", "BB", "Lochkreise")
        Directory.CreateDirectory(Bib)
        File.WriteAllText(Path.Combine(Bib, "Lochkreis 6xM10.DWG"), "")
        File.WriteAllText(Path.Combine(Bib, "Lochkreis 6xM10.TXT"), "BB|Gewinde|M10")
        SftpServer("start", Server)
        Try
            Bedienen(Sub(Fenster)
                         Dim Bibliothek = TryCast(Fenster, OnlineBibliothek)
                         If Bibliothek Is Nothing Then Exit Sub
                         Bibliothek.Liste.SetItemChecked(0, True)
                         Bibliothek.Laden.PerformClick()
                         Bibliothek.Close()
                     End Sub, Sub() F.mnuTsOnlineBil.PerformClick())
        Finally
            Strato.Schliesen()
            SftpServer("stop", Server)
        End Try
        Assert.Equal("BB|Gewinde|M10", File.ReadAllText(Ordner & "Lochkreis 6xM10.TXT"))
        WartenBis(Function() Liste.Contains("Lochkreis 6xM10"))
        Assert.Equal({"Flansch 4xM8", "Lochkreis 6xM10", "Platte 2xD10"}, Liste)
    End Sub

    <Fact>
    Public Sub HilfsUndMittellinienSchaltenIhreLayer()
        ZeichnungÖffnen("LAYER" & vbTab & "Name=07-HILFSLINIE______01", "LAYER" & vbTab & "Name=05-MITTELLINIE_____01")
        Dim Hilfslinie As AcadLayer = BCadObj.ActiveDocument.Layers.Item("07-HILFSLINIE______01")
        Dim Mittellinie As AcadLayer = BCadObj.ActiveDocument.Layers.Item("05-MITTELLINIE_____01")
        ' Each checkbox is expected to switch on its own layer.
        F.Ha.Checked = True
        Assert.True(Hilfslinie.LayerOn)
        F.Ha.Checked = False
        F.Ma.Checked = True
        ' Unchecking Ha turns its layer off again.
        Assert.False(Hilfslinie.LayerOn)
        Assert.True(Mittellinie.LayerOn)
        ' The final states are stored as strings under Einstellungen: Ha3D "False" and Ma3D
        ' "True".
        Assert.Equal({"False", "True"}, {Reg.Lesen("Einstellungen", "Ha3D"), Reg.Lesen("Einstellungen", "Ma3D")})
    End Sub
End Class
