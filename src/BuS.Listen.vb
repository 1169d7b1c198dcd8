' Handles the events of this form's picture tiles, the folder list SVL, the page list SNL, the
' page input controls and the caption text boxes, and keeps the folder settings and page files on
' disk in step with them. The shared flag aktuall gates most handlers: code sets it to False while
' it changes grids or controls itself, so the change events this raises do nothing, and sets it
' back to True afterwards. A list change is followed by the chain SVL_ListeAK, SNL_ListeAK,
' DIA_ListeAk, where each step runs only if the one before returned True. Each page keeps its
' settings in a text file named folder path + DateiKennung + page name + "_.TXT", with one value
' per line. Each tile's Tag holds a base path, and the tile's files are that path plus ".DWG",
' ".INFO" or ".WMF".
Option Explicit On
Imports System.IO

Partial Friend Class BuS
    Inherits System.Windows.Forms.Form

#Region " MENU "

    '####################################################################################################
    '###  NR  ###  CONTEXTMENU BILDER_LISTE MENÜ  ###
    Private Sub PB_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles _
        PB1.DragDrop, PB2.DragDrop, PB3.DragDrop, PB4.DragDrop, PB5.DragDrop, PB6.DragDrop, PB7.DragDrop, PB8.DragDrop, PB9.DragDrop, PB10.DragDrop,
        PB11.DragDrop, PB12.DragDrop, PB13.DragDrop, PB14.DragDrop, PB15.DragDrop, PB16.DragDrop, PB17.DragDrop, PB18.DragDrop, PB19.DragDrop, PB20.DragDrop,
        PB21.DragDrop, PB22.DragDrop, PB23.DragDrop, PB24.DragDrop, PB25.DragDrop, PB26.DragDrop, PB27.DragDrop, PB28.DragDrop, PB29.DragDrop, PB30.DragDrop,
        PB31.DragDrop, PB32.DragDrop, PB33.DragDrop, PB34.DragDrop, PB35.DragDrop, PB36.DragDrop, PB37.DragDrop, PB38.DragDrop, PB39.DragDrop, PB40.DragDrop,
        PB41.DragDrop, PB42.DragDrop, PB43.DragDrop, PB44.DragDrop, PB45.DragDrop, PB46.DragDrop, PB47.DragDrop, PB48.DragDrop, PB49.DragDrop, PB50.DragDrop,
        PB51.DragDrop, PB52.DragDrop, PB53.DragDrop, PB54.DragDrop, PB55.DragDrop, PB56.DragDrop, PB57.DragDrop, PB58.DragDrop, PB59.DragDrop, PB60.DragDrop,
        PB61.DragDrop, PB62.DragDrop, PB63.DragDrop, PB64.DragDrop

        ' Moves the picture and its three files from the tile held in DiaMoveObj to the tile it
        ' was dropped on. The two name variables are rebuilt for each extension in the loop below.
        Dim DiaQuellname, DiaZielname As String
        Dim Count As Int16
        ' These three extensions make up one tile's files, and all three are moved by the same
        ' loop.
        Dim art As String() = {".DWG", ".INFO", ".WMF"}

        ' A drop changes something only on an empty tile. PB_DragOver gives the None effect over
        ' filled tiles, and this check applies the same rule to the drop itself.
        If sender.Image Is Nothing Then
            ' The picture moves to the target. The target's background comes from the "HFB"
            ' setting and the source's from "HFF", each read through Reg.Lesen and turned into an
            ' ARGB colour by CInt. A value that isn't numeric throws here, before any file is
            ' touched.
            sender.Image = DiaMoveObj.Image
            sender.backcolor = System.Drawing.Color.FromArgb(CInt(Reg.Lesen("Einstellungen", "HFB")))
            DiaMoveObj.Image = Nothing
            DiaMoveObj.BackColor = System.Drawing.Color.FromArgb(CInt(Reg.Lesen("Einstellungen", "HFF")))

            For Count = 0 To art.Length - 1
                DiaQuellname = DiaMoveObj.Tag.ToString & art(Count)
                DiaZielname = sender.Tag.ToString & art(Count)

                ' Any file of this extension still at the target's base path is deleted first,
                ' because RenameFile throws when the new name already exists.
                If File.Exists(DiaZielname) Then
                    File.Delete(DiaZielname)
                End If

                ' RenameFile takes a bare file name, not a path, so the target name is cut from
                ' the target's Tag after its last backslash. InStrRev gives the 1-based position
                ' of that backslash, and used as a 0-based Substring start it skips the backslash
                ' itself. For example, "C:\B\X_1" gives 5, then "X_1", then "X_1.WMF". With no
                ' backslash, InStrRev gives 0 and the whole Tag is kept.
                DiaZielname = sender.Tag.ToString.Substring(InStrRev(sender.Tag.ToString, "\")) & art(Count)

                ' A missing source file is skipped, so a tile that lacks one of the three files
                ' can still be moved. RenameFile keeps the file in the source file's folder.
                If File.Exists(DiaQuellname) Then
                    My.Computer.FileSystem.RenameFile(DiaQuellname, DiaZielname)
                End If
            Next

            ' DiaMarkieren is called with the target tile only after all three extensions have
            ' been handled.
            DiaMarkieren(sender)
        End If


    End Sub
    '####################################################################################################

    Private Sub PB_DragOver(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles _
    PB1.DragOver, PB2.DragOver, PB3.DragOver, PB4.DragOver, PB5.DragOver, PB6.DragOver, PB7.DragOver, PB8.DragOver, PB9.DragOver, PB10.DragOver,
    PB11.DragOver, PB12.DragOver, PB13.DragOver, PB14.DragOver, PB15.DragOver, PB16.DragOver, PB17.DragOver, PB18.DragOver, PB19.DragOver, PB20.DragOver,
    PB21.DragOver, PB22.DragOver, PB23.DragOver, PB24.DragOver, PB25.DragOver, PB26.DragOver, PB27.DragOver, PB28.DragOver, PB29.DragOver, PB30.DragOver,
    PB31.DragOver, PB32.DragOver, PB33.DragOver, PB34.DragOver, PB35.DragOver, PB36.DragOver, PB37.DragOver, PB38.DragOver, PB39.DragOver, PB40.DragOver,
    PB41.DragOver, PB42.DragOver, PB43.DragOver, PB44.DragOver, PB45.DragOver, PB46.DragOver, PB47.DragOver, PB48.DragOver, PB49.DragOver, PB50.DragOver,
    PB51.DragOver, PB52.DragOver, PB53.DragOver, PB54.DragOver, PB55.DragOver, PB56.DragOver, PB57.DragOver, PB58.DragOver, PB59.DragOver, PB60.DragOver,
    PB61.DragOver, PB62.DragOver, PB63.DragOver, PB64.DragOver

        ' A filled tile gives the None effect, which stops a drop on it. An empty tile accepts a
        ' Move.
        If sender.Image IsNot Nothing Then
            e.Effect = DragDropEffects.None
        Else
            e.Effect = DragDropEffects.Move
        End If

    End Sub

    '####################################################################################################
    '###  NR  ###  CONTEXTMENU BILDER_LISTE MENÜ  ###
    Private Sub mDIA_Einfügen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mDIA_Einfügen.Click
        ' This handler and the other picture-list menu handlers act on the tile held in
        ' DiaSelectObj.
        DiaEinfügen(DiaSelectObj)
    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  CONTEXTMENU BILDER_LISTE MENÜ  ###
    Private Sub mDIA_Erstellen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mDIA_Erstellen.Click
        ' DIA_ListeAk runs after DiaAnlegen so that the tiles are drawn again after the create
        ' step.
        DiaAnlegen(DiaSelectObj)
        DIA_ListeAk()
    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  CONTEXTMENU BILDER_LISTE MENÜ  ###
    Private Sub mDIA_Öffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mDIA_Öffnen.Click
        DiaÖffnen(DiaSelectObj)
    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  CONTEXTMENU BILDER_LISTE MENÜ  ###
    Private Sub mDIA_Löschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mDIA_Löschen.Click
        DiaLöschen(DiaSelectObj)
    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  CONTEXTMENU BILDER_LISTE MENÜ  ###
    Private Sub mDIA_Zoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mDIA_Zoom.Click
        ' Without a WMF file at the tile's base path, the zoom window is not opened at all.
        If Not IO.File.Exists(DiaSelectObj.Tag & ".WMF") Then Exit Sub
        ZoomWmf.Show()
        ' The picture is read through memory, so the WMF file stays free (and a path with "\" also
        ' loads under Mono).
        ZoomWmf.Bild.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(DiaSelectObj.Tag & ".WMF")))
        ' The zoom background uses the same "HFB" colour setting as a filled tile.
        ZoomWmf.Bild.BackColor = System.Drawing.Color.FromArgb(CInt(Reg.Lesen("Einstellungen", "HFB")))
    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  CONTEXTMENU BILDER_LISTE MENÜ  ###
    Private Sub mDIA_Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mDIA_Hilfe.Click
        HilfeDateiStart("b-s_bildliste.html")
    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  CONTEXTMENU BILDER_LISTE MENÜ  ###
    Private Sub mDIA_TooltipsEin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mDIA_TooltipsEin.Click
        ' The setting is stored only while aktuall is True, so Checked changes made while it is
        ' False are not written.
        If aktuall Then
            Reg.Schreiben("Einstellungen", "InfoEin", mDIA_TooltipsEin.Checked)
        End If
    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  CONTEXTMENU BILDER_LISTE MENÜ  ###
    Private Sub mDIA_VerschiebenEin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mDIA_VerschiebenEin.Click
        If aktuall Then
            ' The BilderVerschieben field is updated together with the registry value, so the
            ' running code sees the new value without reading it again.
            BilderVerschieben = mDIA_VerschiebenEin.Checked
            Reg.Schreiben("Einstellungen", "BilderVerschieben", BilderVerschieben)
        End If
    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  CONTEXTMENU BILDER_LISTE MENÜ  ###
    Private Sub mSVL_Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSVL_Hilfe.Click
        HilfeDateiStart("b-s_verzeichnisnamen.html")
    End Sub
    '####################################################################################################


#End Region

#Region " ListView Verzeichnisse SVL "

    '####################################################################################################
    '###  NR  ###  SVL = GridView  ###  FUNKTION ###  Sortieren
    Private Sub SVL_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles SVL.ColumnHeaderMouseClick
        ' The sort order is stored per folder key under "SVL_Sort", and then the folder list is
        ' read in again through SVL_Einlesen.
        Reg.Schreiben(Key, "SVL_Sort", SVL.SortOrder.ToString)
        SVL_Einlesen()
    End Sub
    '####################################################################################################

    '####################################################################################################
    Private Sub SVL_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SVL.SelectionChanged

        ' When the newly selected folder exists, its index is stored and the three lists are
        ' rebuilt. When it is missing, the user may remove its row. Any exception, for example
        ' when no row is selected, is swallowed by the empty Catch and ends the handler.
        Dim e1 As String
        Try
            If aktuall Then
                e1 = SVL.SelectedRows(0).Cells("SVL_Pfad").Value.ToString
                If System.IO.Directory.Exists(e1) Then
                    ' TextSichern is called before the stored index changes and before any list is
                    ' rebuilt.
                    TextSichern()
                    If SVL.SelectedRows.Count > 0 Then
                        ' The selected row's position is written under the folder key as
                        ' "VerzeichnisListeIndex".
                        Reg.Schreiben(Key, "VerzeichnisListeIndex", SVL.SelectedRows(0).Index)
                        ' This is the shared refresh chain. SNL_ListeAK runs only if SVL_ListeAK
                        ' returns True, and DIA_ListeAk only if SNL_ListeAK does. False is passed
                        ' here, and True only from mSVL_Aktuell_Click.
                        If SVL_ListeAK(False) Then
                            If SNL_ListeAK() Then
                                DIA_ListeAk()
                            End If
                        End If
                    End If
                Else
                    ' For a missing folder the message shows the stored path. Yes removes the row
                    ' and saves the list before the refresh chain runs, and No runs the chain with
                    ' the row kept.
                    If MsgBox(Sp.BuS(69) & vbCrLf & vbCrLf & vbTab & e1 & vbCrLf & vbCrLf & vbTab & Sp.BuS(70) & vbCrLf & vbTab & Sp.BuS(71) + vbCrLf & vbTab & Sp.BuS(72) + vbCrLf & vbCrLf & Sp.BuS(73), CType(MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground, MsgBoxStyle), Me.Text) = MsgBoxResult.Yes Then  ''' MsgBOX - Nachricht Fehlermeldung
                        SVL.Rows.Remove(SVL.SelectedRows(0))
                        SVL_EinträgeSichern()
                        If SVL_ListeAK(False) Then
                            If SNL_ListeAK() Then
                                DIA_ListeAk()
                            End If
                        End If
                    Else
                        If SVL_ListeAK(False) Then
                            If SNL_ListeAK() Then
                                DIA_ListeAk()
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  CONTEXTMENU SEITEN_LISTE MENÜ  ###
    Private Sub mSVL_BibLad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSVL_BibLad.Click
        StartOnlineBibliothek()
    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  CONTEXTMENU VERZEICHNIS_LISTE MENÜ  ###
    Private Sub mSVL_Hinzu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSVL_Hinzu.Click
        '###  Fenster zum hinzufügen von Verzeichnissen öffnen  ###

        Try

            ' aktuall stays False while the dialog is open and the folder is added, so selection
            ' events raised by SVL_Hinzu don't start the refresh chain. Both the normal path and
            ' the Catch path set it back to True.
            aktuall = False
            Dim FolderBrowserDialog1 As New FolderBrowserDialog
            ' The dialog opens at the path stored under the folder key as "SVLhinzuPfad".
            FolderBrowserDialog1.SelectedPath = CType(Reg.Lesen(Key, "SVLhinzuPfad"), String)
            FolderBrowserDialog1.Description = Sp.BuS(0) + " - " + Sp.BuS(11)

            ' Any result other than Cancel counts as a choice, and the folder is then added and
            ' the list saved.
            If FolderBrowserDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                SVL_Hinzu(FolderBrowserDialog1.SelectedPath)
                SVL_EinträgeSichern()
            End If
            aktuall = True

        Catch ex As Exception
            ' Err.Description shows the message of the exception that was caught.
            MsgBox(Err.Description)    ''' MsgBOX - Nachricht Verzeichnis nicht geladen?
            aktuall = True
        End Try
    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  CONTEXTMENU VERZEICHNIS_LISTE MENÜ  ###
    Private Sub mSVL_Löschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSVL_Löschen.Click
        '###  Verzeichnis aus der Übersicht entfernen  ###
        Dim fvbez As String
        Dim dgry As DataGridViewRow

        Try
            ' The display name shown in the confirmation comes from the SVL_Bezeichnung cell of
            ' the selected row.
            fvbez = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_Bezeichnung").Value.ToString
            If MsgBox(Sp.BuS(12) & vbCrLf & vbCrLf & vbTab & "(" & fvbez & ")", MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.Question, Sp.BuS(0)) = MsgBoxResult.Yes Then  ''' MsgBOX - Frage Verzeichnis aus Liste entfernen?
                ' The row is taken before TextSichern runs and before anything is removed.
                dgry = SVL.SelectedRows(0)
                TextSichern()
                ' Removing the row changes the selection. Setting aktuall to False makes
                ' SVL_SelectionChanged ignore that change, and this handler runs the refresh chain
                ' itself below.
                aktuall = False
                SVL.Rows.Remove(dgry)
                SVL.Refresh()
                aktuall = True

                ' SVL_Einlesen reloads the folder list only after the whole refresh chain has
                ' succeeded.
                If SVL_ListeAK(False) Then
                    If SNL_ListeAK() Then
                        DIA_ListeAk()
                        SVL_Einlesen()
                    End If
                End If
            End If
            ' The folder list is saved whether the user confirmed or not.
            SVL_EinträgeSichern()
        Catch ex As Exception
        End Try

    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  CONTEXTMENU VERZEICHNIS_LISTE MENÜ  ###
    Private Sub mSVL_Öffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSVL_Öffnen.Click
        '###  Standart Verzeichnis Explorer öffnet  ###
        Dim verzeichnis, di As String

        Try
            ' Explorer opens the base folder stored as "Block" under "Pfad". Its path is built
            ' from the parent of the system directory, for example "C:\Windows\System32" gives
            ' "C:\Windows". Any failure along the way shows the not-found message.
            verzeichnis = CType(Reg.Lesen("Pfad", "Block"), String)
            di = New IO.DirectoryInfo(Environment.SystemDirectory).Parent.FullName
            Shell(di & "\explorer.exe /e," + verzeichnis, AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox(Sp.BuS(74), MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.SystemModal, Sp.BuS(0)) ''' MsgBOX - Nachricht Verzeichnis nicht gefunden
        End Try

    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  CONTEXTMENU VERZEICHNIS_LISTE MENÜ  ###
    Private Sub mSVL_Aktuell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSVL_Aktuell.Click
        '### überprüfen ob die angelegten
        'Verzeichnise auch noch vorhanden sind und gegebenenfalls aus der Liste streichen  ###

        Dim Count As Int16

        If MsgBox(Sp.BuS(14) & "?", MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.Question, Me.Text) = MsgBoxResult.Yes Then  ''' MsgBOX - Frage Listen aktuallisieren?
            aktuall = False
            ' The loop counts down, so removing a row doesn't shift the indexes of rows not yet
            ' checked. With rows 0 to 2, removing row 2 leaves rows 1 and 0 where they were.
            For Count = SVL.Rows.Count - 1 To 0 Step -1
                ' Each row has its own Try. A row whose path cell is Nothing throws on ToString,
                ' and the loop goes on with that row kept.
                Try
                    If Not System.IO.Directory.Exists(SVL.Rows(Count).Cells("SVL_Pfad").Value.ToString) Then
                        SVL.Rows.Remove(SVL.Rows(Count))
                    End If
                Catch ex As Exception
                    ' Gelöschte Verzeichnisse übergehen
                End Try
            Next

            ' The cleaned list is saved while aktuall is still False, and only then are events let
            ' through again.
            SVL_EinträgeSichern()
            aktuall = True

            TextSichern()
            ' This is the only call in this file that passes True to SVL_ListeAK.
            If SVL_ListeAK(True) Then
                If SNL_ListeAK() Then
                    DIA_ListeAk()
                End If
            End If
        End If

    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  CONTEXTMENU VERZEICHNIS_LISTE MENÜ  ###
    Private Sub mSVL_PfadZeigen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSVL_PfadZeigen.Click
        ' The column setting is stored as the text "True" or "False", and CBool reads it back.
        If CBool(Reg.Lesen("Einstellungen", "PfadSpalteEin")) Then
            Reg.Schreiben("Einstellungen", "PfadSpalteEin", "False")
        Else
            Reg.Schreiben("Einstellungen", "PfadSpalteEin", "True")
        End If

        ' SVL_ListePfadSpalteEinAus applies the setting just written.
        SVL_ListePfadSpalteEinAus()
    End Sub
    '####################################################################################################

#End Region

#Region " ListView Seiten SNL "

    '####################################################################################################
    '###  NR  ###  Sortieren  ###  SNL = GridView  ###
    Private Sub SNL_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles SNL.ColumnHeaderMouseClick
        ' This works like the SVL sort, but stores "SNL_Sort" and rebuilds the page list with
        ' SNL_Erstellen.
        Reg.Schreiben(Key, "SNL_Sort", SNL.SortOrder.ToString)
        SNL_Erstellen()
    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  SEITEN LISTE   ###  FUNKTION  ###  Auflisten der Seiten  ###
    Private Sub SNL_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SNL.SelectionChanged
        Dim SeitenName As String
        Dim SeitenNr As Int16
        Dim SeitenNameGespeichert As String

        Try
            If aktuall Then
                TextSichern()
                ' The page row is the row of the first selected cell.
                SeitenNr = SNL.SelectedCells(0).RowIndex
                SeitenName = SNL.Rows(SeitenNr).Cells("SNL_SP1").Value.ToString
                ' SVL_SNgewählt holds the chosen page name in the folder's row. Work is done only
                ' when that name changes, so selecting the page that is already chosen does
                ' nothing.
                SeitenNameGespeichert = CType(SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_SNgewählt").Value, String)
                If SeitenName <> SeitenNameGespeichert Then
                    ' The new page name goes into the folder row first. Then the page inputs are
                    ' read, the tiles and page list are rebuilt, and the folder list is saved.
                    SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_SNgewählt").Value = SeitenName
                    SNL_EingabeLesen()
                    DIA_ListeAk()
                    SNL_Erstellen()
                    SVL_EinträgeSichern()

                    ' mnuTsOK is disabled exactly when the tile in DiaSelectObj is 1 pixel wide.
                    If 1 = DiaSelectObj.Width Then
                        mnuTsOK.Enabled = False
                    Else
                        mnuTsOK.Enabled = True
                    End If
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ### SEITEN LISTE   ###  FUNKTION  ###  Editierung beginnen  ###
    Private Sub SNL_CellBeginEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles SNL.CellBeginEdit
        ' The cell is highlighted while it is being edited. Its old value is kept in
        ' SeitennamenVor for the comparison in SNL_CellEndEdit.
        SNL.Rows(e.RowIndex).Cells("SNL_SP1").Style.BackColor = System.Drawing.Color.LightSteelBlue
        SeitennamenVor = SNL.Rows(e.RowIndex).Cells("SNL_SP1").Value
    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  SEITEN LISTE   ###  FUNKTION  ###  Editierung beenden  ###
    Private Sub SNL_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles SNL.CellEndEdit
        Dim Count As Int16

        ' aktuall stays False while the rename is processed. Each way out of this handler sets it
        ' back to True and enables SLD again.
        aktuall = False
        Dim FilePfad As String = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_Pfad").Value.ToString
        ' The folder listing is taken before the new name is applied; it serves the duplicate
        ' check and the renaming of the page's files.
        Dim vDatei As Array = Directory.GetFiles(FilePfad, "*.*")
        SeitennamenNach = SNL.Rows(e.RowIndex).Cells("SNL_SP1").Value

        SNL.Rows(e.RowIndex).Cells("SNL_SP1").Style.BackColor = System.Drawing.Color.White

        ' Nothing happens to the files when the name did not change.
        If SeitennamenVor <> SeitennamenNach Then
            ' An emptied cell gets the old name back and nothing is renamed.
            If SeitennamenNach Is Nothing Then
                SNL.Rows(e.RowIndex).Cells("SNL_SP1").Value = SeitennamenVor
            Else
                ' Characters that Windows forbids in file names become spaces, and so does "_",
                ' because "_" ends the page name inside the file names built here. For example,
                ' "A_B:1" becomes "A B 1".
                SeitennamenNach = SeitennamenNach.Replace("\", " ")
                SeitennamenNach = SeitennamenNach.Replace("/", " ")
                SeitennamenNach = SeitennamenNach.Replace("""", " ")
                SeitennamenNach = SeitennamenNach.Replace("*", " ")
                SeitennamenNach = SeitennamenNach.Replace("?", " ")
                SeitennamenNach = SeitennamenNach.Replace("<", " ")
                SeitennamenNach = SeitennamenNach.Replace(">", " ")
                SeitennamenNach = SeitennamenNach.Replace("_", " ")
                SeitennamenNach = SeitennamenNach.Replace(":", " ")
                SeitennamenNach = SeitennamenNach.Replace("|", " ")
                SNL.Rows(e.RowIndex).Cells("SNL_SP1").Value = SeitennamenNach

                ' A name is rejected when any file path in the folder contains "_name_" in any case.
                ' For example, renaming to "b" is refused while the folder holds a file with "_B_"
                ' in its path.
                For Count = 0 To vDatei.Length - 1
                    If InStr(vDatei(Count).ToString, "_" & SeitennamenNach & "_", CompareMethod.Text) <> 0 Then
                        MsgBox(Sp.BuS(37), CType(MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.SystemModal, MsgBoxStyle), Sp.BuS(0)) ''' MsgBOX - Nachricht dieser Seitenname ..
                        SNL.Rows(e.RowIndex).Cells("SNL_SP1").Value = SeitennamenVor
                        aktuall = True
                        SLD.Enabled = True
                        Exit Sub
                    End If
                Next
                ' The page's files (ObvazaPbl_<old>_...) are renamed to the new page name, and the
                ' folder's stored page name changes with them.
                For Count = 0 To vDatei.Length - 1
                    ' The file name is the part after the last backslash or slash of the path.
                    Dim DateiName As String = vDatei(Count).ToString.Split("\"c, "/"c).Last
                    ' The prefix ends with "_", so renaming page "A" doesn't touch the files of
                    ' page "AB". The match ignores case.
                    If DateiName.StartsWith(DateiKennung & SeitennamenVor & "_", StringComparison.OrdinalIgnoreCase) Then
                        ' The new name keeps whatever followed the old page name. For example,
                        ' DateiKennung + "Seite1_.TXT" renamed to "Plan" becomes DateiKennung +
                        ' "Plan_.TXT", because the substring starts right after DateiKennung and
                        ' "Seite1".
                        My.Computer.FileSystem.RenameFile(vDatei(Count).ToString, DateiKennung & SeitennamenNach & DateiName.Substring(DateiKennung.Length + SeitennamenVor.Length))
                    End If
                Next
                ' The folder row takes the cleaned name from the cell and is saved, so the
                ' folder's chosen page matches the renamed files.
                SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_SNgewählt").Value = SNL.Rows(e.RowIndex).Cells("SNL_SP1").Value
                SVL_EinträgeSichern()
            End If

            ' The tiles are rebuilt both after a rename and after an emptied cell has been
            ' restored.
            DIA_ListeAk()
        End If

        aktuall = True
        SLD.Enabled = True
    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  CONTEXTMENU SEITEN_LISTE MENÜ  ###
    Private Sub mSNL_NeueSeite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSNL_NeueSeite.Click
        ' Creates a page with the first free numbered default name and writes its settings file.
        ' aktuall stays False for the whole method and is set back to True even after an
        ' exception.
        aktuall = False
        Dim Ts_Verzeichnis As String
        Dim Ts_NeuerName As String

        Try
            Ts_Verzeichnis = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_Pfad").Value.ToString
            TextSichern()

            If System.IO.Directory.Exists(Ts_Verzeichnis) Then
                Dim FilePfad As Array = Directory.GetFiles(Ts_Verzeichnis, "*.*")
                Dim FileTmp As Array
                Dim erg As String
                Dim s1 As String
                Dim s2 As String
                Dim Count As Int16
                Dim i As Int16
                Dim StrText() As String
                Dim FileStr As String

                ' All file names in the folder are joined into one string, which starts with a
                ' space, so one InStr per candidate number checks whether a page file with that
                ' name exists.
                erg = " "

                For Count = 0 To FilePfad.Length - 1
                    ' Splitting on "\" and taking the last part gives the bare file name.
                    FileTmp = FilePfad(Count).ToString.Split("\")
                    erg += FileTmp(FileTmp.Length - 1).ToString
                Next

                i = 0

                ' i counts up from 0 until no file carries the candidate name. The search ignores
                ' case. For example, if files for 0 and 1 exist, the new name ends in 2.
                Do
                    s1 = erg.ToUpper
                    s2 = DateiKennung & Sp.BuS(35) & i.ToString & "_.TXT".ToUpper
                    If InStr(s1, s2, CompareMethod.Text) > 0 Then
                        i += 1
                    Else
                        Ts_NeuerName = Sp.BuS(35) & i.ToString
                        Exit Do
                    End If
                Loop

                ' The new file holds seven lines: the name with outer "_" trimmed, the creation
                ' time, three "False" and two "4". SP_EingabeAK later writes the full fourteen
                ' lines.
                StrText = {Ts_NeuerName.Trim("_"), Date.Now.ToString, False, False, False, 4, 4}

                ' The new page becomes the folder's chosen page before SNL_ListeAK rebuilds the
                ' page list.
                SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_SNgewählt").Value = StrText(0).ToString
                ' The path is plain concatenation, so the stored SVL_Pfad has to end with a
                ' backslash for the file to land inside the folder.
                FileStr = Ts_Verzeichnis & DateiKennung & StrText(0) & "_.TXT"
                If File.Exists(FileStr) Then
                    File.Delete(FileStr)
                End If
                File.WriteAllLines(FileStr, StrText)

                ' DIA_ListeAk runs only if the page list was rebuilt, and the folder list is saved
                ' after that in either case.
                If SNL_ListeAK() Then
                    DIA_ListeAk()
                End If

                SVL_EinträgeSichern()
            End If

        Catch ex As Exception
        End Try

        aktuall = True
    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  CONTEXTMENU SEITEN_LISTE MENÜ  ###
    Private Sub mSNL_Umbenennen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSNL_Umbenennen.Click
        '###  Seitennamen bearbeiten  ###
        Dim SeitenNr As Int16

        Try
            SeitenNr = SNL.SelectedCells(0).RowIndex
            ' The selected page is edited, also when the current cell is still on another row.
            ' False starts editing without selecting the whole cell text. SLD stays disabled until
            ' SNL_CellEndEdit re-enables it.
            SNL.CurrentCell = SNL.Rows(SeitenNr).Cells("SNL_SP1")
            SNL.BeginEdit(False)
            SLD.Enabled = False
        Catch ex As Exception
        End Try

    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  CONTEXTMENU SEITEN_LISTE MENÜ  ###
    Private Sub mSNL_Löschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSNL_Löschen.Click
        '###  Seitenname aus der Seitenliste in das Verzeichnis löschen  ###
        Dim SeitenName As String
        Dim Verzeichnis As String
        Dim dgry As DataGridViewRow

        Try
            ' The page to delete is named by the first selected cell.
            SeitenName = SNL.SelectedCells(0).Value.ToString

            Verzeichnis = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_Pfad").Value.ToString

            ' The files are deleted on any answer other than No.
            If Not MsgBox(Sp.BuS(36) & vbCrLf & vbCrLf & vbTab & "(" & SeitenName & ")", MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxSetForeground, Sp.BuS(0)) = MsgBoxResult.No Then  ''' MsgBOX - Frage Seitennamen löschen?
                ' Every file of the page is found with the pattern DateiKennung + name + "_*.*".
                ' The trailing "_" keeps pages whose names merely start with this one out of the
                ' match.
                Dim FilePfad As Array = Directory.GetFiles(Verzeichnis, DateiKennung & SeitenName & "_*.*")

                Dim Count As Int16
                For Count = 0 To FilePfad.Length - 1
                    ' Each file goes to the Recycle Bin. Cancelling in a dialog throws, and the
                    ' Catch then also skips the row removal and the final save.
                    My.Computer.FileSystem.DeleteFile(FilePfad(Count), Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)
                Next

                dgry = SNL.Rows(SNL.SelectedCells(0).RowIndex)

                SNL.Rows.Remove(dgry)
                aktuall = True

                If SNL.Rows.Count > 0 Then
                    ' The folder's chosen page becomes the first remaining page, or an empty
                    ' string when no page is left.
                    SVL.SelectedCells(2).Value = SNL.Rows(0).Cells("SNL_SP1").Value
                Else
                    SVL.SelectedCells(2).Value = ""
                End If

                If SNL_ListeAK() Then
                    DIA_ListeAk()
                End If
            End If

            ' The folder list is saved whether or not the deletion was confirmed.
            SVL_EinträgeSichern()
        Catch ex As Exception
        End Try

    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  CONTEXTMENU SEITEN_LISTE MENÜ  ###
    Private Sub mSNL_Eingabe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSNL_Eingabe.Click
        ' With no pages, the input panel is forced off. Otherwise the stored "LN_EigabeEin" text
        ' is switched between "True" and "False".
        If SNL.Rows.Count = 0 Then
            Reg.Schreiben("Einstellungen", "LN_EigabeEin", "False")
        Else
            If CBool(Reg.Lesen("Einstellungen", "LN_EigabeEin")) Then
                Reg.Schreiben("Einstellungen", "LN_EigabeEin", "False")
            Else
                Reg.Schreiben("Einstellungen", "LN_EigabeEin", "True")
            End If
        End If

        SNL_EigabeEinAus()
    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  CONTEXTMENU SEITEN_LISTE MENÜ  ###
    Private Sub mSNL_PfadZeigen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSNL_PfadZeigen.Click
        '###  Standart Verzeichnis Explorer öffnet  ###
        Dim verzeichnis, ve, di As String

        Try
            ve = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_Bezeichnung").Value.ToString
            ' This folder is built from the stored "Block" base path and the row's
            ' SVL_Bezeichnung, not from its SVL_Pfad cell, and it ends with a backslash.
            verzeichnis = Reg.Lesen("Pfad", "Block") & ve & "\"
            di = New IO.DirectoryInfo(Environment.SystemDirectory).Parent.FullName
            Shell(di & "\explorer.exe /e," + verzeichnis, AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox(Sp.BuS(74), MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.SystemModal, Sp.BuS(0)) ''' MsgBOX - Nachricht Verzeichnis nicht gefunden
        End Try

    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  CONTEXTMENU SEITEN_LISTE MENÜ  ###
    Private Sub mSNL_Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSNL_Hilfe.Click
        HilfeDateiStart("b-s_seitennamen.html")
    End Sub
    '####################################################################################################

#End Region

#Region " Eingabe Raster SNR, SN "

    '####################################################################################################
    '###  NR  ###   Eingabe   ###  FUNKTION  ###  bei Fensteränderungen  ###
    Private Sub SP9_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SP9_4.CheckedChanged, SP9_3.CheckedChanged, SP9_2.CheckedChanged, SP9_1.CheckedChanged, SP9_0.CheckedChanged
        ' CheckedChanged fires for a control that is turned off as well as one that is turned on.
        ' Only a sender that is now checked is passed on.
        If aktuall And sender.checked Then
            SP_EingabeAK(sender.name)
        End If
    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###   Eingabe   ###  FUNKTION  ###  bei Fensteränderungen  ###
    Private Sub SP_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        SP2.CheckedChanged, SP3.CheckedChanged, SP4.CheckedChanged, SP5.ValueChanged, SP6.ValueChanged, SP7.CheckedChanged, SP8.ValueChanged

        ' SP5, SP6 and SP8 report ValueChanged and the others CheckedChanged, and all of them pass
        ' their control name on.
        If aktuall Then SP_EingabeAK(sender.name)
    End Sub
    Private Sub SP_EingabeAK(ByVal senderNamen As String)
        ''' von SP9 und SP Funktionsverzweigung
        '####################################################################################################
        '###  NR  ###   Eingabe   ###  FUNKTION  ###  bei Fensteränderungen  ###
        Dim SeitennamenText(), EingabeBlockPfad, SeitenName, EingabeDateiPfad As String

        Try
            ' ReDim with 13 makes fourteen elements, indexes 0 to 13.
            ReDim SeitennamenText(13)
            EingabeBlockPfad = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_Pfad").Value.ToString
            ' The page name comes from the first cell of the first selected SNL row.
            SeitenName = SNL.SelectedRows(0).Cells(0).Value.ToString
            EingabeDateiPfad = EingabeBlockPfad + DateiKennung + SeitenName + "_.TXT"


            SeitennamenText(0) = SeitenName
            SeitennamenText(1) = Date.Now.ToString

            SeitennamenText(2) = CStr(SP2.Checked)
            SeitennamenText(3) = CStr(SP3.Checked)
            SeitennamenText(4) = CStr(SP4.Checked)
            SeitennamenText(5) = CStr(SP5.Value)

            SeitennamenText(6) = CStr(SP6.Value)
            SeitennamenText(7) = CStr(SP7.Checked)
            SeitennamenText(8) = CStr(SP8.Value)
            SeitennamenText(9) = CStr(SP9_0.Checked)
            SeitennamenText(10) = CStr(SP9_1.Checked)

            SeitennamenText(11) = CStr(SP9_2.Checked)
            SeitennamenText(12) = CStr(SP9_3.Checked)
            SeitennamenText(13) = CStr(SP9_4.Checked)
            ' Errors while writing are swallowed, so the layout steps below run even when saving
            ' fails.
            If File.Exists(EingabeDateiPfad) Then
                File.Delete(EingabeDateiPfad)
            End If
            File.WriteAllLines(EingabeDateiPfad, SeitennamenText)
        Catch ex As Exception
        End Try

        ' SP9_0 and SP9_1 give the panel its maximum height, and SP9_2 to SP9_4 its minimum. Any
        ' other sender leaves the height as it is.
        Select Case senderNamen
            Case "SP9_0", "SP9_1"
                SNL_Eingabe.Height = EingabeFensterHöheMax
            Case "SP9_2", "SP9_3", "SP9_4"
                SNL_Eingabe.Height = EingabeFensterHöheMin
        End Select
        ' The panel sits above the mSNL menu at the bottom of the tab. For example, a tab height
        ' of 500, a panel of 120 and a menu of 25 give a Top of 355.
        SNL_Eingabe.Top = tabOp_Listen.Height - SNL_Eingabe.Height - mSNL.Height

        Select Case senderNamen
            Case "SP3"
                LG.Visible = SP3.Checked
            ' Changes to SP5 and SP6 affect the tiles, so the tiles are redrawn. Unsaved text is
            ' saved first, while the selected tile still names its own part.
            Case "SP5", "SP6"
                TextSichern()
                DIA_ListeAk()
        End Select

        ' In the end LG is visible only when SP3 is checked and SP9_0 or SP9_1 is checked, the
        ' same two choices that give the panel its maximum height.
        If SP3.Checked Then
            If SP9_0.Checked Or SP9_1.Checked Then
                LG.Visible = True
            Else
                LG.Visible = False
            End If
        Else
            LG.Visible = False
        End If

    End Sub

    '####################################################################################################
    '###  NR  ###  LMaße   ###  FUNKTION  ###  
    Private Sub LG_Wert_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LG_Wert.ValueChanged
        ' The LG value is stored per folder key, but only while aktuall is True.
        If aktuall Then
            Reg.Schreiben(Key, "LG", LG_Wert.Value)
        End If
    End Sub
    '####################################################################################################

    '####################################################################################################
    '###  NR  ###  Eingabe   ###  FUNKTION  ###  
    Private Sub D1M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LG_Messen.Click
        ' CAD.Eingabe_Messen is called with this form and LG_Wert, and only while aktuall is True.
        If aktuall Then
            CAD.Eingabe_Messen(Me, LG_Wert)
        End If
    End Sub
    '####################################################################################################

#End Region

#Region " Textbearbeitung Bildtitel "
    '####################################################################################################
    ' Textbearbeitung Bildtitel
    Private Sub InfoEditTeileNr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoEditTeileNr.TextChanged
        ' This handler and the next two set TextGeändert and update the text menu. Edits made
        ' while aktuall is False are not flagged.
        If aktuall Then
            TextGeändert = True
            TextMnuAnzeigen()
        End If
    End Sub
    '####################################################################################################

    '####################################################################################################
    ' Textbearbeitung Bildtitel
    Private Sub InfoEditTeileMaß_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoEditTeileMaß.TextChanged
        If aktuall Then
            TextGeändert = True
            TextMnuAnzeigen()
        End If
    End Sub
    '####################################################################################################
    ' Textbearbeitung Bildtitel
    Private Sub InfoEdit_Text_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoEditTeileText.TextChanged
        If aktuall Then
            TextGeändert = True
            TextMnuAnzeigen()
        End If
    End Sub
    '####################################################################################################
    ' Textbearbeitung Bildtitel
    Private Sub mnuTsBack_Back_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTeBack.Click
        ' False moves back and True moves forward in TextVorZurück.
        TextVorZurück(False)
    End Sub
    '####################################################################################################
    ' Textbearbeitung Bildtitel
    Private Sub mnuTsNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTeNext.Click
        TextVorZurück(True)
    End Sub
    '####################################################################################################
    ' Textbearbeitung Bildtitel
    Private Sub mnuTsSichern_Click_(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTeSichern.Click
        ' The text menu display is refreshed only after TextSichern has finished.
        TextSichern()
        TextMnuAnzeigen()
    End Sub

#End Region

End Class
