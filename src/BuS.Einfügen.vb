' Drives the insertion of parts into a Bricscad drawing from this window. It syncs the insert-unit
' and scale controls with a registry value and keeps the selected rows of the two grids in view.
' It builds AutoLISP command strings, which depend on the checked insertion mode, and hands them
' to CAD.LispCodeStart. It turns closed outlines on layers ending in 01 or 02 into regions, and it
' pulls the window back to the foreground.
Imports BricscadDb
Imports Bricscad.ApplicationServices
Imports System.Math

Partial Friend Class BuS
    Inherits System.Windows.Forms.Form

    Private Sub InsUnitsAnzeige()
        Dim idx As Short = InsUnits.SelectedIndex
        ' With no selection, the stored registry index is shown instead. Scale fields are editable
        ' only for index 0.
        If idx = -1 Then idx = Reg.Lesen("CAD", "InsUnits")
        InsUnits.Text = InsUnits.Items(idx)
        If idx = 0 Then
            ScaleT.Enabled = True
            ScaleW.Enabled = True
        Else
            ScaleT.Enabled = False
            ScaleW.Enabled = False
        End If
    End Sub

    Private Sub ListenPosSichtbar()
        ' A splitter nearer than 50 to the edge is reset to 100 so the list panel is usable again.
        If 50 > SC1.SplitterDistance Then SC1.SplitterDistance = 100
        Try
            ' SelectedRows.Item(0) throws when no row is selected, so each grid is handled in its
            ' own empty Try.
            SNL.FirstDisplayedScrollingRowIndex = SNL.SelectedRows.Item(0).Index
        Catch ex As Exception : End Try
        Try
            SVL.FirstDisplayedScrollingRowIndex = SVL.SelectedRows.Item(0).Index
        Catch ex As Exception : End Try

        ' Both toolbar boxes share what remains after 235 pixels, capped at 200: a width of 535
        ' gives 150, and a width of 835 gives 300, which is capped to 200.
        Dim Len As Short = (mnuTS.Width - 235) / 2
        If 200 < Len Then Len = 200
        mnuTsSVL.Width = Len
        mnuTsSNL.Width = Len
    End Sub

    Private Sub InsertMoveRotate(Pfad As String)

        Dim L3dSt, ScaleVar As String
        Dim Elem As Short
        Dim r As Short = Convert.ToInt16(SP8.Value)

        Elem = SNL.SelectedCells(0).RowIndex

        If 0 = Reg.Lesen("CAD", "InsUnits") Then
            ' A user scale applies only when the stored unit index is 0. Commas become dots so
            ' LISP reads "1,5" as 1.5.
            ScaleVar = ScaleW.Value.ToString.Replace(",", ".")
        Else
            ScaleVar = "1"
        End If

        Dim Abrufcode As String
        Abrufcode = Fu.KomponentenAnzeige(InfoEditTeileText.Text, InfoEditTeileMaß.Text)

        ' Select Case True runs the branch of the first checked mode option.
        Select Case True
            Case SP9_0.Checked, SP9_1.Checked
                ' The command switches to the world UCS, prompts, and inserts at a picked point
                ' with scale ScaleVar and angle r. It then moves the UCS origin to that last
                ' point.
                L3dSt = "(defun C:BS_InsertMoveRotate(/ P1) (command""_UCS""""_W"") (princ""\n" & Sp.CAD(13) & """) (command""_insert""""" & Pfad & """""\\"" " & ScaleVar & " " & ScaleVar & " " & r.ToString & ") (command""_UCS""""_M""""_non""(getvar""lastpoint""))"
                ' With SP2 the UCS Z axis is aimed at a second picked point. The first insert is
                ' erased and redone at the new origin with angle 0.
                If SP2.Checked Then L3dSt &= " (setq p1(getpoint(list 0 0 0)""" & Sp.CAD(14) & """)) (command""_UCS""""_ZA""""_non""(list 0 0 0) p1) (command""_erase""(entlast)"""") (command""_insert""""" & Pfad & """""_non""(list 0 0 0)" & ScaleVar & " " & ScaleVar & """0"")"
                ' With SP7 the last entity is rotated about the origin, using r as the reference
                ' angle.
                If SP7.Checked Then L3dSt &= " (princ(strcat""\n""""" & Sp.BuS(79) & """)) (command""_rotate""(entlast)""""""_non""(list 0 0 0)""_r"" " & r & """\\"")"
                ' Only SP9_0 explodes the inserted block; SP9_1 keeps it whole.
                If SP9_0.Checked Then L3dSt &= " (command""_explode""(entlast))"
                L3dSt &= " (princ))"

                CAD.LispCodeStart(L3dSt, "BS_InsertMoveRotate", 1, False)

            Case SP9_2.Checked
                Layer.BricsysErstellen(0)
                ' Only BcadArt 3 or 4 may use this path. Chr 34 quotes the path, and chr 13 acts
                ' as Enter between the BMINSERT answers.
                If Definitionen.Programm.BcadArt = 3 Or Definitionen.Programm.BcadArt = 4 Then
                    L3dSt = "(defun C:BS_Mechanik_Einfuegen()" & "(vla-sendcommand(vla-get-activedocument(vlax-get-acad-object))(strcat""_BMINSERT""""\n""(chr 34)""" & Pfad & """(chr 34)(chr 13) ""_N""""\n"" """ & Abrufcode & """(chr 13)   ))" & "(princ))"
                    CAD.LispCodeStart(L3dSt, "BS_Mechanik_Einfuegen", 2, False)
                Else
                    MsgBox(Sp.BuS(80), vbInformation + vbOKOnly, Me.Text)
                End If

            Case SP9_3.Checked
                ' This branch runs only for BcadArt 3 or 5; other values get a message instead.
                If Definitionen.Programm.BcadArt = 3 Or Definitionen.Programm.BcadArt = 5 Then
                    Layer.BricsysErstellen(0)
                    L3dSt = "(defun C:BS_BIM_Einfuegen()" & "(vla-sendcommand(vla-get-activedocument(vlax-get-acad-object))(strcat""_BMINSERT""""\n""(chr 34)""" & Pfad & """(chr 34)(chr 13) ""_N""""\n"" """ & Abrufcode & """(chr 13)   ))" & "(princ))"
                    CAD.LispCodeStart(L3dSt, "BS_BIM_Einfuegen", 2, False)
                Else
                    MsgBox(Sp.BuS(81), vbInformation + vbOKOnly, Me.Text)
                End If

            Case SP9_4.Checked
                MsgBox("Fehlt noch", vbOKOnly)
        End Select
    End Sub

    ''' <summary>
    ''' Returns the new region, or Nothing when the layer suffix after the last underscore does not
    ''' match, the polyline is open, the type is different, or any step throws. For example, layer
    ''' "X_01" matches only when Außenkontur is True.
    ''' </summary>
    Private Function Umwandeln2Din3D(obj As Object, Außenkontur As Boolean)

        Umwandeln2Din3D = Nothing
        Dim LayerPasst As Boolean
        Try
            Dim LayerTeile As Array = obj.Layer.ToString.Split("_")
            Dim LayerName As String = obj.Layer.ToString
            If Außenkontur And LayerTeile(LayerTeile.Length - 1) = "01" Then LayerPasst = True
            If Not Außenkontur And LayerTeile(LayerTeile.Length - 1) = "02" Then LayerPasst = True
            If LayerPasst Then
                Select Case obj.ObjectName
                    Case "AcDb2dPolyline", "AcDbPolyline"

                        If obj.Closed Then
                            ' Explode yields loose segments, which are copied into an AcadObject
                            ' array because AddRegion takes one.
                            Dim parts = obj.explode

                            Dim arr(parts.Length - 1) As AcadObject
                            Dim js As Short = parts.Length - 1
                            For i As Short = 0 To js
                                arr(i) = parts(i)
                            Next
                            Dim result As Array
                            Try
                                result = CType(Definitionen.BCadObj.ActiveDocument.ModelSpace.AddRegion(arr), Array)
                            Catch
                                ' Without a region the segments are removed and the polyline stays.
                                For Each seg As AcadObject In arr
                                    seg.Delete()
                                Next
                                ' Rethrowing reaches the outer Catch, so the caller gets Nothing.
                                Throw
                            End Try
                            ' The source polyline is deleted only after the region exists.
                            obj.delete()

                            result(0).Layer = LayerName
                            result(0).Update()

                            Umwandeln2Din3D = result(0)
                            Umwandeln2Din3D.Layer = LayerName
                            Dim ig As Short = parts.Length - 1
                            For i As Short = 0 To ig
                                arr(i).Delete()
                            Next
                        End If

                    Case "AcDbCircle"
                        Dim BObj(0) As AcadObject
                        BObj(0) = obj
                        Dim result = CType(Definitionen.BCadObj.ActiveDocument.ModelSpace.AddRegion(BObj), Array)
                        result(0).Layer = LayerName
                        result(0).Update()
                        obj.delete()
                        Umwandeln2Din3D = result(0)
                    Case "AcDbRegion"
                        ' The caller gets a copy, and the original region is deleted.
                        Umwandeln2Din3D = obj.copy
                        obj.delete()
                End Select
            End If
        Catch ex As System.Exception
        End Try

    End Function

    Public Sub BuSinVordergrund()
        Me.Visible = True
        Try
            ' A minimized window is restored first. After a half-second pause it is activated by
            ' its title, and any failure is ignored.
            If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Normal
            Me.Refresh()
            Fu.Anhalten(0.5)
            AppActivate(Me.Text)
            Me.Refresh()
            Me.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles mnuTS.MouseMove, mnuTsFix.MouseMove, mnuTsErw.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove, mnuTsOK.MouseMove, SLD.MouseMove, mnuTsSNL.MouseMove, mnuTsSVL.MouseMove, SVL.MouseMove, SNL.MouseMove, InfoEditTeileText.MouseMove, tabOp_Text.MouseMove, tabOp_Programm.MouseMove, tabOp_Listen.MouseMove, mDIA.MouseMove
        ' Moving the mouse over any listed control hides the info text and raises the window.
        SLD_InfoText.Visible = False
        Fu.FormVordergrund(Me)
    End Sub
End Class
