' Partial form class that handles the preview tiles, the directory list and the page list. The
' preview tiles are picture boxes in the SLD grid; each tile's Tag holds a base path shared by its
' .DWG, .INFO and .WMF files. The directory list (SVL) and the page list (SNL) are stored in the
' registry through Reg. DiaSelectObj is the selected tile, and every tile action and the info text
' editor work on it. The page list is loaded from the row selected in SVL, so directories are
' loaded first, then pages through SNL_ListeAK, then tiles through DIA_ListeAk, each step only
' when the one before returned True. The aktuall flag is cleared while grids and menus are rebuilt
' and restored afterwards.
Partial Friend Class BuS
    Inherits System.Windows.Forms.Form

#Region "Menu...Kontextmenu...Aktionen"

#Region "Menu....Tools"
#Region "Menu....Tools....Bild-Löschen"
    'DiaLöschen
    Public Sub DiaLöschen(ByVal obj As PictureBox)
        ' The files deleted come from the selected tile's Tag, not from the passed picture box.
        Try
            ' Any answer except No goes ahead. Files go to the recycle bin, and ThrowException
            ' makes a cancelled delete throw into the Catch below.
            If MsgBox(Sp.BuS(75), MsgBoxStyle.Question + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.YesNo, Sp.BuS(0)) <> vbNo Then
                Dim Grafik As String = DiaSelectObj.Tag.ToString
                ' A tile is made of up to three files sharing one base path; a missing one is
                ' skipped, so a tile with only a .WMF is also cleared.
                Dim Endung() As String = {".DWG", ".INFO", ".WMF"}
                For i As Int16 = 0 To Endung.Length - 1
                    If IO.File.Exists(Grafik & Endung(i)) Then
                        My.Computer.FileSystem.DeleteFile(Grafik & Endung(i), Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)
                    End If
                Next
                ' Rebuilding the tiles makes the emptied slot show without an image.
                DIA_ListeAk()
            End If

            ' Runs whatever the answer was, so the info text menu always matches the current
            ' selection.
            TextMnuAnzeigen()
        Catch ex As Exception
            Fu.FehlerMeldung(Sp.BuS(0) & " " & Sp.BuS(76))
        End Try
    End Sub
    'DiaErstellen
    Public Sub DiaAnlegen(ByVal obj As PictureBox)
        Dim i As Int16
        Dim ZielPfad, Pfad, ZielPfadDwg, ZielPfadWmf, CadLisp As String
        Dim Endungen() As String
        Dim AddDWG, AzZW As String

        Try
            ' The old files are removed at the selected tile's path, while the new block is
            ' written to obj.Tag; both are the same when obj is the selected tile.
            ZielPfad = DiaSelectObj.Tag.ToString
            Endungen = {".DWG", ".INFO", ".WMF"}
            AddDWG = Reg.Lesen("Pfad", "App").Replace("\", "/")
            ' A single double-quote character, used to quote strings inside the generated AutoLISP
            ' code.
            AzZW = """"

            Try
                ' If CAD can't be started, the jump to ende restores the window and menus without
                ' touching any files.
                If CAD.Start(True, True) = False Then GoTo ende

                Fu.FensterEinAus(Me, False, True)
                CAD.StatusAnzeige(Sp.BuS(77), False)

                ' Old files are deleted before CAD runs, so a failure later on leaves the slot
                ' empty rather than holding stale files.
                For i = 0 To Endungen.Length - 1
                    If IO.File.Exists(ZielPfad & Endungen(i)) Then
                        My.Computer.FileSystem.DeleteFile(ZielPfad & Endungen(i), Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)
                    End If
                Next

                ' Backslashes become forward slashes because a backslash starts an escape in an
                ' AutoLISP string.
                Pfad = obj.Tag.ToString.Replace("\", "/")
                ZielPfadDwg = Pfad & ".DWG"
                ZielPfadWmf = Pfad & ".Wmf"
                ' The LISP marks an undo point, selects everything (asA) and the user's objects
                ' (asW), and asks for a base point. It deletes every object not picked and moves
                ' the selection so the base point lands on 0,0,0. It then writes it with _wblock
                ' to the .DWG and brings the deleted objects back with _OOPS.
                CadLisp = "(defun BS_MakeBlock(/ KEY MSG T1 ASA ASW EP I EN) (command" & AzZW & "_undo" & AzZW & AzZW & "_M" & AzZW & AzZW & "DISPSILH" & AzZW & "1" & AzZW & "WMFFOREGND" & AzZW & "1" & AzZW & "WMFBKGND" & AzZW & "1)(setvar" & AzZW & "UCSICON" & AzZW & "0)(setvar" & AzZW & "SHADEDGE" & AzZW & "0) (command" & AzZW & "_LIMITS" & AzZW & AzZW & "_OF" & AzZW & ") (setq asA(ssget" & AzZW & "X" & AzZW & ")) (setq asW(ssget)) (setq ep(getpoint" & AzZW & Sp.Eingabe(0) & AzZW & ")) (setvar" & AzZW & "osmode" & AzZW & "0) (setq I 0) (while(< I(sslength asW))  (ssdel(ssname asw I)asA)  (setq I(+ I 1)) ) (setq I 0) (while(< I(sslength asA))  (setq en(ssname asa I))  (entdel en)  (setq I(+ I 1)) ) (command" & AzZW & "_move" & AzZW & " asW " & AzZW & AzZW & " ep (list 0 0 0)) (command" & AzZW & "_wblock" & AzZW & " " & AzZW & ZielPfadDwg & AzZW & " " & AzZW & AzZW & " (list 0 0 0) asW " & AzZW & AzZW & ") (command" & AzZW & "_OOPS" & AzZW & ")"
                ' When CAD_AttinVor is unchecked, attribute definitions are deleted after the
                ' block file is written, so they are missing only from the preview image, not from
                ' the .DWG.
                If CAD_AttinVor.Checked = False Then CadLisp = CadLisp & " (setq I 0) (while(< I(sslength asW))  (setq en(ssname asw I))  (if(=" & AzZW & "ATTDEF" & AzZW & "(cdr(assoc 0(entget en))))(entdel en))  (setq I(+ I 1)) )"
                CadLisp = CadLisp & "(command" & AzZW & "_Zoom" & AzZW & AzZW & "_e" & AzZW & ")"
                ' A view direction with X and Y both zero, for example VIEWDIR (0 0 1), exports
                ' with _wmfout; any other, such as (1 1 1), is shaded and exported with _pngout to
                ' the same .Wmf path.
                CadLisp = CadLisp & "(if(And(=(nth 0(getvar" & AzZW & "VIEWDIR" & AzZW & "))0)(=(nth 1(getvar" & AzZW & "VIEWDIR" & AzZW & "))0))(command" & AzZW & "_shademode" & AzZW & AzZW & "_2D" & AzZW & AzZW & "_wmfout" & AzZW & AzZW & ZielPfadWmf & AzZW & ")(command" & AzZW & "_shademode" & AzZW & AzZW & "_2D" & AzZW & AzZW & "_shade" & AzZW & AzZW & "_pngout" & AzZW & AzZW & ZielPfadWmf & AzZW & "))"
                ' Undoing back to the mark set at the start returns the drawing to its state
                ' before the block was made.
                CadLisp = CadLisp & " (command" & AzZW & "_undo" & AzZW & AzZW & "_b" & AzZW & ") (princ))"

                CAD.BksSichernWsetzen()
                ' The second argument calls the function the first argument just defined.
                CAD.LispCodeStart(CadLisp, "(BS_MakeBlock)", 1, False)
                CAD.BksSetzen()

                DIA_ListeAk()
                CAD.Prompt(Sp.BuS(78), 0)
                CAD.StatusAnzeige("", False)
                Fu.FensterEinAus(Me, True, True)
            Catch ex As Exception
                Fu.FehlerMeldung(Sp.BuS(0) & " #" & 4)
                Try
                    CAD.StatusAnzeige("", False)
                    ' On failure the drawing is undone back to the mark, so objects deleted by the
                    ' half-run LISP are restored.
                    CAD.CommandSend("_undo _B ", False, False)
                Catch ex1 As Exception

                End Try
            End Try

' Both the success and the failure path end here, so the form is always switched back on and
' brought to the front.
ende:       Fu.FensterEinAus(Me, True, True)
            BuSinVordergrund()
            TextMnuAnzeigen()

        Catch ex As Exception

        End Try
    End Sub
#End Region

#End Region

#End Region

#Region "Markieren/Auswahl"
    '  Markierung
    Private Sub DiaMarkieren(ByVal BildObj As PictureBox)
        Dim MaAktiv As Padding
        Dim MaInaktiv As Padding
        Dim MenüSichtbar(1) As Boolean

        Try
            MaAktiv.All = 5
            MaInaktiv.All = 1

            ' Edits to the previous tile's info text are saved or dropped here, because
            ' TextSichern writes to the file of whichever tile DiaSelectObj holds.
            TextSichern()

            If DiaSelectObj IsNot Nothing Then
                ' A wide margin marks the selected tile and a thin one the others, so the old tile
                ' must be reset before DiaSelectObj changes.
                DiaSelectObj.Margin = MaInaktiv
            End If

            DiaSelectObj = BildObj
            If DiaSelectObj IsNot Nothing Then
                DiaSelectObj.Margin = MaAktiv
            End If

            TextLesen()
            TextMnuAnzeigen()

            ' An open zoom window follows the selection. Reading the bytes into a memory stream
            ' loads the image without keeping the .WMF file locked.
            If ZoomWmf.Visible = True AndAlso IO.File.Exists(BildObj.Tag & ".WMF") Then
                ZoomWmf.Bild.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(BildObj.Tag & ".WMF")))
                ZoomWmf.Bild.BackColor = Color.FromArgb(Reg.Lesen("Einstellungen", "HFB"))
            End If

            ' An empty tile only offers Create, while a tile with an image offers Insert, Open,
            ' Zoom and Delete.
            If BildObj.Image Is Nothing Then
                MenüSichtbar = {False, True}
            Else
                MenüSichtbar = {True, False}
            End If
            mDIA_Einfügen.Visible = MenüSichtbar(0)
            mDIA_Öffnen.Visible = MenüSichtbar(0)
            mDIA_Zoom.Visible = MenüSichtbar(0)
            mDIA_Löschen.Visible = MenüSichtbar(0)
            mDIA_Erstellen.Visible = MenüSichtbar(1)
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "global : SelectVerzeichnisListe"
    '  SVL
    '  SVL        Zusammenstellung von Pfaden mit Ihren zugehörigen Projekten/Aufträgen
#Region "Verzeichis hinzufügen"
    ''' <summary>
    ''' Selects a directory already in the list or adds it as a new row; stored paths always end
    ''' with "\".
    ''' </summary>
    Public Sub SVL_Hinzu(ByVal SelectedPath As String)
        Dim i As Int16
        Dim Gibbs As Boolean = False
        Dim AZ() As String = Nothing
        Dim AZRoot() As String = Nothing

        For i = 0 To SVL.Rows.Count - 1
            ' The comparison is case-sensitive, so "D:\Blocks" and "d:\blocks\" count as different
            ' rows.
            If SelectedPath & "\" = SVL.Rows(i).Cells("SVL_Pfad").Value.ToString Then
                Gibbs = True
                ' Only this row stays selected (Mono's grid keeps the others selected otherwise).
                SVL.ClearSelection()
                SVL.Rows(i).Selected = True
                ' Cascade: directory list, then page list, then tiles, each only when the step
                ' before returned True.
                If SVL_ListeAK(False) = True Then
                    If SNL_ListeAK() = True Then DIA_ListeAk()
                End If
                Exit For
            End If
        Next
        If Gibbs = False Then
            ' Remembers the last added path before the row is created.
            Reg.Schreiben(Key, "SVLhinzuPfad", SelectedPath & "\")
            AZ = SelectedPath.Split("\"c, "/"c)
            aktuall = False
            i = SVL.Rows.Add()
            aktuall = True
            ' The label is the last path segment, for example "D:\Blocks\Rohre" gives "Rohre".
            SVL.Rows(i).Cells("SVL_Bezeichnung").Value = AZ(AZ.Length - 1).ToString
            SVL.Rows(i).Cells("SVL_Pfad").Value = SelectedPath & "\"
            Try
                AZ = IO.Directory.GetFiles(SelectedPath, "ObvazaPbl_*.TXT")
                If AZ.Length > 0 Then
                    ' Parts list files are named ObvazaPbl_<name>_.TXT. After splitting on "_", the
                    ' second-to-last piece is the name, e.g. "ObvazaPbl_Rohre_.TXT" gives "Rohre". A
                    ' name that contains "_" does not survive this split.
                    AZRoot = AZ(0).ToString.Split("_")
                    SVL.Rows(i).Cells("SVL_SNgewählt").Value = AZRoot(AZRoot.Length - 2).ToString
                Else
                    SVL.Rows(i).Cells("SVL_SNgewählt").Value = ""
                End If
                Try
                    ' AZRoot(0) is everything before the first "_" of the first page file, so
                    ' "\\srv\Blocks\ObvazaPbl_Rohre_.TXT" gives "\\srv\Blocks\ObvazaPbl". With no
                    ' page file, AZRoot is Nothing and the Catch sets White.
                    If AZRoot(0).ToString.StartsWith("\\") = True Then
                        SVL.Rows(i).DefaultCellStyle.BackColor = Color.WhiteSmoke
                    End If
                Catch ex As Exception
                    SVL.Rows(i).DefaultCellStyle.BackColor = Color.White
                End Try

                SVL.ClearSelection()
                SVL.Rows(i).Selected = True
                If SVL_ListeAK(False) = True Then
                    If SNL_ListeAK() = True Then
                        DIA_ListeAk()
                        SVL_Einlesen()
                        aktuall = True
                    End If
                End If
            Catch ex As Exception
                ' On failure the list is reloaded from the registry; the new row has not been
                ' saved there yet, so it disappears.
                If SVL_ListeAK(True) = True Then
                    If SNL_ListeAK() = True Then
                        DIA_ListeAk()
                    End If
                End If
            End Try
        End If
    End Sub
#End Region

#Region "Funktionen"
    ''' <summary>
    ''' Returns True only when the list has rows and the selected row's label reached the menu;
    ''' aktuall is restored before returning in every case.
    ''' </summary>
    Private Function SVL_ListeAK(ByVal vonRegEinlesn As Boolean) As Boolean
        Dim Back As Boolean = aktuall
        Dim i As Int16
        Dim lV As Boolean
        Dim AZ() As String
        Dim AZ2() As String
        Dim Ri As Int16 = 0

        aktuall = False

        Try
            If vonRegEinlesn = True Then
                SVL.Rows.Clear()
                ' Stored format, written by SVL_EinträgeSichern: entries joined by "♪", each
                ' "label|path|chosen page", for example "Rohre|D:\Rohre\|Boegen".
                AZ = Reg.Lesen(Key, "VerzeichnisListe").ToString.Split("♪")
                AZ2 = Nothing
                ' An empty stored string splits into one empty element, which leaves the list
                ' empty.
                If AZ(0) <> "" Then
                    For i = 0 To AZ.Length - 1
                        AZ2 = AZ(i).ToString.Split("|")
                        Ri = SVL.Rows.Add
                        SVL.Rows(Ri).Cells("SVL_Bezeichnung").Value = AZ2(0)
                        SVL.Rows(Ri).Cells("SVL_Pfad").Value = AZ2(1)
                        SVL.Rows(Ri).Cells("SVL_SNgewählt").Value = AZ2(2)
                        If AZ2(1).ToString.StartsWith("\\") = True Then
                            SVL.Rows(Ri).DefaultCellStyle.BackColor = Color.LightGray
                        End If
                    Next
                    Ri = Reg.Lesen(Key, "VerzeichnisListeIndex")
                    ' A stored index past the end selects the last row instead. Only that row stays
                    ' selected (Mono's grid keeps the first row selected otherwise).
                    SVL.ClearSelection()
                    ' Only that row stays selected (Mono's grid keeps the first row selected
                    ' otherwise).
                    If Ri < SVL.Rows.Count Then
                        SVL.Rows(Ri).Selected = True
                    Else
                        SVL.Rows(SVL.Rows.Count - 1).Selected = True
                        Reg.Schreiben(Key, "VerzeichnisListeIndex", Ri)
                    End If

                    ' Column 0 is sorted in the direction saved in the registry; any other value
                    ' than "Descending" sorts ascending.
                    If "Descending" = Reg.Lesen(Key, "SVL_Sort") Then
                        SVL.Sort(SVL.Columns(0), System.ComponentModel.ListSortDirection.Descending)
                    Else
                        SVL.Sort(SVL.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
                    End If
                End If
            End If

            If SVL.Rows.Count = 0 Then
                SNL.Visible = False
                SLD.Visible = False
                lV = False
                LG.Visible = False
            Else
                SNL.Visible = True
                SLD.Visible = True
                lV = True
            End If

            SVL_Einlesen()
            ' With no selected row this throws, and the Catch makes the result False.
            mnuTsSVL.Text = SVL.SelectedRows(0).Cells("SVL_Bezeichnung").Value

        Catch ex As Exception
            lV = False
        End Try

        aktuall = Back

        Return lV
    End Function

    Private Sub SVL_EinträgeSichern()
        Dim Datei As String = ""

        For i As Int16 = 0 To SVL.Rows.Count - 1
            ' Each entry ends with "♪" and the trailing one is trimmed off, so no label, path or
            ' page name may contain "|" or "♪".
            Datei = Datei & SVL.Rows(i).Cells("SVL_Bezeichnung").Value & "|" & SVL.Rows(i).Cells("SVL_Pfad").Value & "|" & SVL.Rows(i).Cells("SVL_SNgewählt").Value & "♪"
        Next
        Reg.Schreiben(Key, "VerzeichnisListe", Datei.Trim("♪"))
    End Sub

    Private Sub SVL_Einlesen()
        Dim i As Int16

        mnuTsSVL.Items.Clear()
        For i = 0 To SVL.Rows.Count - 1
            mnuTsSVL.Items.Add(SVL.Rows(i).Cells("SVL_Bezeichnung").Value.ToString)
        Next
    End Sub

    Private Sub SVL_ListePfadSpalteEinAus()
        ' The registry value is used directly as a Boolean; the arrow on the menu item shows which
        ' way it will toggle.
        If Reg.Lesen("Einstellungen", "PfadSpalteEin") Then
            mSVL_PfadZeigen.Text = "◄"
            SVL_Pfad.Visible = True
        Else
            mSVL_PfadZeigen.Text = "►"
            SVL_Pfad.Visible = False
        End If
    End Sub

    Private Sub SNL_EigabeEinAus()
        If Reg.Lesen("Einstellungen", "LN_EigabeEin") Then
            mSNL_Eingabe.Text = "▼"
            SNL_Eingabe.Visible = True
        Else
            mSNL_Eingabe.Text = "▲"
            SNL_Eingabe.Visible = False
        End If
    End Sub

    Private Function SNL_ListeAK() As Boolean
        Dim Back As Boolean = aktuall
        Dim lV As Boolean = False
        Dim i As Int16
        Dim AZ As Array
        Dim AZs1() As String
        Dim Ri As Int16
        Dim Pfad As String

        Try
            aktuall = False
            SNL.Rows.Clear()
            ' With no selected directory this throws and the function returns False.
            Pfad = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_Pfad").Value
            ' A row with an empty path is offered for removal; after removal no row is selected.
            If Pfad = "" Then
                Dim einPfad As String = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_Pfad").Value.ToString

                If MsgBox(Sp.Fe(7) & vbCr & vbCr & "( " & Pfad & " )" & vbCr & vbCr & Sp.BuS(36) & vbCrLf & vbCrLf & vbTab & "(" & einPfad & ")", MsgBoxStyle.Question + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.YesNo, Sp.BuS(0)) = vbYes Then
                    Dim selRow As DataGridViewRow = SVL.SelectedRows(0)
                    SVL.Rows.Remove(selRow)
                    SVL.ClearSelection()
                End If
            Else

                If IO.Directory.Exists(Pfad) = True Then
                    ' Page names come from the file names, split on "_" the same way as in
                    ' SVL_Hinzu.
                    AZ = IO.Directory.GetFiles(Pfad, "ObvazaPbl_*.TXT")
                    For i = 0 To AZ.Length - 1
                        AZs1 = AZ(i).ToString.Split("_")
                        Ri = SNL.Rows.Add(AZs1(AZs1.Length - 2))
                    Next
                    If "Descending" = Reg.Lesen(Key, "SNL_Sort") Then
                        SNL.Sort(SNL.Columns("SNL_SP1"), System.ComponentModel.ListSortDirection.Descending)
                    Else
                        SNL.Sort(SNL.Columns("SNL_SP1"), System.ComponentModel.ListSortDirection.Ascending)
                    End If
                End If
            End If
            If SNL.Rows.Count = 0 Then
                SLD.Visible = False
                LG.Visible = False
            Else
                SLD.Visible = True
                ' The page remembered for this directory is selected again and its options are
                ' loaded; with no match nothing is selected and the options keep their old values.
                Dim SeitenNameGewählt As String = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_SNgewählt").Value.ToString
                For i = 0 To SNL.Rows.Count - 1
                    If SNL.Rows(i).Cells("SNL_SP1").Value.ToString = SeitenNameGewählt Then
                        SNL.ClearSelection()
                        SNL.Rows(i).Selected = True
                        SNL.Rows(i).Cells("SNL_SP1").Selected = True
                        SNL_EingabeLesen()
                        Exit For
                    End If
                Next
                lV = True
            End If

            ' The menu is rebuilt even when the list is empty, which clears it.
            SNL_Erstellen()
        Catch ex As Exception
            lV = False
        End Try
        aktuall = Back

        Return lV
    End Function

    Private Sub SNL_Erstellen()
        Dim i As Int16
        Dim SNT As String = ""
        Dim lV As Boolean

        ' The drop-down mirrors the grid, and its text becomes the page whose cell is selected, or
        ' empty when none is.
        mnuTsSNL.Items.Clear()
        For i = 0 To SNL.Rows.Count - 1
            mnuTsSNL.Items.Add(SNL.Rows(i).Cells("SNL_SP1").Value.ToString)
            If SNL.Rows(i).Cells("SNL_SP1").Selected = True Then SNT = SNL.Rows(i).Cells("SNL_SP1").Value.ToString
        Next
        lV = aktuall
        ' aktuall is cleared only while the text is set, then restored to its earlier value.
        aktuall = False
        mnuTsSNL.Text = SNT
        aktuall = lV
    End Sub

    Private Sub SNL_EingabeLesen()
        Dim Back As Boolean = aktuall
        Dim lv As Array

        aktuall = False

        lv = IO.File.ReadAllLines(SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_Pfad").Value.ToString & DateiKennung & SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_SNgewählt").Value.ToString & "_.TXT")

        ' The text lines are converted implicitly, so "True" checks a box and "4" sets a numeric
        ' value.
        SP2.Checked = lv(2)
        SP3.Checked = lv(3)
        SP4.Checked = lv(4)
        SP5.Value = lv(5)
        SP6.Value = lv(6)
        ' A new page file has only seven lines; SP7 and SP8 are read once the options were saved.
        If lv.Length > 8 Then SP7.Checked = lv(7) : SP8.Value = lv(8)
        Try
            If lv(9) = "False" And lv.Length = 10 Then
                SP9_1.Checked = True
            Else
                SP9_0.Checked = lv(9)
                SP9_1.Checked = lv(10)
                SP9_2.Checked = lv(11)
                SP9_3.Checked = lv(12)
                SP9_4.Checked = lv(13)
            End If
        Catch ex As Exception
            SP9_0.Checked = True
        End Try

        SP_EingabeAK("")

        aktuall = Back
    End Sub
#End Region


#End Region

#Region "InfoTextEditor"
    Private Sub TextSichern()
        Try
            ' The .INFO file holds "text|number|measure". Answering No reloads it, which discards
            ' the edits; either way the changed flag is reset.
            If TextGeändert = True Then
                If MsgBox(Sp.BuS(49), MsgBoxStyle.Question + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.YesNo) = vbYes Then
                    Dim INFOPfadDatei As String = DiaSelectObj.Tag.ToString & ".INFO"
                    ' A "|" typed into a field moves the fields after it when the file is read
                    ' back.
                    IO.File.WriteAllText(INFOPfadDatei, InfoEditTeileText.Text & "|" & InfoEditTeileNr.Text & "|" & InfoEditTeileMaß.Text)
                Else
                    TextLesen()
                End If
                TextGeändert = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextLesen()
        Dim InfoTxT As Array
        Dim InfoVorhanden As Boolean
        Dim AktuallVorher As Boolean = aktuall

        Try
            ' Deleting the info text is only possible when the file exists.
            Dim Dia_Info_Name As String = DiaSelectObj.Tag & ".INFO"
            mnuTeLöschen.Enabled = IO.File.Exists(Dia_Info_Name)
            aktuall = False
            InfoVorhanden = IO.File.Exists(Dia_Info_Name)
            Select Case InfoVorhanden
                ' This branch runs when the .INFO file exists.
                Case True
                    InfoTxT = IO.File.ReadAllText(Dia_Info_Name).Split("|")
                    InfoEditTeileText.Text = InfoTxT(0)
                    ' A large SelectionStart places the caret at the end of the text, since the
                    ' TextBox clamps it to the text length.
                    InfoEditTeileText.SelectionStart = 1000
                    ' Missing fields become empty, for example "Rohr|12" leaves the measure empty.
                    If InfoTxT.Length > 1 Then InfoEditTeileNr.Text = InfoTxT(1) Else InfoEditTeileNr.Text = ""
                    If InfoTxT.Length > 2 Then InfoEditTeileMaß.Text = InfoTxT(2) Else InfoEditTeileMaß.Text = ""
                Case False
                    InfoEditTeileNr.Text = ""
                    InfoEditTeileMaß.Text = ""
                    InfoEditTeileText.Text = ""
                    TT.SetToolTip(InfoEditTeileText, Sp.BuS(50))
            End Select
            ' aktuall is restored in both paths, so an unreadable file doesn't leave it cleared.
            aktuall = AktuallVorher
        Catch ex As Exception
            aktuall = AktuallVorher
        End Try
    End Sub
#End Region

#Region "infoTextmnuAnzeigen"
    Public Sub TextMnuAnzeigen()
        'Infotext Menu Anzeigen
        mnuTeSichern.Enabled = TextGeändert
        If DiaSelectObj Is Nothing Then
            mnuTeLöschen.Enabled = False
        Else
            Try
                ' The delete entry is enabled exactly when the selected tile has a .INFO file.
                If IO.File.Exists(DiaSelectObj.Tag & ".INFO") Then
                    mnuTeLöschen.Enabled = True
                Else
                    mnuTeLöschen.Enabled = False
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
#End Region

#Region "sonstiges"
    Private Sub TextVorZurück(ByVal vor As Boolean)
        'vor/züruk in Vorschaubildern
        TextSichern()
        Dim Zaehl, hoR, wiL As Int16
        Dim DiaObj As PictureBox = Nothing
        Dim bild As Image = Nothing
        Dim Versuch As Int32 = 0
        Dim cnt As Control = DiaSelectObj
        Dim ColB As Color = Color.FromArgb(Reg.Lesen("Einstellungen", "HFB"))
        Dim ColF As Color = Color.FromArgb(Reg.Lesen("Einstellungen", "HFF"))
        ' The grid has SP5 columns and SP6 rows; the walk starts from the selected tile's cell.
        hoR = SLD.GetRow(cnt)
        wiL = SLD.GetColumn(cnt)
        Zaehl = SNL.SelectedCells(0).RowIndex
        Dim SpS5 As Int16 = System.Convert.ToInt16(SP5.Value)
        Dim SpS6 As Int16 = System.Convert.ToInt16(SP6.Value)

        ' Forward runs row by row and skips tiles without an image. With SP5=4 and SP6=3, cell
        ' (3,1) moves to (0,2), and (3,2) wraps to (0,0).
        If vor = True Then
            Do Until bild Is Nothing = False
                If wiL = SpS5 - 1 Then
                    wiL = 0
                    hoR = hoR + 1
                Else
                    wiL = wiL + 1
                End If

                If hoR > SpS6 - 1 Then
                    wiL = 0
                    hoR = 0
                End If

                DiaObj = SLD.GetControlFromPosition(wiL, hoR)
                bild = DiaObj.Image
                Versuch = Versuch + 1

                ' After 100 steps without finding an image, the selection stays unchanged.
                If Versuch > 100 Then
                    Exit Sub
                End If
            Loop
        Else
            Do Until bild Is Nothing = False
                ' Backward mirrors forward. With SP5=4 and SP6=3, (0,1) moves to (3,0), and (0,0)
                ' wraps to (3,2).
                If wiL > 0 Then
                    wiL = wiL - 1
                Else
                    wiL = SpS5 - 1
                    hoR = hoR - 1
                End If

                If hoR < 0 Then
                    wiL = SpS5 - 1
                    hoR = SpS6 - 1
                End If

                DiaObj = SLD.GetControlFromPosition(wiL, hoR)
                bild = DiaObj.Image
                Versuch = Versuch + 1

                If Versuch > 100 Then
                    Exit Sub
                End If

            Loop
        End If

        ' DiaMarkieren updates the margins, the info text and the menus for the tile that was
        ' found.
        If DiaObj Is Nothing = False Then
            DiaMarkieren(DiaObj)
        End If
    End Sub

    Private Sub StartOnlineBibliothek()
        ' The registry value is written before the dialog opens, and the directory list is saved
        ' once the modal dialog has closed.
        Reg.Schreiben("OB", "Programm", "BS")
        OnlineBibliothek.ShowDialog()
        SVL_EinträgeSichern()
    End Sub

#End Region

End Class
