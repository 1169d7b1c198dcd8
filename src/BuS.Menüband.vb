' Handles the BuS form's menus, settings fields and grid of preview slots (SLD). DIA_ListeAk sizes
' the grid to SP5 columns by SP6 rows and builds a base file name from the selected SVL row. It
' stores that name in each slot PictureBox's Tag. Deleting, opening and inserting later read that
' Tag to find the slot's .WMF, .DWG and .INFO files. Most settings handlers write to Reg only
' while aktuall is True, so changes made by the program itself are not saved. DiaEinfügen has CAD
' insert the slot's DWG, may explode and extrude it, and then restores the CAD parameters and the
' form.
Partial Friend Class BuS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' After the user confirms, the slot's .INFO file goes to the recycle bin. The text is then
    ''' reloaded and the menu is updated.
    ''' </summary>
    Private Sub mnuTsLöschen_Click(sender As Object, e As EventArgs) Handles mnuTeLöschen.Click
        If MsgBox(Sp.BuS(48), vbQuestion + vbYesNo + vbSystemModal + vbMsgBoxSetForeground, Sp.BuS(0)) = vbYes Then
            ' DiaSelectObj.Tag holds the slot's base path with no extension, as set in
            ' DIA_ListeAk, so adding ".INFO" gives that slot's text file.
            Dim InfoPfad As String = DiaSelectObj.Tag.ToString & ".INFO"
            If IO.File.Exists(InfoPfad) Then
                ' With UICancelOption.ThrowException, cancelling raises
                ' OperationCanceledException. Nothing here catches it, so the reload below is
                ' skipped in that case.
                My.Computer.FileSystem.DeleteFile(InfoPfad, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin, FileIO.UICancelOption.ThrowException)
            End If
            ' TextGeändert is reset after TextLesen, not before, so the freshly read fields count
            ' as unchanged.
            TextLesen()
            TextGeändert = False
            TextMnuAnzeigen()
        End If
    End Sub

    ''' <summary>
    ''' Stores the three part fields under Key in Reg as a private clipboard, which mnuTeEinfügen
    ''' reads back.
    ''' </summary>
    Private Sub mnuTeKopieren_Click(sender As Object, e As EventArgs) Handles mnuTeKopieren.Click
        ' If all three fields are empty, nothing is written, so an earlier copy is kept rather
        ' than replaced with blanks.
        If InfoEditTeileNr.Text = "" And InfoEditTeileMaß.Text = "" And InfoEditTeileText.Text = "" Then
            Exit Sub
        End If
        Reg.Schreiben(Key, "Nr", InfoEditTeileNr.Text)
        Reg.Schreiben(Key, "Maß", InfoEditTeileMaß.Text)
        Reg.Schreiben(Key, "Text", InfoEditTeileText.Text)
    End Sub

    Private Sub mnuTeEinfügen_Click(sender As Object, e As EventArgs) Handles mnuTeEinfügen.Click
        InfoEditTeileNr.Text = Reg.Lesen(Key, "Nr")
        InfoEditTeileMaß.Text = Reg.Lesen(Key, "Maß")
        InfoEditTeileText.Text = Reg.Lesen(Key, "Text")
        ' Pasted values are flagged as unsaved edits.
        TextGeändert = True
    End Sub

    Private Sub mnuTeHilfe_Click(sender As Object, e As EventArgs) Handles mnuTeHilfe.Click
        Fu.HilfeDateiStart("b-s_text.html")
    End Sub

#Region "Formeingabefelder"

    Private Sub InsUnits_SelectedIndexChanged(sender As Object, e As EventArgs) Handles InsUnits.SelectedIndexChanged
        If aktuall Then
            InsUnitsAnzeige()
            ' The SelectedIndex itself is stored. DiaEinfügen passes it to CAD as INSUNITS, so the
            ' order of the combo items must match the CAD unit codes.
            Reg.Schreiben("CAD", "InsUnits", InsUnits.SelectedIndex)
        End If
    End Sub

    Private Sub InsUnitsAK_Click(sender As Object, e As EventArgs) Handles InsUnitsAK.Click
        ' The drawing's INSUNITS is queried only when CAD.ObjektSuchen returns 2. Any other result
        ' shows message Sp.Fe(6).
        If CAD.ObjektSuchen = 2 Then
            Dim Einheit As Object = CAD.ParameterGet("INSUNITS")
            ' The drawing's unit code is used directly as the index into InsUnits.Items. For
            ' example, code 4 shows the fifth item, and a code past the end of the list throws.
            Dim Anzeige = InsUnits.Items(Einheit).ToString
            MsgBox("Aktuelle Einfügeeinheit der Zeichnung ist" _
            & vbNewLine & vbNewLine & vbTab & Anzeige & " (" & Einheit.ToString & ")", vbInformation + vbSystemModal + vbMsgBoxSetForeground, Sp.BuS(0))
        Else
            MsgBox(Sp.Fe(6), vbInformation + vbSystemModal + vbMsgBoxSetForeground, Sp.BuS(0))
        End If
    End Sub

    ''' <summary>
    ''' Like the checkbox handlers below, this saves only while aktuall is True, so values set while
    ''' the form loads are not written back.
    ''' </summary>
    Private Sub ScaleW_ValueChanged(sender As Object, e As EventArgs) Handles ScaleW.ValueChanged
        If aktuall Then
            Reg.Schreiben("CAD", "Scale", ScaleW.Value)
        End If
    End Sub

    Private Sub CAD_Layer0Ein_CheckedChanged(sender As Object, e As EventArgs) Handles CAD_Layer0Ein.CheckedChanged
        If aktuall Then
            Reg.Schreiben("Einstellungen", "Layer0", CAD_Layer0Ein.Checked)
        End If
    End Sub

    Private Sub CAD_AttEditAnzeigen_CheckedChanged(sender As Object, e As EventArgs) Handles CAD_AttEditAnzeigen.CheckedChanged
        If aktuall Then
            Reg.Schreiben("Einstellungen", "AttEditAnzeigen", CAD_AttEditAnzeigen.Checked)
        End If
    End Sub

    Private Sub DIA_HintergrundFarbe_Click(sender As Object, e As EventArgs) Handles DIA_HintergrundFarbeBelegt.Click
        Dim Dialog = New ColorDialog
        If Dialog.ShowDialog <> DialogResult.Cancel Then
            ' The colour is stored as an ARGB integer. The preview colour is then read back from
            ' Reg rather than from the dialog, so it shows exactly what was saved.
            Reg.Schreiben("Einstellungen", "HFB", Dialog.Color.ToArgb)
            DIA_AnzeigeFarbeBelegt.BackColor = Drawing.Color.FromArgb(Reg.Lesen("Einstellungen", "HFB"))
            ' The panel behind the grid follows the "occupied" colour, just as DIA_ListeAk sets
            ' it.
            SC1.Panel1.BackColor = DIA_AnzeigeFarbeBelegt.BackColor
            DiafarbeEinstellen()
        End If
    End Sub

    Private Sub DIA_HintergrundFarbeFrei_Click(sender As Object, e As EventArgs) Handles DIA_HintergrundFarbeFrei.Click
        Dim Dialog = New ColorDialog
        If Dialog.ShowDialog <> DialogResult.Cancel Then
            ' The "free" colour applies only to empty slots, so the panel background is left alone
            ' here.
            Reg.Schreiben("Einstellungen", "HFF", Dialog.Color.ToArgb)
            DIA_AnzeigeFarbeFrei.BackColor = Drawing.Color.FromArgb(Reg.Lesen("Einstellungen", "HFF"))
            DiafarbeEinstellen()
        End If
    End Sub

    Private Sub AttinVor_CheckedChanged(sender As Object, e As EventArgs) Handles CAD_AttinVor.CheckedChanged
        If aktuall Then
            Reg.Schreiben("Einstellungen", "AttinVor", CAD_AttinVor.Checked)
        End If
    End Sub

    ''' <summary>
    ''' Recolours every slot in the SP6 by SP5 area: slots with an image get colour HFB and empty
    ''' ones get HFF. For example, 3 rows by 4 columns visits 12 PictureBoxes.
    ''' </summary>
    Private Sub DiafarbeEinstellen()
        Dim DiaObjekt As PictureBox = Nothing
        Dim Spalte As Short
        Dim Zeile As Short
        Dim Nummer As Short
        Dim Zei As Short
        Try
            Zei = SNL.SelectedCells.Item(0).RowIndex
        Catch exc As Exception
            Zei = 0
        End Try
        Dim HintergrundB = Drawing.Color.FromArgb(Reg.Lesen("Einstellungen", "HFB"))
        Dim HintergrundF = Drawing.Color.FromArgb(Reg.Lesen("Einstellungen", "HFF"))
        Dim Spa As Short = Convert.ToInt16(SP5.Value)
        Dim Ze As Short = Convert.ToInt16(SP6.Value)
        Nummer = 0
        For Zeile = 0 To Ze - 1
            For Spalte = 0 To Spa - 1
                ' GetControlFromPosition returns Nothing for an empty cell, so each cell in the
                ' area must hold a PictureBox or reading .Image throws.
                DiaObjekt = SLD.GetControlFromPosition(Spalte, Zeile)
                If DiaObjekt.Image Is Nothing Then
                    DiaObjekt.BackColor = HintergrundF
                Else
                    DiaObjekt.BackColor = HintergrundB
                End If
                Nummer += 1
            Next
        Next

    End Sub

    Private Sub EinHilfe_Click(sender As Object, e As EventArgs) Handles EinHilfe.Click
        Fu.HilfeDateiStart("b-s_einstellungen.html")
    End Sub

#End Region

#Region "Menü"

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            ' Saved only while aktuall is True. FensterAnpassen then applies the change with code
            ' "E".
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, "E")
        End If
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        ' Unlike mnuTsErw, this saves whatever the value of aktuall, then applies the change with
        ' code "F".
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, "F")
    End Sub

    Private Sub mnuTsOK_Click(sender As Object, e As EventArgs) Handles mnuTsOK.Click
        ' An empty slot creates a new entry through DiaAnlegen. A slot with a preview is inserted
        ' into the drawing.
        If DiaSelectObj.Image Is Nothing Then
            DiaAnlegen(DiaSelectObj)
        Else
            DiaEinfügen(DiaSelectObj)
        End If
    End Sub

    Private Sub mnuTsSVL_SelectedIndexChanged(sender As Object, e As EventArgs) Handles mnuTsSVL.SelectedIndexChanged
        If aktuall Then
            ' The combo items must be in the same order as the SVL rows. The folder becomes the
            ' current cell, as a click on it does, so that only its row is selected under Mono too.
            SVL.CurrentCell = SVL.Rows(mnuTsSVL.SelectedIndex).Cells("SVL_Bezeichnung")
        End If
    End Sub

    Private Sub mnuTsSVL_MouseHover(sender As Object, e As EventArgs) Handles mnuTsSVL.MouseHover
        ' Hovering gives the combo box focus, so keyboard and wheel input reach it without a click
        ' first.
        mnuTsSVL.Focus()
    End Sub

    Private Sub mnuTsSNL_SelectedIndexChanged(sender As Object, e As EventArgs) Handles mnuTsSNL.SelectedIndexChanged
        If aktuall Then
            ' Same order rule as for mnuTsSVL, against the SNL rows. The page becomes the current
            ' cell, as a click on it does, so that its row is selected under Mono too.
            SNL.CurrentCell = SNL.Rows(mnuTsSNL.SelectedIndex).Cells("SNL_SP1")
        End If
    End Sub

    Private Sub mnuTsSNL_MouseHover(sender As Object, e As EventArgs) Handles mnuTsSNL.MouseHover
        mnuTsSNL.Focus()
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("b-s_manager.html")
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is off during the minimize, so handlers fired by the change of window state save
        ' nothing. It is switched back on right away.
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub

#End Region

#Region "Dia"

    ''' <summary>
    ''' Rebuilds the grid. It hides SLD, gives the first SP6 rows and SP5 columns 12.5 each and
    ''' collapses the rest to 0. It then loads each visible slot's preview, or an error image, from
    ''' the folder and page selected in SVL.
    ''' </summary>
    Private Sub DIA_ListeAk()
        Dim HintergrundB = Drawing.Color.FromArgb(Reg.Lesen("Einstellungen", "HFB"))
        Dim HintergrundF = Drawing.Color.FromArgb(Reg.Lesen("Einstellungen", "HFF"))

        Dim WmfVorhanden As Boolean
        Dim DwgVorhanden As Boolean
        Dim InfoVorhanden As Boolean
        Dim Endungen() As String = {".WMF", ".DWG", ".INFO"}
        Dim Nummer As Short
        Dim Zeile As Short
        Dim Spalte As Short
        Dim Obj As PictureBox
        Dim VF As String
        Dim Part As String
        Dim Zei As Short
        Try
            Zei = SNL.SelectedCells.Item(0).RowIndex
        Catch exc As Exception
            Zei = 0
        End Try
        Dim Spa As Short = Convert.ToInt16(SP5.Value)
        Dim Ze As Short = Convert.ToInt16(SP6.Value)
        SLD.Visible = False
        Fu.Anhalten(0.05)
        SC1.Panel1.BackColor = HintergrundB
        Nummer = 0
        ' The loop covers indexes 0 to 7, so SLD must have at least eight row and eight column
        ' styles. With SP5 = 3, columns 0 to 2 get width 12.5 and columns 3 to 7 get 0.
        Do
            If Ze > Nummer Then
                SLD.RowStyles(Nummer).Height = 12.5
            Else
                SLD.RowStyles(Nummer).Height = 0
            End If
            If Spa > Nummer Then
                SLD.ColumnStyles(Nummer).Width = 12.5
            Else
                SLD.ColumnStyles(Nummer).Width = 0
            End If
            Nummer += 1
        Loop While Nummer <= 7
        Nummer = 0
        ' SVL_Pfad must end with a path separator, since it is joined directly. Example: "C:\Lib\"
        ' and name "Welle" give "C:\Lib\ObvazaPbl_Welle_".
        VF = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_Pfad").Value.ToString & DateiKennung & SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_SNgewählt").Value.ToString & "_"
        For Zeile = 0 To Ze - 1
            For Spalte = 0 To Spa - 1
                If SLD.RowStyles(Zeile).Height = 12.5 Then
                    ' Slots are numbered row by row, so slot number = Zeile * Spa + Spalte. With 4
                    ' columns, row 1 column 2 is slot 6 and maps to "C:\Lib\ObvazaPbl_Welle_00006".
                    ' Changing the column count therefore changes which file appears in which
                    ' slot.
                    Part = VF & Nummer.ToString.PadLeft(5, "0"c)
                    Obj = SLD.GetControlFromPosition(Spalte, Zeile)
                    ' The Tag keeps the base path without an extension. The delete, open and
                    ' insert actions rely on that.
                    Obj.Tag = Part
                    WmfVorhanden = IO.File.Exists(Part & Endungen(0))
                    DwgVorhanden = IO.File.Exists(Part & Endungen(1))
                    InfoVorhanden = IO.File.Exists(Part & Endungen(2))
                    ' There are three outcomes. No file at all leaves an empty slot in the "free"
                    ' colour. WMF and DWG both present loads the preview, whether or not .INFO
                    ' exists. Anything else shows an error image.
                    If WmfVorhanden = False And DwgVorhanden = False And InfoVorhanden = False Then
                        Obj.BackColor = HintergrundF
                        Obj.Image = Nothing
                        Obj.Refresh()
                    ElseIf WmfVorhanden = True And DwgVorhanden = True Then
                        DiaVonFileEinladen(Part & Endungen(0), Obj, HintergrundB)
                    Else
                        ' The error image depends on which file is missing. For example, a slot
                        ' with only .INFO has no WMF and shows ErrorWMF.wmf, while WMF without DWG
                        ' shows ErrorDWG.wmf.
                        If WmfVorhanden = False Then
                            ' Read through memory like the zoom picture, so that a path with "\" also loads under Mono.
                            Obj.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Reg.Lesen("Pfad", "App") & "ErrorWMF.wmf")))
                        Else
                            If DwgVorhanden = False Then
                                Obj.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Reg.Lesen("Pfad", "App") & "ErrorDWG.wmf")))
                            Else
                                Obj.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Reg.Lesen("Pfad", "App") & "Error.wmf")))
                            End If
                        End If
                    End If
                End If
                Nummer += 1

            Next
        Next
        Fu.Anhalten(0.05)
        ' PB1 is marked after loading and before the grid is shown again.
        DiaMarkieren(PB1)
        SLD.Visible = True
    End Sub

    Private Sub DiaVonFileEinladen(ByVal BildPfad As String, BildObjekt As PictureBox, ByVal Hintergrundfarbe As Drawing.Color)
        ' FileMode.Open throws if the file is missing. DIA_ListeAk calls this only after checking
        ' that the WMF exists.
        Dim DateiW As New IO.FileStream(BildPfad, IO.FileMode.Open)
        BildObjekt.Image = Drawing.Image.FromStream(DateiW)
        BildObjekt.BackColor = Hintergrundfarbe
        DateiW.Close()
    End Sub

    ''' <summary>
    ''' Inserts the slot's DWG through CAD with ATTREQ off and the saved INSUNITS applied. It then
    ''' optionally turns the block into one solid or gives its parts thickness, writes the part
    ''' number from .INFO, restores CAD state and brings the form back.
    ''' </summary>
    Private Sub DiaEinfügen(ByVal obj As PictureBox)
        Dim Flächen As Boolean
        Dim Expl As Boolean
        ' This line is outside the Try, so a SNL grid without a selected cell throws to the
        ' caller.
        Dim Zei As Integer = CShort(SNL.SelectedCells.Item(0).RowIndex)
        Dim Nu2 As Integer
        Dim Nu1 As Integer
        ' LG_Wert supplies the extrusion height Dre used below.
        Dim Dre As Double = Convert.ToDouble(LG_Wert.Value)
        Expl = SP4.Checked
        Flächen = SP3.Checked
        ' Backslashes are turned into forward slashes before the path is handed to CAD.
        Dim PartPfad As String = obj.Tag.ToString.Replace("\", "/")
        Try
            If CAD.Start(True, True) Then
                Fu.FensterEinAus(Me, False, True)
                CAD.StatusAnzeige("Füge Block ein", False)
                CAD.BksSichernWsetzen()
                Dim BlockReferenz As Object
                Dim Block As Object
                ' ATTREQ is saved and set to 0, so the insert uses default attribute values
                ' without prompting. The saved value is restored after the post-processing.
                Dim Attent As Object = CAD.ParameterGet("ATTREQ")
                CAD.ParameterSet("ATTREQ", 0)
                CAD.ParameterSet("INSUNITS", CInt(Reg.Lesen("CAD", "InsUnits")))
                If CBool(Reg.Lesen("Einstellungen", "Layer0")) Then
                    Layer.NullSetzen()
                End If
                Select Case Programm.LizenzArtNr
                    ' A licence number of 0 or less shows the message and jumps to ENDE. From
                    ' there only the form is re-enabled and brought to the front.
                    Case Is <= 0
                        MsgBox(Sp.Fe(6), vbInformation + vbSystemModal + vbMsgBoxSetForeground, Sp.BuS(0))
                        Me.Visible = True
                        AppActivate(Me.Text)
                        GoTo ENDE
                    Case Else
                        InsertMoveRotate(PartPfad & ".DWG")
                End Select

                Try
                    ' The entity at LetztesElement - 1 is taken as the block reference just
                    ' inserted.
                    BlockReferenz = CAD.Bereich.Item(CAD.LetztesElement - 1)
                    Select Case Programm.LizenzArtNr
                        Case Is < 2
                            BlockReferenz.Hyperlinks.Add("Muster CAD")
                            BlockReferenz.Hyperlinks.Item(0).URL = UrlHomepage
                            BlockReferenz.Hyperlinks.Item(0).URLDescription = "Muster CAD Homepage"
                            BlockReferenz.Hyperlinks.Item(0).URLNamedLocation = "Max Mustermann"
                    End Select
                    If CBool(Reg.Lesen("Einstellungen", "AttEditAnzeigen")) Then
                        If CBool(BlockReferenz.hasAttributes) Then
                            Dim AttribList As Object = BlockReferenz.getAttributes
                            ' UBound is 0 or more only when the attribute array has at least one
                            ' entry. Only then is the attribute edit command sent.
                            If UBound(AttribList) >= 0 Then
                                CAD.CommandSend("_ddatte (entlast) ", False, False)
                            End If
                        End If
                    End If
                    ' The first exploded part that Umwandeln2Din3D converts with True becomes the
                    ' base solid. Each later part that converts with False is extruded the same
                    ' way and subtracted from it. For example, an outline and two circles give a
                    ' plate with two holes. Without Flächen, the height is 0.0001 instead of Dre.
                    If Expl = True Then
                        Dim Blocklistareference As Array = BlockReferenz.explode
                        Dim Blockneu As Object = Nothing
                        Dim Blockregion As Object = Nothing
                        Dim LayerName As String
                        For Nu1 = 0 To CShort(Blocklistareference.Length - 1)
                            Blockneu = Umwandeln2Din3D(Blocklistareference(Nu1), True)
                            If Blockneu IsNot Nothing Then
                                LayerName = Blockneu.Layer
                                If Flächen = True Then
                                    Blockneu = CAD.AddExtruded(Blockneu, Dre, 0)
                                Else
                                    Blockneu = CAD.AddExtruded(Blockneu, 0.0001, 0)
                                End If
                                Blockneu.Layer = LayerName
                                ' The base part is cleared from the array so the later loops
                                ' neither subtract nor delete it.
                                Blocklistareference(Nu1) = Nothing
                                Exit For
                            End If
                        Next
                        For Nu1 = 0 To CShort(Blocklistareference.Length - 1)
                            If Blocklistareference(Nu1) IsNot Nothing Then
                                Blockregion = Umwandeln2Din3D(Blocklistareference(Nu1), False)
                                If Blockregion IsNot Nothing Then
                                    If Flächen = True Then
                                        Blockregion = CAD.AddExtruded(Blockregion, Dre, 0)
                                    Else
                                        Blockregion = CAD.AddExtruded(Blockregion, 0.0001, 0)
                                    End If
                                    Blockneu = CAD.Subtraction3D(Blockneu, Blockregion)
                                End If
                            End If
                        Next
                        ' The remaining exploded originals are deleted, and errors are ignored so
                        ' that one failing part does not stop the rest.
                        For Nu1 = 0 To CShort(Blocklistareference.Length - 1)
                            If Blocklistareference(Nu1) IsNot Nothing Then
                                Try
                                    Blocklistareference(Nu1).delete()
                                Catch ex As Exception
                                End Try
                            End If
                        Next
                        Try
                            BlockReferenz.delete()
                        Catch ex As Exception
                        End Try
                    ElseIf Flächen = True And Expl = False Then
                        Dim BlockTeile As Array = BlockReferenz.explode
                        For Nu1 = 0 To CShort(BlockTeile.Length - 1)
                            Dim ObjektTyp As String = BlockTeile(Nu1).objectname
                            Select Case ObjektTyp
                                Case "AcDbRegion"
                                Case "AcDb3dSolid"
                                Case "AcDbBlockReference"
                                Case Else
                                    BlockTeile(Nu1).Thickness = Dre
                                    BlockTeile(Nu1).update()
                            End Select
                        Next Nu1
                        BlockReferenz.delete()
                    End If
                    ' Nu2 is read after the geometry steps, so Block is the last entity at that
                    ' point, such as the subtraction result.
                    Nu2 = CAD.LetztesElement
                    PartPfad += ".INFO"
                    If IO.File.Exists(PartPfad) Then
                        Dim TeileNr As String = ""
                        Dim TeileText As String = ""
                        ' The .INFO text is split on "|": field 1 is the part number, field 2 the
                        ' text, and field 0 is not used. For example, "x|A12|Welle" gives "A12"
                        ' and "Welle". Missing fields stay empty, and an empty part number writes
                        ' nothing.
                        Dim Parameter As Array = IO.File.ReadAllText(PartPfad).Split("|"c)
                        If Parameter.Length > 1 Then
                            TeileNr = Parameter(1)
                        End If
                        If Parameter.Length > 2 Then
                            TeileText = Parameter(2)
                        End If
                        Block = CAD.Bereich.Item(Nu2 - 1)
                        ' With Flächen on, Dre is passed as the height argument. Otherwise 0 is
                        ' passed.
                        If Flächen = True Then
                            If TeileNr <> "" Then
                                CAD.OBVAZA_TeileNrSchreiben(Block, TeileNr, TeileText, Dre, 0, 0)
                            End If
                        Else
                            If TeileNr <> "" Then
                                CAD.OBVAZA_TeileNrSchreiben(Block, TeileNr, TeileText, 0, 0, 0)
                            End If
                        End If
                    End If
                Catch EX As Exception
                    Fu.FehlerMeldung(Sp.BuS(0) & " #2")
                End Try
                ' Reached also after the post-processing above failed and its error was shown.
                CAD.ParameterSet("ATTREQ", Attent)
                CAD.BksSetzen()
                CAD.StatusAnzeige("", False)
            Else
                If CAD.ObjektSuchen = 1 Then
                    MsgBox("DWG kann nicht eingefügt werden!" & vbNewLine & "es ist keine Zeichnung geöffnet")
                End If
            End If
        Catch ex As System.Exception
            ' One specific error number is ignored without a message; every other error is
            ' reported as "#1". The cleanup runs in its own Try so that it cannot raise a second
            ' error.
            Select Case Err.Number
                Case -2145386408
                Case Else
                    Fu.FehlerMeldung(Sp.BuS(0) & " #1")
            End Select

            Try
                CAD.BksSetzen()
                CAD.StatusAnzeige("", False)
            Catch exc As Exception
            End Try
        End Try
ENDE:
        ' Every path through the method reaches this point, including the early licence exit, so
        ' the form is always re-enabled and brought to the front.
        Fu.FensterEinAus(Me, True, True)
        BuSinVordergrund()
    End Sub

    Private Sub DiaÖffnen(ByVal obj As PictureBox)
        ' Opens the selected slot's DWG, found through DiaSelectObj.Tag, as a document in CAD. If
        ' the file is missing, message Sp.Fe(8) is shown with the path.
        If CAD.Start(False, False) Then
            Dim PartPfad As String = DiaSelectObj.Tag.ToString & ".DWG"
            If IO.File.Exists(PartPfad) Then
                CAD.DocOpen(PartPfad)
            Else
                MsgBox(Sp.Fe(8) & vbNewLine & PartPfad, vbCritical, Sp.BuS(0))
            End If
        End If
    End Sub

#End Region

End Class
