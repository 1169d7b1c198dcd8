' Writes the values from grid L1 into the open drawing and, when the project window is shown, into
' its list file. It also runs a weight calculator for several bar profiles. The drawing part fills
' attributes of matching blocks, then the document summary and custom properties, and passes the
' density and three summary fields to the CAD through generated Lisp. Each input handler saves its
' value to the registry via Reg.Schreiben and then calls BerechneRu. BerechneRu reads the active
' tab back from the registry, so the tab index must be written before it runs. The flag aktuall
' mutes the handlers while code sets values, and a click on the result copies the weight into the
' grid row last chosen.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Partial Public Class DwgDatenEditor
    Inherits System.Windows.Forms.Form

    Private Function DatenSichern() As Boolean

        ' Commits a pending cell edit so the loops below read the value just typed, not the one
        ' before it.
        L1.EndEdit()
        L1.RefreshEdit()

        Dim BlockEingabeVorhanden As Boolean
        ' Block attributes and document properties are written only when CAD.ObjektSuchen is 2;
        ' the list file below does not depend on this.
        If CAD.ObjektSuchen = 2 Then BlockEingabeVorhanden = True Else BlockEingabeVorhanden = False

        Dim ProjektVerwaltungVisible As Boolean
        ' Read once before the Try, so a failure later in the method does not change which
        ' branches ran.
        If ProjektVerwaltung.Visible = True Then ProjektVerwaltungVisible = True Else ProjektVerwaltungVisible = False

        Try
            Dim i, j, k As Short
            Dim AtributeEinträge, FoxProSatzInfo, AbW, AbW1 As String
            If BlockEingabeVorhanden = True Then

                Dim SS = CAD.AuswahlsatzAlles("INSERT")
                Dim Attribute As Object

                For i = 0 To SS.Count - 1
                    Try
                        ' And binds tighter than Or, so SCHRATT blocks skip the hasAttributes test
                        ' while FOR_ blocks need it; a block whose attributes cannot be read falls
                        ' into the empty Catch and is passed over.
                        If SS.Item(i).Name = "SCHRATT" Or SS.Item(i).Name.ToString.StartsWith("FOR_") And SS.Item(i).hasAttributes Then
                            Attribute = SS.Item(i).getAttributes
                            For k = 0 To Attribute.length - 1
                                If Attribute(k).tagstring.ToString = "ZK_INFO" Then
                                    ' If the grid also has a ZK_INFO row, the loop below
                                    ' overwrites this path with the grid value.
                                    If L2TsPfad.Checked Then FoxProSatzInfo = BCadObj.ActiveDocument.Path + BCadObj.ActiveDocument.Name Else FoxProSatzInfo = ""
                                    Attribute(k).TextString = FoxProSatzInfo
                                End If
                                ' The first grid row with a matching tag wins. '|' becomes '-'
                                ' because '|' separates the fields of the list file written below.
                                For j = 0 To L1.Rows.Count - 1
                                    AtributeEinträge = L1.Rows(j).Cells("ATT_BEZ").Value
                                    If Attribute(k).tagstring.ToString = AtributeEinträge Then
                                        FoxProSatzInfo = L1.Rows(j).Cells("Wert").Value
                                        FoxProSatzInfo = StringIfNothing(FoxProSatzInfo)
                                        FoxProSatzInfo = FoxProSatzInfo.Replace("|", "-")
                                        Attribute(k).TextString = FoxProSatzInfo
                                        Exit For
                                    End If
                                Next
                            Next
                        End If
                    Catch ex As Exception
                    End Try
                Next
                '----------Blockeinträge in Zeichnung sichern-----------
                With BCadObj.ActiveDocument.SummaryInfo
                    ' Every row becomes a custom property named by its ATT_BEZ; when two rows
                    ' share a name, the later row's value is kept.
                    For i = 0 To L1.Rows.Count - 1
                        FoxProSatzInfo = L1.Rows(i).Cells("Wert").Value
                        FoxProSatzInfo = StringIfNothing(FoxProSatzInfo)
                        FoxProSatzInfo = FoxProSatzInfo.Replace("|", "-")
                        AbW = L1.Rows(i).Cells("ATT_BEZ").Value
                        Select Case AbW
                            Case "ZK_ZN"
                                .Title = FoxProSatzInfo
                            Case "ZK_BN1"
                                .Subject = FoxProSatzInfo
                            Case "ZK_BN2"
                                .Comments = FoxProSatzInfo
                            Case "ZK_BN"
                                .Author = FoxProSatzInfo
                            Case "ZK_RG"
                                ' The suffix " kg/dm³" is seven characters, so "7,85 kg/dm³"
                                ' leaves "7,85" for userr1. Values without this suffix reach no
                                ' CAD variable and are only stored as custom properties.
                                If FoxProSatzInfo.EndsWith(" kg/dm³") Then
                                    ' The saved state is restored by AltParameterSetzen after the
                                    ' Lisp has run; OSMODE 0 turns off running object snaps while
                                    ' the circle is drawn at the origin.
                                    AltParameterSichern()
                                    ParameterSet("OSMODE", 0)
                                    ParameterSet("userr1", StringInDouble(FoxProSatzInfo.Substring(0, FoxProSatzInfo.Length - 7)))
                                    ' PM_PSet reads the density from userr1. It draws it in model
                                    ' space as the radius of a circle at 0,0,0 on Defpoints, bound
                                    ' to parameter OBVAZA_SP, after erasing an earlier circle found
                                    ' there. If Defpoints was the current layer, layer 0 becomes
                                    ' current, because Defpoints is switched off afterwards. The
                                    ' layout is restored at the end.
                                    AbW1 = "(defun PM_PSet( / SPGE LN CLAYER PN AS)" +
                                "(setvar""cmdecho""0)" +
                                "(setq SpGe(getvar""userr1""))" +
                                       "(setq ln""Defpoints"")" +
                                       "(setq pn ""OBVAZA_SP"")" +
                                       "(setq ctab(getvar""ctab""))" +
                                       "(setvar""ctab""""model"") " +
                                       "(setq cLayer(getvar""clayer""))" +
                                "(command""_layer""""_M""ln"""")" +
                       "(command""_-PARAMETERS""""_D""pn)" +
                                "(command""_-PARAMETERS""""_N""pn SpGe)" +
                           "(setq as(ssget""X"" (list '(0 . ""circle"")(cons 8 ln))))" +
                                "(if(/= as nil)" +
                                    "(if(/=(sslength as)0)" +
                                  "(command""_erase""(ssname as 0)""""))" +
                                ")" +
                         "(command""_circle""(list 0 0 0)SpGe)" +
                            "(command""_dmRadius3d""(entlast) pn)" +
                            "(if(= clayer ln)" +
                            "(setvar""clayer""""0"")" +
                            "(setvar""clayer""clayer)" +
                            ")" +
                             "(command""_layer""""_OFF""ln"""")" +
                                "(setvar""ctab""ctab) (princ))"
                                    LispCodeStart(AbW1, "(PM_PSet)", 2, True)
                                    AltParameterSetzen()
                                End If
                        End Select
                        Try
                            ' Removing first lets AddCustomInfo write a key that already exists;
                            ' removing a missing key throws, and that is ignored.
                            .RemoveCustomByKey(AbW)
                        Catch ex As Exception
                            'Custom fehlt
                        End Try
                        .AddCustomInfo(AbW, FoxProSatzInfo)
                    Next
                    ' Passes Subject, Title and Comments to _bmmech as one string joined by '¦',
                    ' followed by an empty answer and _N. LispText keeps quotes and backslashes in
                    ' the values from ending the Lisp string early.
                    AbW1 = "(defun PM_PSet2( / )(command""_bmmech""""" + LispText(.Subject) + "¦" + LispText(.Title) + "¦" + LispText(.Comments) + """ """"""_N"")(princ))"
                    LispCodeStart(AbW1, "(PM_PSet2)", 2, True)
                End With
            End If
            '----------Blockeinträge in die Dateiliste-----------
            If ProjektVerwaltungVisible Then
                Dim DB_Pfad = ProjektVerwaltung.L0_GewähltesProjektVerzeichnis
                ' The file name is the value of the grid's first row; it is compared with field 1
                ' of each list line.
                Dim DB_Datei = L1.Rows(0).Cells("Wert").Value.ToString
                If System.IO.File.Exists(DB_Pfad & DatenBankNamen) Then
                    Dim DBZeileArray() As String
                    DBZeileArray = System.IO.File.ReadAllLines(DB_Pfad & DatenBankNamen)
                    Dim DBTeileArray() As String = Nothing
                    ' Starts at 1, so the first line is never matched and is written back
                    ' unchanged.
                    For i = 1 To DBZeileArray.Length - 1
                        ' Fields are separated by "||", reduced to '|' before splitting. Example:
                        ' "x||a||b||" becomes "x|a|b|" and splits into x, a, b and an empty last
                        ' field.
                        DBTeileArray = DBZeileArray(i).Replace("||", "|").Split("|")
                        If DBTeileArray(1) = DB_Datei Then

                            ' Rows 0 to 11 of L1 go into fields 1 to 12, as they are read. A line
                            ' with fewer than 13 fields, or a grid with fewer than 12 rows, throws;
                            ' the file is then left unwritten.
                            For j = 0 To 11
                                AbW = L1.Rows(j).Cells("Wert").Value
                                AbW = StringIfNothing(AbW)
                                AbW = AbW.Replace("|", "-")
                                DBTeileArray(j + 1) = AbW
                            Next
                            AbW = ""
                            ' Joins each field but the last with "||" and drops the last one;
                            ' "x||a||b||" thus comes back in the same shape, ending in "||".
                            For j = 0 To DBTeileArray.Length - 1
                                If DBTeileArray.Length - 1 = j Then AbW += "" Else AbW += DBTeileArray(j) + "||"
                            Next
                            DBZeileArray(i) = AbW
                            Exit For
                        End If
                    Next
                    ' The file is rewritten even when no line matched, with the same content.
                    System.IO.File.WriteAllLines(DB_Pfad & DatenBankNamen, DBZeileArray)
                End If
                ' The project list is refreshed even when the file is missing.
                ProjektVerwaltung.DB_DateiInListeAnzeigen()
                ProjektVerwaltung.DB_PosSetzen()
                ProjektVerwaltung.L1_MarkierenInListeSetzen()
            End If

        Catch ex As Exception
            ' Any error outside the per-block Try ends the save here; changes already made to the
            ' drawing stay in place.
            MsgBox(DE(56) & vbNewLine & ex.Message)
            Return False
        End Try
        Return True
    End Function
    Private Function LispText(Text As String) As String
        ' Escapes text for a Lisp string literal: backslash first, then quotes, so a"b becomes
        ' a\"b and a\b becomes a\\b. Nothing gives an empty string.
        If Text Is Nothing Then Return ""
        Return Text.Replace("\", "\\").Replace("""", "\""")
    End Function
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles mnuTS.MouseMove, mnuTsAus.MouseMove, SC1.MouseMove, L1.MouseMove, L2.MouseMove, mnuL2.MouseMove, TabBe.MouseMove, TabBeRu.MouseMove, TabBerKopie.MouseMove, PanelInfo.MouseMove, InfoOK.MouseMove, Info.MouseMove, InfoNicht.MouseMove
        ' Any mouse movement over these controls passes the form to Fu.FormVordergrund.
        Fu.FormVordergrund(Me)
    End Sub
    Private Sub TabBe_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabBe.SelectedIndexChanged
        ' aktuall is False while code is setting values, and then every handler here returns at
        ' once.
        If aktuall = False Then Exit Sub
        ' Must come before BerechneRu, which takes the active tab from the registry, not from
        ' TabBe.
        Reg.Schreiben(Key, "TabIndex", TabBe.SelectedIndex)
        Select Case TabBe.SelectedIndex
            Case 0
                ' Moves the caret to the first input of the chosen profile.
                EinSel(E_Rd_1)
            Case 1
                EinSel(E_Ro_1)
            Case 2
                EinSel(E_Fl_1)
            Case 3
                EinSel(E_Vk_1)
            Case 4
                EinSel(E_Sk_1)
        End Select

        BerechneRu()
    End Sub
    Private Sub E_Rd_1_ValueChanged(sender As Object, e As EventArgs) Handles E_Rd_1.ValueChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "E_Rd_1", E_Rd_1.Value.ToString)
        BerechneRu()
    End Sub
    Private Sub E_Rd_2_ValueChanged(sender As Object, e As EventArgs) Handles E_Rd_2.ValueChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "E_Rd_2", E_Rd_2.Value.ToString)
        BerechneRu()
    End Sub
    Private Sub E_Ro_1_ValueChanged(sender As Object, e As EventArgs) Handles E_Ro_1.ValueChanged
        If aktuall = False Then Exit Sub
        ' The three tube fields depend on each other, so they are checked and saved together
        ' instead of being written directly.
        RoBerechnungsEingabePrüfen("RO1")
        BerechneRu()
    End Sub
    Private Sub E_Ro_2_ValueChanged(sender As Object, e As EventArgs) Handles E_Ro_2.ValueChanged
        If aktuall = False Then Exit Sub
        RoBerechnungsEingabePrüfen("RO2")
        BerechneRu()
    End Sub
    Private Sub E_Ro_3_ValueChanged(sender As Object, e As EventArgs) Handles E_Ro_3.ValueChanged
        If aktuall = False Then Exit Sub
        RoBerechnungsEingabePrüfen("RO3")
        BerechneRu()
    End Sub
    Private Sub E_Ro_4_ValueChanged(sender As Object, e As EventArgs) Handles E_Ro_4.ValueChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "E_Ro_4", E_Ro_4.Value.ToString)
        BerechneRu()
    End Sub
    Private Sub RoBerechnungsEingabePrüfen(von As String)
        ' Stops the assignments below from firing the ValueChanged handlers again; reset at the
        ' end of this method.
        aktuall = False
        Dim RoD As Double = CDbl(E_Ro_1.Value)
        Dim RoD2 As Double = CDbl(E_Ro_2.Value)
        Dim RoW As Double = CDbl(E_Ro_3.Value)

        Select Case von
            Case "RO1"
                ' The inner diameter only shrinks when the outer one becomes too small; otherwise
                ' the wall follows. Example: outer 50 and wall 5 give an inner diameter of 40.
                If RoD < RoD2 + RoW + RoW Then RoD2 = RoD - RoW - RoW Else RoW = (RoD - RoD2) / 2
            Case "RO2"
                ' Example: outer 50 and inner 30 give a wall of 10.
                RoW = (RoD - RoD2) / 2
            Case "RO3"
                ' Example: outer 50 and wall 5 give an inner diameter of 40.
                RoD2 = RoD - RoW - RoW
        End Select

        Try
            ' If the control rejects the value, its old value stays, it turns red, and the
            ' registry is not written.
            E_Ro_1.Value = RoD
            E_Ro_1.ForeColor = System.Drawing.Color.FromName("WindowText")
            Reg.Schreiben(Key, "E_Ro_1", RoD)
        Catch ex As Exception
            E_Ro_1.ForeColor = System.Drawing.Color.Red
        End Try
        Try
            E_Ro_2.Value = RoD2
            E_Ro_2.ForeColor = System.Drawing.Color.FromName("WindowText")
            Reg.Schreiben(Key, "E_Ro_2", RoD2)
        Catch ex As Exception
            E_Ro_2.ForeColor = System.Drawing.Color.Red
        End Try
        Try
            E_Ro_3.Value = RoW
            E_Ro_3.ForeColor = System.Drawing.Color.FromName("WindowText")
            Reg.Schreiben(Key, "E_Ro_3", RoW)
        Catch ex As Exception
            E_Ro_3.ForeColor = System.Drawing.Color.Red
        End Try
        aktuall = True
    End Sub
    Private Sub E_Fl_1_ValueChanged(sender As Object, e As EventArgs) Handles E_Fl_1.ValueChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "E_Fl_1", E_Fl_1.Value.ToString)
        BerechneRu()
    End Sub
    Private Sub E_Fl_2_ValueChanged(sender As Object, e As EventArgs) Handles E_Fl_2.ValueChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "E_Fl_2", E_Fl_2.Value.ToString)
        BerechneRu()
    End Sub
    Private Sub E_Fl_3_ValueChanged(sender As Object, e As EventArgs) Handles E_Fl_3.ValueChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "E_Fl_3", E_Fl_3.Value.ToString)
        BerechneRu()
    End Sub
    Private Sub E_Vk_1_ValueChanged(sender As Object, e As EventArgs) Handles E_Vk_1.ValueChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "E_Vk_1", E_Vk_1.Value.ToString)
        BerechneRu()
    End Sub
    Private Sub E_Vk_2_ValueChanged(sender As Object, e As EventArgs) Handles E_Vk_2.ValueChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "E_Vk_2", E_Vk_2.Value.ToString)
        BerechneRu()
    End Sub
    Private Sub E_Sk_1_ValueChanged(sender As Object, e As EventArgs) Handles E_Sk_1.ValueChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "E_Sk_1", E_Sk_1.Value.ToString)
        BerechneRu()
    End Sub
    Private Sub E_SK_2_ValueChanged(sender As Object, e As EventArgs) Handles E_Sk_2.ValueChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "E_SK_2", E_Sk_2.Value.ToString)
        BerechneRu()
    End Sub
    Private Sub E_Rd_KeyDown(sender As Object, e As KeyEventArgs) Handles E_Rd_1.KeyDown, E_Rd_2.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        ' Late-bound; Enter moves to the next input of the profile, and the last input moves to
        ' the result control.
        Select Case sender.name.ToString
            Case "E_Rd_1"
                EinSel(E_Rd_2)
            Case "E_Rd_2"
                TabBerKopie.Select()
        End Select
    End Sub
    Private Sub E_Ro_KeyDown(sender As Object, e As KeyEventArgs) Handles E_Ro_1.KeyDown, E_Ro_2.KeyDown, E_Ro_3.KeyDown, E_Ro_4.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Select Case sender.name.ToString
            Case "E_Ro_1"
                EinSel(E_Ro_2)
            Case "E_Ro_2"
                EinSel(E_Ro_3)
            Case "E_Ro_3"
                EinSel(E_Ro_4)
            Case "E_Ro_4"
                TabBerKopie.Select()
        End Select

    End Sub
    Private Sub E_Fl_KeyDown(sender As Object, e As KeyEventArgs) Handles E_Fl_3.KeyDown, E_Fl_2.KeyDown, E_Fl_1.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Select Case sender.name.ToString
            Case "E_Fl_1"
                EinSel(E_Fl_2)
            Case "E_Fl_2"
                EinSel(E_Fl_3)
            Case "E_Fl_3"
                TabBerKopie.Select()
        End Select
    End Sub
    Private Sub E_Vk_KeyDown(sender As Object, e As KeyEventArgs) Handles E_Vk_1.KeyDown, E_Vk_2.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Select Case sender.name.ToString
            Case "E_Vk_1"
                EinSel(E_Vk_2)
            Case "E_Vk_2"
                TabBerKopie.Select()
        End Select
    End Sub
    Private Sub E_Sk_KeyDown(sender As Object, e As KeyEventArgs) Handles E_Sk_1.KeyDown, E_Sk_2.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Select Case sender.name.ToString
            Case "E_Sk_1"
                EinSel(E_Sk_2)
            Case "E_Sk_2"
                TabBerKopie.Select()
        End Select
    End Sub
    Private Sub TabBerKopie_Click(sender As Object, e As EventArgs) Handles TabBerKopie.Click
        Dim AbW As String = TabBerKopie.Text
        Try
            ' Keeps the text before the first non-breaking space; without one, Substring gets -1
            ' and throws, and the whole text is kept.
            AbW = AbW.Substring(0, InStr(AbW, ChrW(160)) - 1)
        Catch ex As Exception
        End Try
        ' The weight goes into the Wert cell of the row last chosen from the menu.
        L1.Rows(LetztegewählteMenüZeile).Cells("Wert").Value = AbW
        L1.RefreshEdit()
        AnzeigeDatenSichern(True)
        ' After saving, focus goes back to the first input of the current profile.
        Select Case TabBe.SelectedIndex
            Case 0
                EinSel(E_Rd_1)
            Case 1
                EinSel(E_Ro_1)
            Case 2
                EinSel(E_Fl_1)
            Case 3
                EinSel(E_Vk_1)
            Case 4
                EinSel(E_Sk_1)
        End Select
    End Sub
    Private Sub EinSel(Obj As Object)
        ' Late-bound: selects up to ten characters from the start, so typing replaces the shown
        ' value, then focuses the control.
        Obj.Select(0, 10)
        Obj.Focus()
    End Sub
    Private Sub BerechneRu()
        Dim D1, R, L, B, H, Di, SpGe As Double
        ' A tab index with no case below leaves the weight at 0.
        Dim Gewicht As Double = "0"
        Try
            Dim Eingabe As String = L2.SelectedNode.Text
            ' The density is the node text before the first non-breaking space, read with either
            ' decimal separator. No node, or no such space, gives 0, and so a weight of 0.
            SpGe = Fu.StringInDouble(Eingabe.Substring(0, InStr(Eingabe, ChrW(160)) - 1))
        Catch ex As Exception
            SpGe = 0
        End Try
        ' Reads the tab index written by TabBe_SelectedIndexChanged.
        Select Case CInt(Reg.Lesen(Key, "TabIndex"))
            Case 0
                D1 = CDbl(E_Rd_1.Value)
                L = CDbl(E_Rd_2.Value)
                ' Example: diameter 20, length 1000 and density 7.85 give 100·π·1000·7.85/1000000
                ' = 2.466.
                Gewicht = D1 ^ 2 / 4 * Math.PI * L * SpGe / 1000000
            Case 1
                D1 = CDbl(E_Ro_1.Value)
                Di = CDbl(E_Ro_2.Value)
                L = CDbl(E_Ro_4.Value)
                ' The tube cross-section is the outer circle minus the inner circle.
                Gewicht = (D1 ^ 2 / 4 * Math.PI - Di ^ 2 / 4 * Math.PI) * L * SpGe / 1000000
            Case 2
                B = CDbl(E_Fl_1.Value)
                H = CDbl(E_Fl_2.Value)
                L = CDbl(E_Fl_3.Value)
                Gewicht = ((B * H * L * SpGe) / 1000000)
            Case 3
                B = CDbl(E_Vk_1.Value)
                L = CDbl(E_Vk_2.Value)
                ' A square section, B by B.
                Gewicht = ((B * B * L * SpGe) / 1000000)
            Case 4
                R = CDbl(E_Sk_1.Value)
                L = CDbl(E_Sk_2.Value)
                ' x is the squared side of a regular hexagon whose width across flats is R;
                ' 1.5·x·√3 then equals R²·√3/2. Example: R 10, length 1000, density 7.85 give
                ' 86.603·1000·7.85/1000000 = 0.680.
                Dim x = (R / Math.Sqrt(3)) ^ 2
                Gewicht = ((1.5 * x * Math.Sqrt(3) * L * SpGe) / 1000000)
        End Select
        ' Three decimals with the current culture's separators; TabBerKopie_Click reads this text
        ' back into the grid.
        TabBerKopie.Text = String.Format("{0:N3}", Gewicht) & " kg"
    End Sub
End Class
