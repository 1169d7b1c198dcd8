Partial Public Class ProjektVerwaltung
    Inherits System.Windows.Forms.Form

#Region "Fenster"

    ''' <summary>
    ''' The settings named here are the ones this class reads back through Reg.Lesen(Key, ...), for
    ''' example "L1Sort", "HintergrundFarbe" and "3dDrucker". They are all listed before any of them
    ''' is read further down in Load.
    ''' </summary>
    Private Sub ProjektVerwaltung_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reg.Vorgabe(Key, "L", 0) 'Vorgaben
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 850)
        Reg.Vorgabe(Key, "Wmax", 1180)
        Reg.Vorgabe(Key, "Hmin", 535)
        Reg.Vorgabe(Key, "Hmax", 535)
        Reg.Vorgabe(Key, "TsErw", True)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "SC2", 251)
        Reg.Vorgabe(Key, "SC3", 300)
        ' The projects' root starts from the "DWG" value of the "Pfad" section. ProjektPfad adds a
        ' single trailing "\" when it reads the value back.
        Reg.Vorgabe(Key, "ProjektPfad", Reg.Lesen("Pfad", "DWG"))   ' Wurzel der Projektordner
        Reg.Vorgabe(Key, "Projekt", "")                             ' FullPath des gewählten Knotens
        Reg.Vorgabe(Key, "L1Sort", "L1_DateiNamen")
        Reg.Vorgabe(Key, "L1SortRichtung", 0)
        Reg.Vorgabe(Key, "TabOp", 0)
        Reg.Vorgabe(Key, "moCad", 1)
        Reg.Vorgabe(Key, "moBild", 2)
        Reg.Vorgabe(Key, "OpSuchListe", "")
        Reg.Vorgabe(Key, "OpSuchNurSichtbare", False)
        Reg.Vorgabe(Key, "BildEin", True)
        Reg.Vorgabe(Key, "VerzeichnisEin", True)
        Reg.Vorgabe(Key, "IconGröße", 10)
        Reg.Vorgabe(Key, "XDWGFADECTL", 50)
        Reg.Vorgabe(Key, "3dDrucker", "")
        Reg.Vorgabe(Key, "HintergrundFarbe", 0)
        Reg.Vorgabe(Key, "WieAngezeigt", 0)
        Reg.Vorgabe(Key, "NurModel", True)
        Reg.Vorgabe(Key, "ZoomGrenzen", True)
        Reg.Vorgabe(Key, "Layout", "")
        Reg.Vorgabe(Key, "L1Ausrichten", 0)
        ' One "Spalte_" entry is made for each name in LI. These are the same names that
        ' DB_DateiInListeAnzeigen and DB_DateiVonAnzeigeErstellen use to address L1's cells.
        For Each Spalte As String In LI
            Reg.Vorgabe(Key, "Spalte_" & Spalte, True)
        Next
        ' Seven entries are made, "Wahl_0" to "Wahl_6".
        For i = 0 To 6
            Reg.Vorgabe(Key, "Wahl_" & i, False)
        Next

        Me.Text = Sp.ZPv(0) & Programm.Überschrift
        L1Meldung.Text = Sp.ZPv(3)
        L1_S.HeaderText = ""
        L1.Columns("L1_DateiNamen").HeaderText = Sp.ZPv(34)
        ' With i = 1 the column LI(1) gets Sp.DE(25), and with i = 11 LI(11) gets Sp.DE(35). LI(0)
        ' keeps the header from L1_DateiNamen set just above, which is its name as the reader
        ' pairs LI(0) with the file's second field.
        For i = 1 To 11 ' Sp.DE(25 … 35) sind die Felder ZK_BN1 … ZK_BE des Schriftkopfs
            L1.Columns(LI(i)).HeaderText = Sp.DE(24 + i)
        Next
        TabOpSuchen.Text = Sp.ZPv(28)
        TabOpVorschaubild.Text = Sp.ZPv(29)
        TabOpProgramm.Text = Sp.ZPv(30)
        TabOpSpalten.Text = Sp.ZPv(31)
        TabOpDatenbank.Text = Sp.ZPv(32)
        TabOpDateien.Text = Sp.ZPv(33)
        OptionenTexteSetzen()

        ' The window stays hidden while the captions, tooltips and layout are set.
        ' Fu.FensterAnpassen at the end of Load is the last call made.
        Me.Visible = False 'Einstellen
        ' The "mTT" value of the "Einstellungen" section switches the tooltips of every toolbar
        ' button, the preview and the menu items on or off together. It also sets whether the
        ' control box is shown.
        If Reg.Lesen("Einstellungen", "mTT") Then
            Me.ControlBox = True
            TT.Active = True
            L0_Ts_NeuesProjekt.ToolTipText = Sp.ZPv(4)
            L0_Ts_NeueProjektEbene.ToolTipText = Sp.ZPv(5)
            L0_Ts_Umbenennen.ToolTipText = Sp.ZPv(6)
            L0_Ts_Löschen.ToolTipText = Sp.ZPv(7)
            L0_Ts_ProjektPfadÄndern.ToolTipText = Sp.ZPv(8)
            L0_Ts_Download.ToolTipText = Sp.OB(0) & vbNewLine & Sp.ZPv(9)
            L1_Ts_Öffnen.ToolTipText = Sp.ZPv(10)
            L1_Ts_Schließen.ToolTipText = Sp.ZPv(11)
            L1_Ts_Umbenennen.ToolTipText = Sp.ZPv(12)
            L1_Ts_Löschen.ToolTipText = Sp.ZPv(13)
            L1_Ts_DWT.ToolTipText = Sp.ZPv(14)
            L1_Ts_Kopieren.ToolTipText = Sp.ZPv(15)
            L1_Ts_Anlegen.ToolTipText = Sp.ZPv(16)
            L1_Ts_BaugruppeAnlegen.ToolTipText = Sp.ZPv(17)
            L1_Ts_KonstruktionsElementHinzu.ToolTipText = Sp.ZPv(18)
            L1_Ts_KonstruktionsElementAktualisieren.ToolTipText = Sp.ZPv(19)
            L1_Ts_Einfügen.ToolTipText = Sp.ZPv(20)
            L1_Ts_EinfügenMB.ToolTipText = Sp.ZPv(21)
            L1_Ts_Edit.ToolTipText = Sp.ZPv(22)
            L1_Ts_Suchen.ToolTipText = Sp.ZPv(23)
            L1_Ts_3dDruck.ToolTipText = Sp.ZPv(24)
            TS_VSB_Erstellen.ToolTipText = Sp.ZPv(25)
            TS_VSB_Löschen.ToolTipText = Sp.ZPv(26)
            TS_VSB_Einstellugen.ToolTipText = Sp.ZPv(27)
            TT.SetToolTip(VorSchauBild, Sp.Alle(67))
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            Me.ControlBox = False
            TT.Active = False
        End If
        ' The toolbars show their images only; the designer's texts are names, not captions.
        For Each Leiste As ToolStrip In {L0_Ts, L1_Ts, VSB_TS}
            For Each Knopf As ToolStripItem In Leiste.Items
                Knopf.Text = Knopf.ToolTipText
            Next
        Next

        ' The two check marks are restored from the settings before FensterAnpassen runs.
        ' mnuTsErw_Click reads its check mark to decide whether the window is expanded.
        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")
        ' The splitters SC1 to SC3 are set by FensterAnpassen (their names are the keys).
        TabOp.SelectedIndex = CInt(Reg.Lesen(Key, "TabOp"))
        OptionenEinlesen()

        ' aktuall stays False until Shown has filled the tree, so the selection made there is not
        ' taken for a user's choice.
        Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, "")
    End Sub
    Private Sub ProjektVerwaltung_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Showing the window in Load (FensterAnpassen) and Show afterwards may both raise Shown.
        If aktuall Then Exit Sub
        ' L0_ProjekteEinlesen selects the stored project while aktuall is False, so L0_AfterSelect
        ' does nothing. ProjektAnzeigen is therefore called explicitly just below.
        L0_ProjekteEinlesen()
        ' From here on, DBL_VerzeichnisPrüfen_Deleted reloads the list when a lock file in the
        ' project disappears.
        DBL_Event_Ausführen = True
        ProjektAnzeigen()
        BereinigungAnzeigen()
        ' Only now do the Move, Resize, splitter, tab and selection handlers start storing or
        ' reacting. A second Shown is also ignored from this point.
        aktuall = True
    End Sub
    Private Sub ProjektVerwaltung_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("projektverwaltung.html")
    End Sub
    Private Sub ProjektVerwaltung_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' aktuall goes to False first, so the moves and resizes during closing are not written
        ' back. Both watchers are switched off so that no file event reaches the form while it is
        ' being torn down.
        aktuall = False
        DWL_VerzeichnisPrüfen.EnableRaisingEvents = False
        DBL_VerzeichnisPrüfen.EnableRaisingEvents = False
        Fu.StarteBefehl(Me, Nothing)
    End Sub
    Private Sub ProjektVerwaltung_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Fu.SchließePmKomplett()
    End Sub
    ''' <summary>
    ''' Moves are handed on only once Shown has finished, so the placement done during Load is not
    ''' treated as a user's move.
    ''' </summary>
    Private Sub ProjektVerwaltung_Move(sender As Object, e As EventArgs) Handles Me.Move
        If aktuall Then Fu.FormMove(Me)
    End Sub
    ''' <summary>
    ''' SC1's splitter is stored through the same call as the window size. SC2 and SC3 have their
    ''' own handlers, which write their distances directly.
    ''' </summary>
    Private Sub ProjektVerwaltung_Resize(sender As Object, e As EventArgs) Handles Me.Resize, SC1.SplitterMoved
        If aktuall Then resizeUndSplitterSichern(Me, Key)
    End Sub
    Private Sub SC2_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC2.SplitterMoved
        If aktuall Then Reg.Schreiben(Key, "SC2", SC2.SplitterDistance)
    End Sub
    Private Sub SC3_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC3.SplitterMoved
        If aktuall Then Reg.Schreiben(Key, "SC3", SC3.SplitterDistance)
    End Sub
    ''' <summary>
    ''' Only a tab the user chooses is stored. Choosing the preview tab fills the layout list, and
    ''' choosing the files tab refreshes the clean-up view.
    ''' </summary>
    Private Sub TabOp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabOp.SelectedIndexChanged
        If aktuall Then
            Reg.Schreiben(Key, "TabOp", TabOp.SelectedIndex)
            If TabOp.SelectedTab Is TabOpVorschaubild Then ListeLayoutFüllen()
            If TabOp.SelectedTab Is TabOpDateien Then BereinigungAnzeigen()
        End If
    End Sub
    ''' <summary>
    ''' Moving the mouse over any of these controls passes the form to Fu.FormVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles SC1.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove,
        L0.MouseMove, L1.MouseMove, L1_Ts.MouseMove, VorSchauBild.MouseMove, L2.MouseMove, L2_Ts.MouseMove
        Fu.FormVordergrund(Me)
    End Sub
    ''' <summary>
    ''' A click does something only while a preview image is shown. The picture box's Tag and
    ''' background colour are passed on.
    ''' </summary>
    Private Sub VorSchauBild_Click(sender As Object, e As EventArgs) Handles VorSchauBild.Click
        If VorSchauBild.Image IsNot Nothing Then Fu.ZoomBildAnzeigen(VorSchauBild.Tag, VorSchauBild.BackColor)
    End Sub
#End Region

#Region "mnuT"
    ''' <summary>
    ''' The check mark is stored only after Shown, but mnuTsFix_Click stores its mark at any time.
    ''' The letter "E" or "F" tells FensterAnpassen which of the two menu items changed.
    ''' </summary>
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, "E")
        End If
    End Sub
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, "F")
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is False while the window is minimized, so the Move and Resize events this
        ' raises do not store the minimized size and position. It is set back to True at once,
        ' which assumes the window was already shown.
        aktuall = False : Me.WindowState = FormWindowState.Minimized : aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("projektverwaltung.html")
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub
#End Region

#Region "L0 Projekte"

    ''' <summary>
    ''' Folder of the project chosen in L0, ending in "\". With no project chosen it is the root of
    ''' the projects, so the callers always get a folder.
    ''' </summary>
    Public Function L0_GewähltesProjektVerzeichnis() As String
        ' With nothing selected the root is returned, which is "" when no root is set. Callers
        ' test the folder with Directory.Exists before using it.
        If L0.SelectedNode Is Nothing Then Return ProjektPfad()
        ' FullPath joins the node texts with L0.PathSeparator, which L0_ProjekteEinlesen sets to
        ' "\". So root "D:\Proj\" and nodes "Kunde" > "Achse" give "D:\Proj\Kunde\Achse\".
        Return ProjektPfad() & L0.SelectedNode.FullPath & "\"
    End Function
    ''' <summary>Root of the projects from the settings, with one trailing "\".</summary>
    Private Function ProjektPfad() As String
        ' Appending "" turns a missing setting into an empty string before the test below.
        Dim Pfad As String = Reg.Lesen(Key, "ProjektPfad") & ""
        If Pfad = "" Then Return ""
        ' Any number of trailing backslashes is reduced to one. For example, "D:\Proj\\" becomes
        ' "D:\Proj" and then "D:\Proj\".
        Return Pfad.TrimEnd("\"c) & "\"
    End Function
    Private Sub L0_ProjekteEinlesen()
        ' The caller's aktuall is kept and restored at the end. Clearing and selecting nodes in
        ' between then raises no L0_AfterSelect work, whether this runs from Shown, after a delete
        ' or after the root has changed.
        Dim Merker As Boolean = aktuall
        Dim Pfad As String = ProjektPfad()
        aktuall = False
        L0.Nodes.Clear()
        L0.PathSeparator = "\"
        Try
            ' The root is created when it is missing. A failure here is caught, and the
            ' Directory.Exists test below then shows the message in place of a tree.
            If Pfad <> "" Then Directory.CreateDirectory(Pfad)
        Catch ex As Exception
        End Try
        If Pfad = "" OrElse Not Directory.Exists(Pfad) Then
            L0Meldung.Text = Sp.ZPv(1)
            L0Meldung.Visible = True
        Else
            L0Meldung.Visible = False
            ' Each node is added with its folder name as both key and text. The key lookups of the
            ' stored project below depend on this.
            L0_KnotenEinlesen(L0.Nodes, Pfad)
            ' The stored project is chosen again; if it is gone, the first one is taken.
            Dim Knoten As TreeNode = Nothing
            Dim Ebene As TreeNodeCollection = L0.Nodes
            ' The stored FullPath is split at "\" and followed one level at a time. For
            ' "Kunde\Achse", the walk selects Kunde and then its child Achse. If Achse is gone, it
            ' stops at Kunde, so the deepest part still present is chosen.
            For Each Teil In (Reg.Lesen(Key, "Projekt") & "").Split("\"c)
                ' An empty stored value splits into a single empty part. The walk ends at once and
                ' falls back to the first top-level node.
                If Teil = "" OrElse Not Ebene.ContainsKey(Teil) Then Exit For
                Knoten = Ebene(Teil) : Ebene = Knoten.Nodes
            Next
            ' The first node is used only if not even the top level of the stored path exists.
            ' With no folders at all, Knoten stays Nothing and nothing is selected.
            If Knoten Is Nothing AndAlso L0.Nodes.Count > 0 Then Knoten = L0.Nodes(0)
            L0.SelectedNode = Knoten
            ' The path actually chosen is stored again, so a project that has vanished is replaced
            ' in the settings by the one now shown.
            Reg.Schreiben(Key, "Projekt", If(Knoten Is Nothing, "", Knoten.FullPath))
        End If
        aktuall = Merker
    End Sub
    Private Sub L0_KnotenEinlesen(Knoten As TreeNodeCollection, Verzeichnis As String)
        ' Subfolders are added recursively, sorted alphabetically at each level,
        ' case-insensitively in the current culture. Files in the folders are not read here.
        Dim Ordner = Directory.GetDirectories(Verzeichnis)
        Array.Sort(Ordner, StringComparer.CurrentCultureIgnoreCase)
        For Each Unterordner In Ordner
            ' Trailing separators are trimmed so that GetFileName returns the last folder name and
            ' not an empty string.
            Dim Namen As String = Path.GetFileName(Unterordner.TrimEnd("\"c, "/"c))
            L0_KnotenEinlesen(Knoten.Add(Namen, Namen).Nodes, Unterordner & "\")
        Next
    End Sub
    ''' <summary>
    ''' Points both watchers at the chosen project. Path throws for a missing folder, so they are
    ''' only switched on for one that exists.
    ''' </summary>
    Private Sub WächterSetzen()
        Dim Ordner As String = L0_GewähltesProjektVerzeichnis().Replace("\"c, Path.DirectorySeparatorChar)
        For Each Wächter As FileSystemWatcher In {DWL_VerzeichnisPrüfen, DBL_VerzeichnisPrüfen}
            ' Each watcher is switched off before it is repointed. If the new folder is missing or
            ' Path throws, the watcher stays off and is not left watching the previous project.
            Wächter.EnableRaisingEvents = False
            Try
                If L0.SelectedNode IsNot Nothing AndAlso Directory.Exists(Ordner) Then
                    Wächter.Path = Ordner
                    Wächter.EnableRaisingEvents = True
                End If
            Catch ex As Exception
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Shows the chosen project: watchers, database (built when missing) and list. Without a
    ''' folder to show, the list stays empty.
    ''' </summary>
    Private Sub ProjektAnzeigen()
        WächterSetzen()
        ' The list is built through DB_DateiVorhandenMitAbfrage only when the folder exists.
        ' Otherwise DB_DateiInListeAnzeigen is called, which clears L1 and finds no file to read.
        If Directory.Exists(L0_GewähltesProjektVerzeichnis()) Then
            DB_DateiVorhandenMitAbfrage()
        Else
            DB_DateiInListeAnzeigen()
        End If
        ' The buttons are set last, after the list has been refilled.
        L1_KnöpfeEinAus()
    End Sub
    Private Sub L0_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L0.AfterSelect
        If aktuall Then
            ' The project chosen by the user is stored under its FullPath, which
            ' L0_ProjekteEinlesen follows on the next start. The clean-up view is refreshed only
            ' while its tab is showing.
            Reg.Schreiben(Key, "Projekt", e.Node.FullPath)
            ProjektAnzeigen()
            If TabOp.SelectedTab Is TabOpDateien Then BereinigungAnzeigen()
        End If
    End Sub
    Private Sub L0_Ts_NeuesProjekt_Click(sender As Object, e As EventArgs) Handles L0_Ts_NeuesProjekt.Click
        ' A new top-level project is created directly in the root, which ProjektPfad returns with
        ' its trailing "\".
        L0_OrdnerAnlegen(L0.Nodes, ProjektPfad())
    End Sub
    Private Sub L0_Ts_NeueProjektEbene_Click(sender As Object, e As EventArgs) Handles L0_Ts_NeueProjektEbene.Click
        If L0.SelectedNode Is Nothing Then Exit Sub
        ' A new level is created inside the selected project's folder, and its node goes under the
        ' selected node.
        L0_OrdnerAnlegen(L0.SelectedNode.Nodes, L0_GewähltesProjektVerzeichnis())
    End Sub
    ''' <summary>Asks a name, creates the folder in Verzeichnis and chooses its new node.</summary>
    Private Sub L0_OrdnerAnlegen(Knoten As TreeNodeCollection, Verzeichnis As String)
        ' Verzeichnis always ends in "\", so Verzeichnis & Namen below is the new folder's full
        ' path.
        If Verzeichnis = "" OrElse Not Directory.Exists(Verzeichnis) Then
            MsgBox(Sp.ZPv(1), MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground, Me.Text) : Exit Sub
        End If
        ' Special characters are removed from or replaced in the entered name before it becomes a
        ' folder name. Cancelling the box, or entering only such characters or spaces, leaves an
        ' empty name and ends here.
        Dim Namen As String = Fu.SonderZeichenEntfernenErsetzen(InputBox(Sp.ZPv(38), Me.Text, ""), "").Trim
        If Namen = "" Then Exit Sub
        ' An existing folder is reported instead of being opened as if it were new.
        If Directory.Exists(Verzeichnis & Namen) Then
            MsgBox("Der Ordner """ & Namen & """ ist schon vorhanden.", MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground, Me.Text) : Exit Sub
        End If
        Try
            Directory.CreateDirectory(Verzeichnis & Namen)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, Me.Text) : Exit Sub
        End Try
        ' Selecting the new node raises AfterSelect, which builds its empty database.
        L0.SelectedNode = Knoten.Add(Namen, Namen)
    End Sub
    Private Sub L0_Ts_Umbenennen_Click(sender As Object, e As EventArgs) Handles L0_Ts_Umbenennen.Click
        Dim Knoten As TreeNode = L0.SelectedNode
        If Knoten Is Nothing Then Exit Sub
        ' The trailing "\" is removed so that the folder itself can be moved.
        Dim Alt As String = L0_GewähltesProjektVerzeichnis().TrimEnd("\"c)
        Dim Namen As String = Fu.SonderZeichenEntfernenErsetzen(InputBox(Sp.ZPv(39), Me.Text, Knoten.Text), "").Trim
        ' Entering the same name again does nothing.
        If Namen = "" OrElse Namen = Knoten.Text Then Exit Sub
        ' Only the last part of the path is replaced. For Alt "D:\Proj\Kunde\Achse" and node text
        ' "Achse", five characters are cut off, leaving "D:\Proj\Kunde\" & Namen. This relies on
        ' the node text being the folder's name.
        Dim Neu As String = Alt.Substring(0, Alt.Length - Knoten.Text.Length) & Namen
        If Directory.Exists(Neu) Then
            MsgBox("Der Ordner """ & Namen & """ ist schon vorhanden.", MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground, Me.Text) : Exit Sub
        End If
        ' The watchers hold the folder; they are pointed at the new one afterwards.
        DWL_VerzeichnisPrüfen.EnableRaisingEvents = False
        DBL_VerzeichnisPrüfen.EnableRaisingEvents = False
        Try
            ' The node's text and key change only after the move succeeds, which keeps the tree
            ' equal to the folders on disk.
            Directory.Move(Alt, Neu)
            Knoten.Text = Namen
            Knoten.Name = Namen
        Catch ex As Exception
            MsgBox("Das Projekt kann nicht umbenannt werden (ist eine Zeichnung geöffnet?)" & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, Me.Text)
        End Try
        ' This runs whether or not the move worked. The stored project matches the node, and
        ' ProjektAnzeigen switches the watchers back on for the folder now in place.
        Reg.Schreiben(Key, "Projekt", Knoten.FullPath)
        ProjektAnzeigen()
    End Sub
    Private Sub L0_Ts_Löschen_Click(sender As Object, e As EventArgs) Handles L0_Ts_Löschen.Click
        Dim Knoten As TreeNode = L0.SelectedNode
        If Knoten Is Nothing Then Exit Sub
        ' The question shows the full folder path, so the user can see which folder the recycle
        ' bin will receive.
        If MsgBox(Sp.ZPv(40) & vbNewLine & vbNewLine & L0_GewähltesProjektVerzeichnis(), MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxSetForeground, Me.Text) <> MsgBoxResult.Yes Then Exit Sub
        DWL_VerzeichnisPrüfen.EnableRaisingEvents = False
        DBL_VerzeichnisPrüfen.EnableRaisingEvents = False
        Try
            ' The folder goes to the recycle bin, and the system shows only error dialogs.
            My.Computer.FileSystem.DeleteDirectory(L0_GewähltesProjektVerzeichnis().TrimEnd("\"c), FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
        Catch ex As Exception
            MsgBox("Fehler beim Löschen des Projekts" & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, Me.Text)
        End Try
        ' The stored project still names the deleted folder. The walk in L0_ProjekteEinlesen
        ' therefore selects its parent, or the first project if a top-level folder was removed.
        L0_ProjekteEinlesen()
        ProjektAnzeigen()
    End Sub
    Private Sub L0_Ts_ProjektPfadÄndern_Click(sender As Object, e As EventArgs) Handles L0_Ts_ProjektPfadÄndern.Click
        Dim OrdnerAusgabe As New System.Windows.Forms.FolderBrowserDialog
        ' The dialog opens at the current root.
        OrdnerAusgabe.SelectedPath = ProjektPfad()
        OrdnerAusgabe.Description = Sp.ZPv(8)
        ' Any result other than Cancel applies the chosen folder.
        If OrdnerAusgabe.ShowDialog() <> System.Windows.Forms.DialogResult.Cancel Then ProjektPfadSetzen(OrdnerAusgabe.SelectedPath)
    End Sub
    ''' <summary>Stores a new root with one trailing "\" and shows its projects.</summary>
    Private Sub ProjektPfadSetzen(Pfad As String)
        ' Like ProjektPfad, this stores the root with exactly one trailing "\".
        Reg.Schreiben(Key, "ProjektPfad", Pfad.TrimEnd("\"c) & "\")
        ' The stored project is cleared because it referred to the old root. L0_ProjekteEinlesen
        ' then selects the first project under the new one.
        Reg.Schreiben(Key, "Projekt", "")
        L0_ProjekteEinlesen()
        ProjektAnzeigen()
    End Sub
    Private Sub L0_Ts_Download_Click(sender As Object, e As EventArgs) Handles L0_Ts_Download.Click
        ' The "Programm" value "PM" is written to the "OB" section before the dialog opens.
        ' Afterwards the tree and list are rebuilt, so folders present once the dialog closes are
        ' shown.
        Reg.Schreiben("OB", "Programm", "PM") : OnlineBibliothek.ShowDialog()
        L0_ProjekteEinlesen()
        ProjektAnzeigen()
    End Sub
#End Region

#Region "L1 Zeichnungen"

    ''' <summary>
    ''' Fills L1 from the project's PV.DBF. L1_Index keeps each row's data-line number in the file,
    ''' which DB_PosLesen hands on as element 4.
    ''' </summary>
    Public Sub DB_DateiInListeAnzeigen()
        Dim Pfad As String = L0_GewähltesProjektVerzeichnis()
        Dim Merker As Boolean = aktuall
        ' aktuall is False while the rows are replaced, so L1_SelectionChanged does not store a
        ' position or load a preview for every row that is added.
        aktuall = False
        L1.Rows.Clear()
        L1_TSC.Visible = L0.SelectedNode IsNot Nothing
        ' While a lock file is present, L0Meldung shows the lock message. It is hidden only if it
        ' is showing that same message, so the "no folder" text set in L0_ProjekteEinlesen stays
        ' visible.
        If DBF_SperrDateiVorhanden() Then
            L0Meldung.Text = Sp.ZPv(2) : L0Meldung.Visible = True
        ElseIf L0Meldung.Text = Sp.ZPv(2) Then
            L0Meldung.Visible = False
        End If
        If L0.SelectedNode IsNot Nothing AndAlso File.Exists(Pfad & Definitionen.DatenBankNamen) Then
            Dim Zeilen() As String = File.ReadAllLines(Pfad & Definitionen.DatenBankNamen)
            For i = 1 To Zeilen.Length - 1
                ' Fields are separated by "||"; collapsed to "|" an empty field stays one.
                Dim Felder() As String = Zeilen(i).Replace("||", "|").Split("|"c)
                ' A line needs its number and the twelve values for LI(0) to LI(11). Shorter lines
                ' are left out of the list.
                If Felder.Length < 13 Then Continue For
                Dim R As Integer = L1.Rows.Add()
                ' The first data line gets index 0, matching the numbers that
                ' DB_DateiVonAnzeigeErstellen writes. So the third line of the file gets index 2.
                L1.Rows(R).Cells("L1_Index").Value = i - 1
                ' Field 0 is the line number that was written, so the values begin at field 1.
                For j = 0 To 11
                    L1.Rows(R).Cells(LI(j)).Value = Felder(j + 1)
                Next
            Next
            ' The column and direction stored by L1_ColumnHeaderMouseClick are applied again. A
            ' stored direction of 1 is descending and anything else is ascending. An unknown
            ' column name leaves the file order.
            Dim Spalte As String = Reg.Lesen(Key, "L1Sort") & ""
            If L1.Columns.Contains(Spalte) AndAlso L1.Rows.Count > 0 Then
                L1.Sort(L1.Columns(Spalte), If(CInt(Reg.Lesen(Key, "L1SortRichtung")) = 1, ListSortDirection.Descending, ListSortDirection.Ascending))
            End If
        End If
        aktuall = Merker
    End Sub
    ''' <summary>
    ''' Writes PV.DBF from the rows of L1, in the order of their L1_Index, and numbers them anew.
    ''' The caller holds the lock (DBF_Datei True … False).
    ''' </summary>
    Public Sub DB_DateiVonAnzeigeErstellen()
        ' Rows are written in index order, not in the grid's sort order, so sorting L1 never
        ' reorders the file. Val turns a missing index into 0.
        Dim Reihen = L1.Rows.Cast(Of DataGridViewRow).OrderBy(Function(R) CInt(Val(R.Cells("L1_Index").Value & ""))).ToList
        ' The header line ends with the number of data lines.
        Dim Zeilen As New List(Of String) From {DateienKopf(0) & TZ & DateienKopf(1) & TZ & Reihen.Count}
        For i = 0 To Reihen.Count - 1
            Reihen(i).Cells("L1_Index").Value = i
            ' Each index is renumbered to its position. Indexes 0, 1, 6 become 0, 1, 2, which the
            ' appended rows in L1_Ts_Kopieren_Click and ZeichnungAusAuswahlAnlegen rely on.
            Dim Satz As String = i.ToString
            For Each Spalte As String In LI
                ' A "|" inside a value becomes "-", because DB_DateiInListeAnzeigen splits each
                ' line at "|".
                Satz &= TZ & (Reihen(i).Cells(Spalte).Value & "").Replace("|", "-")
            Next
            Zeilen.Add(Satz & TZ & TZ & TZ & TZ)
        Next
        ' The whole file is replaced in UTF-8.
        File.WriteAllLines(L0_GewähltesProjektVerzeichnis() & Definitionen.DatenBankNamen, Zeilen, System.Text.Encoding.UTF8)
    End Sub
    ''' <summary>
    ''' Reads the user's last drawing in the project Pfad from the user file there: user, computer,
    ''' time, file name and, as element 4, the PV.DBF data line. Nothing when none is stored.
    ''' </summary>
    Public Function DB_PosLesen(Pfad As String) As Array
        Try
            ' The file holds a single line split at "|". A missing or unreadable file is caught
            ' and gives Nothing, like a line with fewer than five fields.
            Dim Felder() As String = File.ReadAllText(Pfad & Definitionen.UserInfoDateinamen).Trim.Split("|"c)
            If Felder.Length >= 5 Then Return Felder
        Catch ex As Exception
        End Try
        Return Nothing
    End Function
    ''' <summary>Stores the drawing chosen in L1 in the user file of the project.</summary>
    Public Sub DB_PosSchreiben()
        Dim Zeile As DataGridViewRow = L1_GewählteZeile()
        If Zeile Is Nothing Then Exit Sub
        Try
            ' The fields are written in the order DB_PosLesen returns them. The time uses the
            ' sortable "s" format, for example "2000-01-31T14:05:00". Writing errors are ignored,
            ' so only the position is lost.
            File.WriteAllText(L0_GewähltesProjektVerzeichnis() & Definitionen.UserInfoDateinamen,
                              My.User.Name & "|" & Environment.MachineName & "|" & Now.ToString("s") & "|" &
                              Zeile.Cells("L1_DateiNamen").Value & "|" & Zeile.Cells("L1_Index").Value)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>Chooses the row stored by DB_PosSchreiben, else the first row.</summary>
    Public Sub DB_PosSetzen()
        Dim Merker As Boolean = aktuall
        aktuall = False
        ' A project that has no user file gives Nothing, and the first row is then chosen.
        Dim Position As Array = DB_PosLesen(L0_GewähltesProjektVerzeichnis())
        Dim Ziel As DataGridViewRow = Nothing
        For Each R As DataGridViewRow In L1.Rows
            ' The match uses the file name, element 3, not the stored line number. A row is found
            ' again after the list has been re-sorted or renumbered.
            If Position IsNot Nothing AndAlso R.Cells("L1_DateiNamen").Value & "" = Position(3) Then Ziel = R : Exit For
        Next
        ' If the stored drawing is gone, or none was stored, the first row is used. An empty list
        ' leaves nothing selected.
        If Ziel Is Nothing AndAlso L1.Rows.Count > 0 Then Ziel = L1.Rows(0)
        L1.ClearSelection()
        If Ziel IsNot Nothing Then
            ' CurrentCell is set first and the row is selected after it, because setting
            ' CurrentCell can change the selection.
            L1.CurrentCell = Ziel.Cells(L1_ErsteSpalte())
            Ziel.Selected = True
        End If
        L1_KnöpfeEinAus()
        aktuall = Merker
    End Sub
    ''' <summary>
    ''' Marks the drawings that are open somewhere: CAD keeps NAME.DWL2 beside an open NAME.dwg
    ''' and writes the user into it.
    ''' </summary>
    Public Sub L1_MarkierenInListeSetzen()
        Dim Pfad As String = L0_GewähltesProjektVerzeichnis()
        For Each R As DataGridViewRow In L1.Rows
            ' The lock file lies beside the drawing. For the row "Welle", the file checked is
            ' PROJECT\Welle.DWL2.
            Dim Sperre As String = Pfad & R.Cells("L1_DateiNamen").Value & ".DWL2"
            If File.Exists(Sperre) Then
                Dim Benutzer As String = ""
                Try
                    Benutzer = File.ReadAllText(Sperre)
                    ' If the username element is found, only its text becomes the tooltip.
                    ' Otherwise the whole file text is used, and a read error leaves it empty.
                    Dim Treffer = System.Text.RegularExpressions.Regex.Match(Benutzer, "<username>(.*?)</username>", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
                    If Treffer.Success Then Benutzer = Treffer.Groups(1).Value
                Catch ex As Exception
                End Try
                ' Open drawings show a different icon and red text. The tooltip names whoever the
                ' lock file records.
                R.Cells("L1_S").Value = My.Resources.Resources.mnuPV_oeffnen
                R.Cells("L1_S").ToolTipText = Benutzer.Trim
                ' Color.Empty removes the row's own colour, so the grid's default colour applies
                ' again.
                R.DefaultCellStyle.ForeColor = Color.Red
            Else
                R.Cells("L1_S").Value = My.Resources.Resources.Liste_00_KeinUser
                R.Cells("L1_S").ToolTipText = ""
                R.DefaultCellStyle.ForeColor = Color.Empty
            End If
        Next
        ' The grid is redrawn after all rows have been changed, not after each one.
        L1.Invalidate()
    End Sub
    ''' <summary>Index of the leftmost visible column, for CurrentCell.</summary>
    Private Function L1_ErsteSpalte() As Integer
        ' The lowest display position among the visible columns is chosen, so the current cell is
        ' never a hidden one such as L1_Index. At least one column must be visible.
        Return L1.Columns.Cast(Of DataGridViewColumn).Where(Function(S) S.Visible).OrderBy(Function(S) S.DisplayIndex).First.Index
    End Function
    Private Function L1_GewählteZeile() As DataGridViewRow
        If L1.SelectedRows.Count > 0 Then Return L1.SelectedRows(0)
        ' With no selected row the current row is used. With an empty grid this is Nothing, which
        ' every caller tests.
        Return L1.CurrentRow
    End Function
    ''' <summary>Full name of the drawing in row Zeile.</summary>
    Private Function L1_DateiPfad(Zeile As DataGridViewRow) As String
        Return L0_GewähltesProjektVerzeichnis() & Zeile.Cells("L1_DateiNamen").Value & ".dwg"
    End Function
    Private Sub L1_KnöpfeEinAus()
        ' Buttons that act on a drawing need a chosen row. The template, create and assembly
        ' buttons below need only a chosen project.
        Dim Ein As Boolean = L1_GewählteZeile() IsNot Nothing
        For Each Knopf As ToolStripItem In {L1_Ts_Öffnen, L1_Ts_Schließen, L1_Ts_Umbenennen, L1_Ts_Löschen, L1_Ts_Kopieren,
                                           L1_Ts_KonstruktionsElementHinzu, L1_Ts_KonstruktionsElementAktualisieren,
                                           L1_Ts_Einfügen, L1_Ts_EinfügenMB, L1_Ts_Edit, L1_Ts_3dDruck, TS_VSB_Erstellen, TS_VSB_Löschen}
            Knopf.Enabled = Ein
        Next
        L1_Ts_DWT.Enabled = L0.SelectedNode IsNot Nothing
        L1_Ts_Anlegen.Enabled = L1_Ts_DWT.Enabled
        L1_Ts_BaugruppeAnlegen.Enabled = L1_Ts_DWT.Enabled
    End Sub
    ''' <summary>
    ''' CellClick is handled as well, so clicking the row already selected stores the position again
    ''' and reloads its preview.
    ''' </summary>
    Private Sub L1_SelectionChanged(sender As Object, e As EventArgs) Handles L1.SelectionChanged, L1.CellClick
        If aktuall Then
            DB_PosSchreiben()
            BildVorschauAnzeigen()
            L1_KnöpfeEinAus()
        End If
    End Sub
    Private Sub L1_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles L1.ColumnHeaderMouseClick
        ' The grid has sorted itself already; the column and direction are kept for the next list.
        If aktuall AndAlso L1.SortedColumn IsNot Nothing Then
            ' The grid's own sort is stored by column name and direction (1 for descending, 0 for
            ' ascending). DB_DateiInListeAnzeigen applies it again on the next load.
            Reg.Schreiben(Key, "L1Sort", L1.SortedColumn.Name)
            Reg.Schreiben(Key, "L1SortRichtung", If(L1.SortOrder = SortOrder.Descending, 1, 0))
        End If
    End Sub
#End Region

#Region "Vorschaubild"

    ''' <summary>Shows NAME.WMF of the chosen drawing, on the background chosen in the options.</summary>
    Public Sub BildVorschauAnzeigen()
        Dim Zeile As DataGridViewRow = L1_GewählteZeile()
        ' The colour is set before the image is loaded.
        VorSchauBild.BackColor = Hintergrundfarbe()
        ' The name is passed without an extension. With no row, an empty name is passed.
        Fu.BildAnzeigen(If(Zeile Is Nothing, "", L0_GewähltesProjektVerzeichnis() & Zeile.Cells("L1_DateiNamen").Value), VorSchauBild)
    End Sub
    Private Function Hintergrundfarbe() As Color
        ' 1 is black, 2 a fixed dark colour, and 3 the ARGB number stored as "HFB" in
        ' "Einstellungen". 0 and any other value give white.
        Select Case CInt(Reg.Lesen(Key, "HintergrundFarbe"))
            Case 1 : Return Color.Black
            Case 2 : Return Color.FromArgb(33, 40, 48)
            Case 3 : Return Color.FromArgb(CInt(Val(Reg.Lesen("Einstellungen", "HFB") & "")))
            Case Else : Return Color.White
        End Select
    End Function
    ''' <summary>
    ''' Writes NAME.WMF of the drawing Datei, which must be the active one in CAD: model space or
    ''' the chosen layout, the visual style and the zoom of the options, then WMFOUT.
    ''' </summary>
    Public Sub VorschauBildErzeugen(Datei As String)
        Dim Stile() As String = {"_2dwireframe", "_wireframe", "_hidden", "_realistic", "_conceptual"}
        ' The extension is replaced by ".WMF", and backslashes become "/" because a Lisp string
        ' treats "\" as an escape. "D:\Proj\Welle.dwg" becomes "D:/Proj/Welle.WMF".
        Dim Wmf As String = Datei.Substring(0, Datei.Length - Path.GetExtension(Datei).Length).Replace("\", "/") & ".WMF"
        ' With "NurModel" set, the model tab is always used. Otherwise it is the stored layout,
        ' which the Lisp switches to only if the drawing has it.
        Dim Layout As String = If(CBool(Reg.Lesen(Key, "NurModel")), "Model", Reg.Lesen(Key, "Layout") & "")
        ' "WieAngezeigt" indexes Stile, so it must be 0 to 4. Zoom extents is added only when
        ' "ZoomGrenzen" is set. WMFOUT selects all and the empty string ends the selection.
        Dim Lisp As String = "(defun C:PM_PV_Vorschau()" &
            "(if (or (= """ & Layout & """ ""Model"") (member """ & Layout & """ (layoutlist))) (setvar ""CTAB"" """ & If(Layout = "", "Model", Layout) & """))" &
            "(command ""_.VSCURRENT"" """ & Stile(CInt(Reg.Lesen(Key, "WieAngezeigt"))) & """)" &
            If(CBool(Reg.Lesen(Key, "ZoomGrenzen")), "(command ""_.ZOOM"" ""_E"")", "") &
            "(command ""_.WMFOUT"" """ & Wmf & """ ""_ALL"" """")" &
            "(princ))"
        ' The Lisp code is passed together with the name of the command it defines.
        CAD.LispCodeStart(Lisp, "PM_PV_Vorschau", 2, True)
    End Sub
#End Region

End Class
