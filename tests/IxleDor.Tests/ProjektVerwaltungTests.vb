''' <summary>
''' ProjektVerwaltung (V_OE): jede Aufgabe über das Standardfenster und seine Handler, in einer
''' Projektwurzel, die der Test anlegt: "Projekt A" mit Flansch (mit Vorschaubild), Lager und Welle,
''' "Projekt B" mit Deckel.
''' </summary>
Public Class ProjektVerwaltungTests
    Implements IDisposable

    Private Const Key As String = ProjektVerwaltung.Key
    Private ReadOnly Wurzel As String = Path.Combine(Path.GetTempPath(), "PVTest" & Guid.NewGuid.ToString("N"))
    Private ReadOnly A As String = Path.Combine(Wurzel, "Projekt A")
    Private ReadOnly Registry As New RegistrySicherung
    Private F As ProjektVerwaltung

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(Wurzel, "Projekt B"))
        Directory.CreateDirectory(A)
        For Each Datei In {Path.Combine(A, "Flansch.dwg"), Path.Combine(A, "Lager.dwg"), Path.Combine(A, "Welle.dwg"), Path.Combine(Wurzel, "Projekt B", "Deckel.dwg")}
            File.WriteAllText(Datei, "")
        Next
        Using Bild As New Drawing.Bitmap(8, 8)
            Bild.Save(Path.Combine(A, "Flansch.WMF"), Drawing.Imaging.ImageFormat.Png)
        End Using
        Reg.Schreiben(Key, "ProjektPfad", Wurzel & "\")
        Reg.Schreiben(Key, "Projekt", "Projekt A")
        Öffnen()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Aufräumen()
        ZeichnungenSchließen(Wurzel)
        Directory.Delete(Wurzel, True)
        Registry.Dispose()
    End Sub

    Private Sub Öffnen()
        F = IxleDor.My.MyProject.Forms.ProjektVerwaltung
        F.Show()
        Warten()
    End Sub

    ''' <summary>Führt Aktion aus und beantwortet dabei jede Meldung mit Antwort und jede Eingabe (InputBox) mit Text.</summary>
    Private Shared Sub Antworten(Antwort As DialogResult, Text As String, Aktion As Action)
        Bedienen(Sub(Fenster)
                     If Fenster.GetType.Name = "MessageBoxForm" Then
                         Fenster.DialogResult = Antwort
                     ElseIf Fenster.AcceptButton IsNot Nothing AndAlso Fenster.Controls.OfType(Of TextBox).Any Then
                         Fenster.Controls.OfType(Of TextBox).First.Text = Text
                         Fenster.AcceptButton.PerformClick()
                     End If
                 End Sub, Aktion)
    End Sub

    Private Function Namen() As String()
        Return F.L1.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells("L1_DateiNamen").Value)).ToArray
    End Function

    Private Sub Wählen(Zeichnung As String)
        F.L1.CurrentCell = F.L1.Rows.Cast(Of DataGridViewRow).First(Function(R) CStr(R.Cells("L1_DateiNamen").Value) = Zeichnung).Cells("L1_DateiNamen")
        Warten()
    End Sub

    ''' <summary>Ordner, Liste und PV.DBF nennen dieselben Zeichnungen.</summary>
    Private Sub PrüfenGleich(ParamArray Zeichnungen As String())
        Array.Sort(Zeichnungen)
        Assert.Equal(Zeichnungen, Directory.GetFiles(A).Where(Function(D) Path.GetExtension(D).ToLower = ".dwg").Select(Function(D) Path.GetFileNameWithoutExtension(D)).OrderBy(Function(D) D).ToArray)
        Assert.Equal(Zeichnungen, Namen().OrderBy(Function(D) D).ToArray)
        Dim Zeilen = File.ReadAllLines(Path.Combine(A, "PV.DBF"))
        Assert.Equal("Do not change it!||Sample Tooling||" & Zeichnungen.Length, Zeilen(0))
        Assert.Equal(Zeichnungen, Zeilen.Skip(1).Select(Function(Z) Z.Replace("||", "|").Split("|"c)(1)).OrderBy(Function(D) D).ToArray)
    End Sub

#Region "Projekte und Zeichnungen"
    <Fact>
    Public Sub ZeigtProjekteZeichnungenSortierungUndVorschau()
        Assert.True(F.Visible)
        Assert.Equal({"Projekt A", "Projekt B"}, F.L0.Nodes.Cast(Of TreeNode).Select(Function(N) N.Text).ToArray)
        Assert.Equal("Projekt A", F.L0.SelectedNode.Text)
        PrüfenGleich("Flansch", "Lager", "Welle")
        Assert.Equal({"Flansch", "Lager", "Welle"}, Namen())
        Assert.Equal(Wurzel & "\Projekt A\Flansch", F.VorSchauBild.Tag)
        Assert.NotNull(F.VorSchauBild.Image)

        Auslösen(F.L1, "ColumnHeaderMouseClick", New DataGridViewCellMouseEventArgs(F.L1_DateiNamen.Index, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
        Assert.Equal({"Welle", "Lager", "Flansch"}, Namen())
        Assert.Equal(1, CInt(Reg.Lesen(Key, "L1SortRichtung")))

        F.L0.SelectedNode = F.L0.Nodes("Projekt B") : Warten()
        Assert.Equal({"Deckel"}, Namen())
        Assert.Equal("Projekt B", Reg.Lesen(Key, "Projekt"))
        Assert.Null(F.VorSchauBild.Image)
    End Sub

    <Fact>
    Public Sub NeuesProjektEbeneUmbenennenUndLöschen()
        Antworten(DialogResult.OK, "Projekt C", Sub() F.L0_Ts_NeuesProjekt.PerformClick())
        Assert.True(Directory.Exists(Path.Combine(Wurzel, "Projekt C")))
        Assert.Equal("Projekt C", F.L0.SelectedNode.FullPath)
        Assert.Equal("Do not change it!||Sample Tooling||0", File.ReadAllLines(Path.Combine(Wurzel, "Projekt C", "PV.DBF"))(0))

        Antworten(DialogResult.OK, "Teil 1", Sub() F.L0_Ts_NeueProjektEbene.PerformClick())
        Assert.True(Directory.Exists(Path.Combine(Wurzel, "Projekt C", "Teil 1")))
        Assert.Equal("Projekt C\Teil 1", F.L0.SelectedNode.FullPath)

        Antworten(DialogResult.OK, "Teil 2", Sub() F.L0_Ts_Umbenennen.PerformClick())
        Assert.False(Directory.Exists(Path.Combine(Wurzel, "Projekt C", "Teil 1")))
        Assert.True(Directory.Exists(Path.Combine(Wurzel, "Projekt C", "Teil 2")))
        Assert.Equal("Projekt C\Teil 2", Reg.Lesen(Key, "Projekt"))

        F.L0.SelectedNode = F.L0.Nodes("Projekt C") : Warten()
        Antworten(DialogResult.Yes, "", Sub() F.L0_Ts_Löschen.PerformClick())
        Assert.False(Directory.Exists(Path.Combine(Wurzel, "Projekt C")))
        Assert.Equal({"Projekt A", "Projekt B"}, F.L0.Nodes.Cast(Of TreeNode).Select(Function(N) N.Text).ToArray)
    End Sub

    <Fact>
    Public Sub NeueWurzelZeigtIhreProjekteAuchNachDemÖffnen()
        Dim Neu = Path.Combine(Wurzel, "Projekt B")
        F.Close() : Warten()
        Reg.Schreiben(Key, "ProjektPfad", Neu)
        Directory.CreateDirectory(Path.Combine(Neu, "Unterprojekt"))
        Öffnen()
        Assert.Equal({"Unterprojekt"}, F.L0.Nodes.Cast(Of TreeNode).Select(Function(N) N.Text).ToArray)
        Assert.Equal(Neu & "\Unterprojekt\", F.L0_GewähltesProjektVerzeichnis())
    End Sub

    <Fact>
    Public Sub ProjektbeispieleVomErstenStartStehenGleichImBaum()
        Dim Server = Path.Combine(Wurzel, "Server")
        Dim Beispiel = Path.Combine(Server, "home", "Bibliothek", "PM", "Beispiel")
        Directory.CreateDirectory(Beispiel)
        File.WriteAllText(Path.Combine(Beispiel, "Platte.dwg"), "")
        F.Close() : Warten()
        Reg.Schreiben(Key, "ProjektPfad", Path.Combine(Wurzel, "Leer") & "\")
        Dim Gefragt As Boolean
        SftpServer("start", Server)
        Try
            Bedienen(Sub(Fenster)
                         If Fenster.GetType.Name = "MessageBoxForm" Then Fenster.DialogResult = If(Gefragt, DialogResult.No, DialogResult.Yes) : Gefragt = True
                         If Not TypeOf Fenster Is OnlineBibliothek Then Exit Sub
                         CType(Fenster, OnlineBibliothek).Liste.SetItemChecked(0, True)
                         CType(Fenster, OnlineBibliothek).Laden.PerformClick()
                         Fenster.Close()
                     End Sub, AddressOf Öffnen)
        Finally
            Strato.Schliesen()
            SftpServer("stop", Server)
        End Try
        Assert.Equal({"Beispiel"}, F.L0.Nodes.Cast(Of TreeNode).Select(Function(N) N.Text).ToArray)
        Assert.Equal({"Platte"}, Namen())
    End Sub
#End Region

#Region "Zeichnungen"
    <Fact>
    Public Sub UmbenennenKopierenUndLöschenHaltenOrdnerListeUndDatenbankGleich()
        Wählen("Flansch")
        Antworten(DialogResult.OK, "Flansch 2", Sub() F.L1_Ts_Umbenennen.PerformClick())
        Assert.True(File.Exists(Path.Combine(A, "Flansch 2.WMF")))
        PrüfenGleich("Flansch 2", "Lager", "Welle")

        Wählen("Welle")
        Antworten(DialogResult.OK, "Welle Kopie", Sub() F.L1_Ts_Kopieren.PerformClick())
        PrüfenGleich("Flansch 2", "Lager", "Welle", "Welle Kopie")
        Assert.Equal("Welle Kopie", F.DB_PosLesen(A & "\")(3))

        Wählen("Lager")
        Antworten(DialogResult.Yes, "", Sub() F.L1_Ts_Löschen.PerformClick())
        PrüfenGleich("Flansch 2", "Welle", "Welle Kopie")
        Assert.False(File.Exists(Path.Combine(A, "PV.DBL")))
    End Sub

    <Fact>
    Public Sub NeueZeichnungAusVorlage()
        Reg.Schreiben("Pfad", "ProgrammDaten", Wurzel & "\")
        File.WriteAllText(Path.Combine(Wurzel, "Blech.dwt"), "Vorlage")
        Try
            Wählen("Welle")
            Bedienen(Sub(Fenster) If TypeOf Fenster Is ProjektverwaltungNeuErstellenDWT Then CType(Fenster, ProjektverwaltungNeuErstellenDWT).OK_Button.PerformClick(),
                     Sub() F.L1_Ts_DWT.PerformClick())
            Assert.Equal("Vorlage", File.ReadAllText(Path.Combine(A, "Blech_0001.dwg")))
            PrüfenGleich("Blech_0001", "Flansch", "Lager", "Welle")
            F.TabOp.SelectedTab = F.TabOpDatenbank
            F.mo_OK.PerformClick() : Warten()
            PrüfenGleich("Blech_0001", "Flansch", "Lager", "Welle")
        Finally
            ' The dialog stays as the default instance; its list is let go without storing a selection.
            IxleDor.My.MyProject.Forms.ProjektverwaltungNeuErstellenDWT.aktuall = False
            IxleDor.My.MyProject.Forms.ProjektverwaltungNeuErstellenDWT = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub ÖffnenSchließenEinfügenUndKonstruktionselementImCad()
        Wählen("Welle")
        Dim Datei = Wurzel & "\Projekt A\Welle.dwg"
        F.L1_Ts_Öffnen.PerformClick() : Warten()
        Assert.Equal(3S, Fu.IstDateiGeöffnet(Datei))
        For Each Knopf In {F.L1_Ts_Einfügen, F.L1_Ts_EinfügenMB, F.L1_Ts_KonstruktionsElementHinzu, F.L1_Ts_KonstruktionsElementAktualisieren}
            Knopf.PerformClick() : Warten()
        Next
        Dim Befehle = String.Join(vbLf, Definitionen.BCadObj.ActiveDocument.Befehle)
        Assert.Contains("""_.-INSERT"" """ & Datei.Replace("\", "/") & """", Befehle)
        Assert.Contains("(chr 34) """ & Datei.Replace("\", "/") & """ (chr 34)", Befehle)
        Assert.Contains("""_.-XREF"" ""_A"" """ & Datei.Replace("\", "/") & """", Befehle)
        Assert.Contains("""_.-XREF"" ""_R"" ""Welle""", Befehle)
        F.L1_Ts_Schließen.PerformClick() : Warten()
        Assert.Equal(1S, Fu.IstDateiGeöffnet(Datei))
    End Sub

    <Fact>
    Public Sub DatenBearbeitenImDwgDatenEditor()
        Wählen("Lager")
        Antworten(DialogResult.No, "", Sub() F.L1_Ts_Edit.PerformClick())
        Try
            Assert.True(IxleDor.My.MyProject.Forms.DwgDatenEditor.Visible)
            Assert.Equal(Path.Combine(A, "Lager.dwg"), Definitionen.BCadObj.ActiveDocument.FullName)
        Finally
            Antworten(DialogResult.No, "", Sub() IxleDor.My.MyProject.Forms.DwgDatenEditor.Close())
        End Try
    End Sub

    <Fact>
    Public Sub DreiDDruckGibtDieExportierteDateiDemProgramm()
        Reg.Schreiben(Key, "3dDrucker", "/usr/bin/touch")
        Wählen("Welle")
        F.L1_Ts_3dDruck.PerformClick()
        Dim Stl = Path.Combine(A, "Welle.stl")
        For i = 1 To 50
            If File.Exists(Stl) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.True(File.Exists(Stl))
        Assert.Contains("_.STLOUT", String.Join(vbLf, Definitionen.BCadObj.ActiveDocument.Befehle))
    End Sub

    <Fact>
    Public Sub AbblendenSetztXDWGFADECTL()
        ZeichnungÖffnen(Path.Combine(A, "Welle.dwg"))
        F.XDWGFADECTL.Value = 30
        Auslösen(F.XDWGFADECTL, "Scroll", EventArgs.Empty)
        Assert.Equal(30, CInt(Reg.Lesen(Key, "XDWGFADECTL")))
        Assert.Equal(30, CInt(Definitionen.BCadObj.ActiveDocument.GetVariable("XDWGFADECTL")))
    End Sub

    <Fact>
    Public Sub SperrdateiMarkiertIhreZeichnung()
        File.WriteAllText(Path.Combine(A, "Lager.DWL2"), "<whoami><username>Anna</username></whoami>")
        Dim Zeile = F.L1.Rows.Cast(Of DataGridViewRow).First(Function(R) CStr(R.Cells("L1_DateiNamen").Value) = "Lager")
        ' Rot gilt erst, wenn die Liste den Namen von Lager rot neu zeichnet.
        Dim Rot As Boolean
        AddHandler F.L1.CellPainting, Sub(s, e) Rot = Rot OrElse (e.RowIndex = Zeile.Index AndAlso e.ColumnIndex = F.L1_DateiNamen.Index AndAlso e.CellStyle.ForeColor = Drawing.Color.Red AndAlso e.ClipBounds.IntersectsWith(e.CellBounds))
        WartenBis(Function() Rot)
        Assert.True(Rot)
        Assert.Equal("Anna", Zeile.Cells("L1_S").ToolTipText)
    End Sub

    <Fact>
    Public Sub VorschaubildErstellenUndLöschen()
        Wählen("Flansch")
        F.L1_Ts_Öffnen.PerformClick()
        F.TS_VSB_Erstellen.PerformClick() : Warten()
        Assert.Contains("""_.WMFOUT"" """ & (Wurzel & "\Projekt A\Flansch").Replace("\", "/") & ".WMF""", String.Join(vbLf, Definitionen.BCadObj.ActiveDocument.Befehle))
        F.TS_VSB_Löschen.PerformClick() : Warten()
        Assert.False(File.Exists(Path.Combine(A, "Flansch.WMF")))
        Assert.Null(F.VorSchauBild.Image)
    End Sub
#End Region

#Region "Optionen"
    <Fact>
    Public Sub SucheFindetDenZweitenTreffer()
        F.OpSuchListe.Text = "e"
        F.OpSuchWei.PerformClick() : Warten()
        Assert.Equal("Lager", F.L1.SelectedRows(0).Cells("L1_DateiNamen").Value)
        F.OpSuchWei.PerformClick() : Warten()
        Assert.Equal("Welle", F.L1.SelectedRows(0).Cells("L1_DateiNamen").Value)
        F.OpSuchVor.PerformClick() : Warten()
        Assert.Equal("Lager", F.L1.SelectedRows(0).Cells("L1_DateiNamen").Value)
    End Sub

    <Fact>
    Public Sub SpalteBleibtNachDemÖffnenVerstecktUndWirdWiederGezeigt()
        Dim Zeile = 1 ' L2 lists L1's columns from L1_DateiNamen on
        Auslösen(F.L2, "CellClick", New DataGridViewCellEventArgs(0, Zeile))
        Assert.False(F.L1_CadBezeichnung1.Visible)
        F.Close() : Warten()
        Öffnen()
        Assert.False(F.L1_CadBezeichnung1.Visible)
        Assert.False(CBool(F.L2.Rows(Zeile).Cells("SP1").Value))
        Auslösen(F.L2, "CellClick", New DataGridViewCellEventArgs(0, Zeile))
        Assert.True(F.L1_CadBezeichnung1.Visible)
        Assert.True(CBool(Reg.Lesen(Key, "Spalte_L1_CadBezeichnung1")))
    End Sub

    <Fact>
    Public Sub DatenbankWirdAusDenZeichnungenNeuErstellt()
        File.WriteAllText(Path.Combine(A, "Nabe.dwg"), "")
        F.TabOp.SelectedTab = F.TabOpDatenbank
        F.mo_OK.PerformClick() : Warten()
        PrüfenGleich("Flansch", "Lager", "Nabe", "Welle")
    End Sub

    <Fact>
    Public Sub BereinigungEntferntNurDieGewähltenArten()
        For Each Datei In {"Welle.bak", "Alt.WMF", "Fehler.log"}
            File.WriteAllText(Path.Combine(A, Datei), "")
        Next
        F.TabOp.SelectedTab = F.TabOpDateien
        F.Wahl_0.Checked = True
        F.Wahl_3.Checked = True
        Assert.Contains("   Welle.bak", F.OP_DateienInfo.Items.Cast(Of String))
        Assert.Contains("   Alt.WMF", F.OP_DateienInfo.Items.Cast(Of String))
        Assert.DoesNotContain("   Fehler.log", F.OP_DateienInfo.Items.Cast(Of String))
        Antworten(DialogResult.Yes, "", Sub() F.BereinigungStart.PerformClick())
        Assert.False(File.Exists(Path.Combine(A, "Welle.bak")))
        Assert.False(File.Exists(Path.Combine(A, "Alt.WMF")))
        Assert.True(File.Exists(Path.Combine(A, "Fehler.log")))
        Assert.True(File.Exists(Path.Combine(A, "Flansch.WMF")))
    End Sub
#End Region
End Class
