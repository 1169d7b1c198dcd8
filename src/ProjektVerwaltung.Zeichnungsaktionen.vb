Partial Public Class ProjektVerwaltung
    Inherits System.Windows.Forms.Form

#Region "L1_Ts Zeichnungen"

    ''' <summary>
    ''' Opens Datei in CAD unless it is open there already, and makes it the active drawing. Returns
    ''' Fu.IstDateiGeöffnet's state: 1 opened here, 3 was open; 0 and 2 mean it could not be had.
    ''' </summary>
    Private Function ZeichnungAktivieren(Datei As String) As Short
        ' If CAD.Start fails, 0 is returned with no message, and callers treat 0 as "not
        ' available".
        If Not CAD.Start(True, False) Then Return 0
        ' State 3 is not in the Select below. It goes straight on to activating the drawing that
        ' is already open.
        Dim Zustand As Short = Fu.IstDateiGeöffnet(Datei)
        Select Case Zustand
            Case 0
                MsgBox(Sp.Fe(8) & vbNewLine & Datei, MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground, Me.Text) : Return 0
            Case 1
                ' Only state 1 opens the file. The lookup below then finds the newly opened
                ' drawing so that it can be made active.
                CAD.DocOpen(Datei)
            Case 2
                MsgBox("Die Zeichnung wird von einer anderen Anwendung verwendet." & vbNewLine & Datei, MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground, Me.Text) : Return 2
        End Select
        Dim Zeichnung As Object = Fu.OffeneZeichnung(Datei)
        If Zeichnung IsNot Nothing Then Zeichnung.Activate()
        ' For 1 and 3 the drawing is now the active one. L1_Ts_Edit_Click, L1_Ts_3dDruck_Click and
        ' TS_VSB_Erstellen_Click act on it only for those states.
        Return Zustand
    End Function
    ''' <summary>Asks a drawing name; "" when cancelled, taken or not allowed.</summary>
    Private Function ZeichnungsNamenAbfragen(Vorgabe As String) As String
        ' Special characters are removed from or replaced in the name, as for project folders.
        Dim Namen As String = Fu.SonderZeichenEntfernenErsetzen(InputBox(Sp.ZPv(42), Me.Text, Vorgabe), "").Trim
        ' An unchanged name counts as cancelled. Renaming or copying to the same name therefore
        ' ends without a message.
        If Namen = "" OrElse Namen = Vorgabe Then Return ""
        ' Only the .dwg is checked, in the chosen project's folder. A leftover NAME.WMF is not.
        If File.Exists(L0_GewähltesProjektVerzeichnis() & Namen & ".dwg") Then
            MsgBox("Die Zeichnung """ & Namen & """ ist schon vorhanden.", MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground, Me.Text)
            Return ""
        End If
        Return Namen
    End Function
    Private Function IstGeöffnet(Datei As String) As Boolean
        ' States 0 and 1 mean the drawing is not open, so the caller may go on. States 2 and 3
        ' show the message and stop the caller.
        If Fu.IstDateiGeöffnet(Datei) < 2 Then Return False
        MsgBox("Die Zeichnung ist geöffnet. Schließen Sie sie zuerst." & vbNewLine & Datei, MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground, Me.Text)
        Return True
    End Function
    ''' <summary>Chooses row Zeile and stores it as the user's position.</summary>
    Private Sub L1_ZeileWählen(Zeile As DataGridViewRow)
        ' Callers run this while aktuall is False, so L1_SelectionChanged stays quiet. The
        ' position is therefore stored here explicitly.
        L1.ClearSelection()
        L1.CurrentCell = Zeile.Cells(L1_ErsteSpalte())
        Zeile.Selected = True
        DB_PosSchreiben()
    End Sub

    Private Sub L1_Ts_Öffnen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Öffnen.Click
        Dim Zeile As DataGridViewRow = L1_GewählteZeile()
        If Zeile Is Nothing Then Exit Sub
        ' The activation result is not needed here, because ZeichnungAktivieren reports failures
        ' itself.
        ZeichnungAktivieren(L1_DateiPfad(Zeile))
        ' The timer is restarted, so L1_MarkierenInListeSetzen runs when it next ticks. The lock
        ' markers then follow the opened or closed drawing without any watcher event.
        DWL_Timer.Stop() : DWL_Timer.Start()
    End Sub
    Private Sub L1_Ts_Schließen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Schließen.Click
        Dim Zeile As DataGridViewRow = L1_GewählteZeile()
        ' Nothing is done without a row, or when CAD.ObjektSuchen() returns 0.
        If Zeile Is Nothing OrElse CAD.ObjektSuchen() = 0 Then Exit Sub
        Dim Zeichnung As Object = Fu.OffeneZeichnung(L1_DateiPfad(Zeile))
        If Zeichnung IsNot Nothing Then
            ' The drawing is made active before DocClose(Nothing), which is given no drawing of
            ' its own.
            Zeichnung.Activate()
            CAD.DocClose(Nothing)
        End If
        DWL_Timer.Stop() : DWL_Timer.Start()
    End Sub
    Private Sub L1_Ts_Umbenennen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Umbenennen.Click
        Dim Zeile As DataGridViewRow = L1_GewählteZeile()
        ' Renaming is refused while the drawing is open, because the file would be in use.
        If Zeile Is Nothing OrElse IstGeöffnet(L1_DateiPfad(Zeile)) Then Exit Sub
        Dim Pfad As String = L0_GewähltesProjektVerzeichnis()
        Dim Alt As String = Zeile.Cells("L1_DateiNamen").Value & ""
        Dim Neu As String = ZeichnungsNamenAbfragen(Alt)
        If Neu = "" Then Exit Sub
        Try
            ' The drawing is moved first, and its preview only if one exists. On an error the list
            ' and database stay unchanged.
            File.Move(Pfad & Alt & ".dwg", Pfad & Neu & ".dwg")
            If File.Exists(Pfad & Alt & ".WMF") Then File.Move(Pfad & Alt & ".WMF", Pfad & Neu & ".WMF")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, Me.Text) : Exit Sub
        End Try
        ' The database is written under the lock: DBF_Datei(True) comes first and DBF_Datei(False)
        ' after, as DB_DateiVonAnzeigeErstellen requires.
        DBF_Datei(True)
        ' With aktuall False, changing the cell raises no selection handling partway through the
        ' update.
        aktuall = False
        Zeile.Cells("L1_DateiNamen").Value = Neu
        DB_DateiVonAnzeigeErstellen()
        ' The new name is stored as the position, because DB_PosSetzen searches the rows by name.
        DB_PosSchreiben()
        aktuall = True
        DBF_Datei(False)
        BildVorschauAnzeigen()
        L1_MarkierenInListeSetzen()
    End Sub
    Private Sub L1_Ts_Löschen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Löschen.Click
        Dim Zeile As DataGridViewRow = L1_GewählteZeile()
        ' Like renaming, deleting is refused for an open drawing.
        If Zeile Is Nothing OrElse IstGeöffnet(L1_DateiPfad(Zeile)) Then Exit Sub
        Dim Datei As String = L0_GewähltesProjektVerzeichnis() & Zeile.Cells("L1_DateiNamen").Value
        If MsgBox(Sp.ZPv(41) & vbNewLine & vbNewLine & Zeile.Cells("L1_DateiNamen").Value, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxSetForeground, Me.Text) <> MsgBoxResult.Yes Then Exit Sub
        Try
            ' A failed or refused delete of the .dwg stops here, before the list and database are
            ' touched.
            FileIO.FileSystem.DeleteFile(Datei & ".dwg", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
        Catch ex As Exception
            MsgBox("Fehler beim Löschen einer Zeichnung" & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, Me.Text) : Exit Sub
        End Try
        Try
            ' The preview may be missing.
            FileIO.FileSystem.DeleteFile(Datei & ".WMF", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
        Catch ex As Exception
        End Try
        DBF_Datei(True)
        aktuall = False
        ' Removing the row leaves a gap in the indexes, which DB_DateiVonAnzeigeErstellen closes
        ' by renumbering.
        L1.Rows.Remove(Zeile)
        DB_DateiVonAnzeigeErstellen()
        ' The position now stored is the row the grid selected after the removal. With no row
        ' left, nothing is written.
        DB_PosSchreiben()
        aktuall = True
        DBF_Datei(False)
        BildVorschauAnzeigen()
        L1_KnöpfeEinAus()
    End Sub
    Private Sub L1_Ts_Kopieren_Click(sender As Object, e As EventArgs) Handles L1_Ts_Kopieren.Click
        Dim Zeile As DataGridViewRow = L1_GewählteZeile()
        If Zeile Is Nothing Then Exit Sub
        Dim Pfad As String = L0_GewähltesProjektVerzeichnis()
        Dim Alt As String = Zeile.Cells("L1_DateiNamen").Value & ""
        Dim Neu As String = ZeichnungsNamenAbfragen(Alt)
        If Neu = "" Then Exit Sub
        Try
            ' File.Copy does not overwrite, and ZeichnungsNamenAbfragen has already refused a name
            ' that exists. The preview is copied along if there is one.
            File.Copy(Pfad & Alt & ".dwg", Pfad & Neu & ".dwg")
            If File.Exists(Pfad & Alt & ".WMF") Then File.Copy(Pfad & Alt & ".WMF", Pfad & Neu & ".WMF")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, Me.Text) : Exit Sub
        End Try
        DBF_Datei(True)
        aktuall = False
        ' The new row takes every LI value of the source, and then its own name.
        Dim IX As Integer = L1.Rows.Add()
        For Each Spalte As String In LI
            L1.Rows(IX).Cells(Spalte).Value = Zeile.Cells(Spalte).Value
        Next
        L1.Rows(IX).Cells("L1_DateiNamen").Value = Neu
        ' Larger than every index, so the copy becomes the last line of the file.
        L1.Rows(IX).Cells("L1_Index").Value = L1.Rows.Count
        ' The file is written before the row is selected. DB_PosSchreiben in L1_ZeileWählen then
        ' stores the final index.
        DB_DateiVonAnzeigeErstellen()
        L1_ZeileWählen(L1.Rows(IX))
        aktuall = True
        DBF_Datei(False)
        BildVorschauAnzeigen()
        L1_MarkierenInListeSetzen()
    End Sub
    Private Sub L1_Ts_DWT_Click(sender As Object, e As EventArgs) Handles L1_Ts_DWT.Click
        ' After OK the preview, markers and buttons are refreshed. The list is not reloaded here.
        If ProjektverwaltungNeuErstellenDWT.ShowDialog() = DialogResult.OK Then
            BildVorschauAnzeigen()
            L1_MarkierenInListeSetzen()
            L1_KnöpfeEinAus()
        End If
    End Sub
    Private Sub L1_Ts_Anlegen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Anlegen.Click
        ZeichnungAusAuswahlAnlegen(False)
    End Sub
    Private Sub L1_Ts_BaugruppeAnlegen_Click(sender As Object, e As EventArgs) Handles L1_Ts_BaugruppeAnlegen.Click
        ZeichnungAusAuswahlAnlegen(True)
    End Sub
    ''' <summary>
    ''' Writes the entities picked in the active drawing into a new drawing of the project (WBLOCK
    ''' about a picked base point). A part leaves them in place; an assembly puts the new drawing in
    ''' their place as a mechanical component. The row is added once the file is there.
    ''' </summary>
    Private Sub ZeichnungAusAuswahlAnlegen(Baugruppe As Boolean)
        ' A name is asked for only when a project is chosen.
        If L0.SelectedNode Is Nothing Then Exit Sub
        Dim Neu As String = ZeichnungsNamenAbfragen("")
        If Neu = "" Then Exit Sub
        Dim Datei As String = L0_GewähltesProjektVerzeichnis() & Neu & ".dwg"
        ' If CAD cannot be started, the window stays as it is and nothing is written.
        If Not CAD.Start(True, True) Then Exit Sub
        Fu.FensterEinAus(Me, False, True)
        Dim D As String = Datei.Replace("\", "/")
        ' The user picks the entities and a base point. -WBLOCK writes them to D and removes them
        ' from the drawing. OOPS then brings them back for a part, while BMINSERT inserts D at the
        ' same point for an assembly. If nothing is picked, no file is written.
        CAD.LispCodeStart("(defun C:PM_PV_Anlegen(/ AS EP)(if (setq AS (ssget))(progn (setq EP (getpoint """ & Sp.Eingabe(0) & """))" &
                          "(command ""_.-WBLOCK"" """ & D & """ """" EP AS """")" &
                          If(Baugruppe, "(command ""_BMINSERT"" """ & D & """ EP)", "(command ""_.OOPS"")") & "))(princ))",
                          "PM_PV_Anlegen", 2, True)
        Fu.FensterEinAus(Me, True, True)
        ' The row is added only if the file exists, so a cancelled selection leaves the list
        ' unchanged.
        If Not File.Exists(Datei) Then Exit Sub
        DBF_Datei(True)
        aktuall = False
        Dim IX As Integer = L1.Rows.Add()
        ' Rows.Count already includes the new row. With 5 rows indexed 0 to 4 it is 6, so the new
        ' drawing sorts last and is renumbered to 5.
        L1.Rows(IX).Cells("L1_Index").Value = L1.Rows.Count
        L1.Rows(IX).Cells("L1_DateiNamen").Value = Neu
        DB_DateiVonAnzeigeErstellen()
        L1_ZeileWählen(L1.Rows(IX))
        aktuall = True
        DBF_Datei(False)
        BildVorschauAnzeigen()
    End Sub
    ''' <summary>Runs a Lisp command on the chosen drawing in the active CAD drawing.</summary>
    Private Sub ZeichnungInCadVerwenden(Namen As String, Befehl As String)
        Dim Zeile As DataGridViewRow = L1_GewählteZeile()
        If Zeile Is Nothing OrElse Not CAD.Start(True, True) Then Exit Sub
        ' Forward slashes are used because the path goes into a Lisp string.
        Dim D As String = L1_DateiPfad(Zeile).Replace("\", "/")
        Fu.FensterEinAus(Me, False, True)
        ' The command is defined under Namen and started by that name. <DWG> becomes the full path
        ' and <NAME> the name without extension.
        CAD.LispCodeStart("(defun C:" & Namen & "()" & Befehl.Replace("<DWG>", D).Replace("<NAME>", Zeile.Cells("L1_DateiNamen").Value & "") & "(princ))", Namen, 2, True)
        Fu.FensterEinAus(Me, True, True)
    End Sub
    Private Sub L1_Ts_Einfügen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Einfügen.Click
        ' The pause waits for the insertion point, and the three empty answers take the default
        ' values for the remaining prompts.
        ZeichnungInCadVerwenden("PM_PV_Einfuegen", "(command ""_.-INSERT"" ""<DWG>"" pause """" """" """")")
    End Sub
    ''' <summary>
    ''' (chr 34) puts quotes around the path in the sent command, so paths with spaces stay in one
    ''' piece. Each "\n" ends an input.
    ''' </summary>
    Private Sub L1_Ts_EinfügenMB_Click(sender As Object, e As EventArgs) Handles L1_Ts_EinfügenMB.Click
        ' As a mechanical component, the way Bohrbild3D inserts its hole patterns.
        ZeichnungInCadVerwenden("PM_PV_EinfuegenMB", "(vla-sendcommand(vla-get-activedocument(vlax-get-acad-object))(strcat ""_BMINSERT"" ""\n"" (chr 34) ""<DWG>"" (chr 34) ""\n""))")
    End Sub
    Private Sub L1_Ts_KonstruktionsElementHinzu_Click(sender As Object, e As EventArgs) Handles L1_Ts_KonstruktionsElementHinzu.Click
        ' A construction element is an external reference; XDWGFADECTL fades it.
        ZeichnungInCadVerwenden("PM_PV_KE_Hinzu", "(command ""_.-XREF"" ""_A"" ""<DWG>"" pause """" """" """")")
    End Sub
    Private Sub L1_Ts_KonstruktionsElementAktualisieren_Click(sender As Object, e As EventArgs) Handles L1_Ts_KonstruktionsElementAktualisieren.Click
        ' The reference is reloaded by its name, which is the drawing's name without path or
        ' extension.
        ZeichnungInCadVerwenden("PM_PV_KE_Aktualisieren", "(command ""_.-XREF"" ""_R"" ""<NAME>"")")
    End Sub
    Private Sub L1_Ts_Edit_Click(sender As Object, e As EventArgs) Handles L1_Ts_Edit.Click
        Dim Zeile As DataGridViewRow = L1_GewählteZeile()
        If Zeile Is Nothing Then Exit Sub
        ' The data editor is started only when the drawing has been opened (1) or was already open
        ' (3).
        Select Case ZeichnungAktivieren(L1_DateiPfad(Zeile))
            Case 1, 3
                Fu.StarteBefehl(Me, DwgDatenEditor.StartCode)
        End Select
    End Sub
    Private Sub L1_Ts_3dDruck_Click(sender As Object, e As EventArgs) Handles L1_Ts_3dDruck.Click
        Dim Zeile As DataGridViewRow = L1_GewählteZeile()
        If Zeile Is Nothing Then Exit Sub
        Dim Drucker As String = Reg.Lesen(Key, "3dDrucker") & ""
        ' The program must exist as a file, otherwise the options page where it is chosen is shown
        ' instead.
        If Drucker = "" OrElse Not File.Exists(Drucker) Then
            MsgBox("Es ist kein Programm für den 3D-Druck gewählt.", MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground, Me.Text)
            OptionenZeigen(TabOpProgramm)
            Exit Sub
        End If
        Dim Datei As String = L1_DateiPfad(Zeile)
        Select Case ZeichnungAktivieren(Datei)
            Case 0, 2 : Exit Sub
        End Select
        ' The solids of the drawing are written as NAME.stl beside it and handed to the program.
        Dim Stl As String = Datei.Substring(0, Datei.Length - 4) & ".stl"
        ' FILEDIA is set to 0 so that STLOUT takes the file name at the command line, and it is
        ' set back to 1 afterwards. ssget "X" with the 3DSOLID filter selects every solid in the
        ' drawing without asking.
        CAD.LispCodeStart("(defun C:PM_PV_3dDruck(/ AS)(setvar ""FILEDIA"" 0)(if (setq AS (ssget ""X"" '((0 . ""3DSOLID""))))" &
                          "(command ""_.STLOUT"" AS """" """ & Stl.Replace("\", "/") & """))(setvar ""FILEDIA"" 1)(princ))", "PM_PV_3dDruck", 2, True)
        Try
            ' The STL path is passed in quotes as the program's only argument, and the program is
            ' started directly rather than through the shell.
            Process.Start(New ProcessStartInfo(Drucker, """" & Stl.Replace("\"c, Path.DirectorySeparatorChar) & """") With {.UseShellExecute = False})
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, Me.Text)
        End Try
    End Sub
    Private Sub L1_Ts_Suchen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Suchen.Click
        OptionenZeigen(TabOpSuchen)
        ' The search list receives focus once its page is showing.
        OpSuchListe.Focus()
    End Sub
    ''' <summary>Shows an options page; the options are only in sight in the expanded window.</summary>
    Private Sub OptionenZeigen(Seite As TabPage)
        ' Clicking the menu item runs mnuTsErw_Click, which stores the setting and expands the
        ' window just as a user's click would.
        If Not mnuTsErw.Checked Then mnuTsErw.PerformClick()
        TabOp.SelectedTab = Seite
    End Sub
#End Region

#Region "Konstruktionselemente abblenden"
    Private Sub XDWGFADECTL_Scroll(sender As Object, e As EventArgs) Handles XDWGFADECTL.Scroll
        ' The label follows the slider at every position, even before Shown.
        XDWGFADECTL_text.Text = Sp.ZPv(46) & " " & XDWGFADECTL.Value & " %"
        If aktuall Then
            Reg.Schreiben(Key, "XDWGFADECTL", XDWGFADECTL.Value)
            ' The value is stored and passed to CAD only after Shown, and to CAD only when
            ' CAD.ObjektSuchen() returns 2.
            If CAD.ObjektSuchen() = 2 Then CAD.ParameterSet("XDWGFADECTL", XDWGFADECTL.Value)
        End If
    End Sub
    Private Sub XDWGFADECTL_MouseHover(sender As Object, e As EventArgs) Handles XDWGFADECTL.MouseHover
        TT.SetToolTip(XDWGFADECTL, XDWGFADECTL.Value & " %")
    End Sub
#End Region

#Region "Wächter"
    Private Sub DWL_VerzeichnisPrüfen_Changed(sender As Object, e As FileSystemEventArgs) Handles DWL_VerzeichnisPrüfen.Created, DWL_VerzeichnisPrüfen.Deleted
        ' CAD writes and removes several lock files at once; the timer marks them together.
        DWL_Timer.Stop() : DWL_Timer.Start()
    End Sub
    Private Sub DWL_Timer_Tick(sender As Object, e As EventArgs) Handles DWL_Timer.Tick
        ' The timer fires only once per burst, and it is started again by the next event or
        ' button.
        DWL_Timer.Stop()
        L1_MarkierenInListeSetzen()
    End Sub
    Private Sub DBL_VerzeichnisPrüfen_Deleted(sender As Object, e As FileSystemEventArgs) Handles DBL_VerzeichnisPrüfen.Deleted
        ' Another user's lock is gone: that user has written the database. Own locks switch this off.
        If DBL_Event_Ausführen Then
            DB_DateiInListeAnzeigen()
            DB_PosSetzen()
            BildVorschauAnzeigen()
            L1_MarkierenInListeSetzen()
        End If
    End Sub
#End Region

#Region "VSB_TS Vorschaubild"
    Private Sub TS_VSB_Erstellen_Click(sender As Object, e As EventArgs) Handles TS_VSB_Erstellen.Click
        Dim Zeile As DataGridViewRow = L1_GewählteZeile()
        If Zeile Is Nothing Then Exit Sub
        Dim Datei As String = L1_DateiPfad(Zeile)
        Dim Zustand As Short = ZeichnungAktivieren(Datei)
        ' A preview is made only for a drawing that is active in CAD, whether it was opened here
        ' (1) or was already open (3).
        If Zustand = 1 OrElse Zustand = 3 Then
            VorschauBildErzeugen(Datei)
            ' Only a drawing opened for the preview is closed again.
            If Zustand = 1 Then CAD.DocClose(Nothing)
        End If
        ' The picture is reloaded in every case, so a failed attempt shows the file as it is now.
        BildVorschauAnzeigen()
    End Sub
    Private Sub TS_VSB_Löschen_Click(sender As Object, e As EventArgs) Handles TS_VSB_Löschen.Click
        Dim Zeile As DataGridViewRow = L1_GewählteZeile()
        If Zeile Is Nothing Then Exit Sub
        Try
            ' File.Delete raises no error for a missing file, so a message appears only when the
            ' delete really fails.
            File.Delete(L0_GewähltesProjektVerzeichnis() & Zeile.Cells("L1_DateiNamen").Value & ".WMF")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, Me.Text)
        End Try
        BildVorschauAnzeigen()
    End Sub
    Private Sub TS_VSB_Einstellugen_Click(sender As Object, e As EventArgs) Handles TS_VSB_Einstellugen.Click
        OptionenZeigen(TabOpVorschaubild)
    End Sub
#End Region

End Class
