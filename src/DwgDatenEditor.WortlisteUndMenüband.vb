' Fills and drives the lower tree pane L2 of the DWG data editor, plus the toolbar and menu
' handlers around it. L2_DatenSchreiben reads the list file that belongs to the row chosen in grid
' L1 and builds a tree of up to three levels from it. L2_DatenKopierenVon writes the chosen node's
' value back into that L1 row. Edits raise the shared flag DatenMüssenGesichernWerden through
' AnzeigeDatenSichern, and AbfrageDatenSichern checks that flag before a reload can replace the
' grid.
Imports System.IO

Partial Public Class DwgDatenEditor
    Inherits System.Windows.Forms.Form

#Region "L2"

    ''' <summary>
    ''' Rebuilds L2 from the list file named by LetztegewählterDateinamen. The name "DN" hides the
    ''' whole pane. A missing file is first created with default text from Sp.DE. E numbers the data
    ''' nodes, EbeneNummer tracks the nesting depth, and EbSt is the column width, 10 unless a "#"
    ''' line changes it.
    ''' </summary>
    Private Sub L2_DatenSchreiben()
        Dim E, EbeneNummer, EbSt As Short, KnotenSchlüssel, S, g, Z, Name As String
        Dim Pfad As String = CStr(Reg.Lesen("Pfad", "ProgrammDaten"))
        Dim Z_() As String, i_() As String, dt As Boolean
        Dim KnotenEb1, KnotenEb2, KnotenEb3 As TreeNode  '05.07.2023

        L2.Nodes.Clear()
        E = 0 : EbSt = 10 : ÄnderungsIndex = 0
        ' ÄnderungsIndex starts at 0 and only the ZK_AE_NR.TXT case sets it, so the L2TsIndex
        ' button further down stays disabled for every other list.
        Name = LetztegewählterDateinamen()

        If Name = "DN" Then
            L2_Info.Visible = False
            L2.Visible = False
            mnuL2LöschenWeiter.Visible = False
            mnuL2Kopieren.Visible = False
            mnuL2Öffnen.Visible = False
            BerechnungPanel.Visible = False

            Exit Sub

        Else

            L2_Info.Visible = True
            L2.Visible = True
            mnuL2LöschenWeiter.Visible = True
            mnuL2Kopieren.Visible = True
            mnuL2Öffnen.Visible = True

            If L1.Rows.Count > 0 Then

                mnuL2Öffnen.Enabled = True

                If Not File.Exists(Pfad & Name) Then

                    S = Sp.DE(39) & vbNewLine &
                        Sp.DE(40) & vbNewLine &
                        Sp.DE(41) & vbNewLine &
                        Sp.DE(42) & vbNewLine &
                        Sp.DE(43) & vbNewLine &
                        Sp.DE(44) & vbNewLine &
                        Sp.DE(45) & vbNewLine & vbNewLine &
                        Sp.DE(46) & vbNewLine &
                        Sp.DE(47) & vbNewLine &
                        Sp.DE(48) & vbNewLine & vbNewLine &
                        Sp.DE(49) & vbNewLine &
                        Sp.DE(50) & vbNewLine & """" & Sp.DE(11) & """"

                    File.WriteAllText(Pfad & Name, S)

                End If

                'Daten einlesen und Tabelle füllen
                Z_ = File.ReadAllLines(Pfad & Name)

                BerechnungPanel.Visible = False '12.02.2021
                L2_Info.Visible = False '12.02.2021

                ' Some list names put a fixed first node ahead of the file's data or show extra
                ' controls. These added nodes have no key and do not advance E.
                Select Case Name
                    Case "ZK_OF.TXT"
                        L2_Info.Text = Sp.DE(51)
                        L2_Info.Visible = True

                        L2_Info_URL = Definitionen.UrlFarben

                    Case "ZK_MA.TXT"

                        Dim DwgDaten As Array
                        Try
                            DwgDaten = CAD.OBVAZA_DwgDatenLesen("S") '16.05.2023 

                            ' Any failure reading the drawing data is swallowed, so the list then
                            ' simply opens without this first node.
                            KnotenEb1 = L2.Nodes.Add((DwgDaten(1).ToString & ":" & DwgDaten(2)).ToString.PadRight(7, ChrW(160)) & Sp.DE(52))
                        Catch ex As Exception
                        End Try

                    Case "ZK_AE_NR.TXT" '15.04.2021
                        ÄnderungsIndex = CInt(L1.SelectedRows(0).Cells("ATT_BEZ").Value.ToString.Replace("ZK_AE_NR_", ""))

                    Case "ZK_RG.TXT"

                        BerechnungPanel.Visible = True

                        TabBe.SelectedIndex = CInt(Reg.Lesen(Key, "TabIndex"))

                        ' The short pause comes before the focus is moved to the first input field
                        ' of the restored tab.
                        Fu.Anhalten(0.1)
                        Select Case TabBe.SelectedIndex
                            Case 0
                                EinSel(E_Rd_1)
                            Case 1
                                EinSel(E_Ro_1)
                            Case 2
                                EinSel(E_Fl_1)
                            Case 3 : EinSel(E_Vk_1)
                            Case 4 : EinSel(E_Sk_1)
                        End Select

                    Case "ZK_BD.TXT"

                        KnotenEb1 = L2.Nodes.Add((Date.Now.ToShortDateString.PadRight(20, ChrW(160))) & Sp.DE(53))

                        L2.SelectedNode = KnotenEb1

                    Case "ZK_ZN.TXT" '22.02.2021


                        Try
                            Z = Definitionen.BCadObj.ActiveDocument.Name
                            ' Cuts the last four characters from the document name, so "Teil.dwg"
                            ' gives "Teil". If no document is available, the node text is empty.
                            Z = Z.Substring(0, Z.Length - 4)
                        Catch ex As Exception
                            Z = ""
                        End Try

                        KnotenEb1 = L2.Nodes.Add(Z)

                        L2.SelectedNode = KnotenEb1


                    Case Else

                End Select

                ' Blank lines, "#" width lines, ";" comments and the "-->"/"<--" markers produce
                ' no node. "-->" nests the following lines one level deeper, and "<--" goes back
                ' one level.
                For I As Short = 0 To Z_.Length - 1
                    Z = Z_(I).Trim
                    If Z = "" Then
                        dt = False
                    ElseIf Z.StartsWith("#") Then
                        dt = False
                        Try
                            EbSt = CInt(Z.Substring(1))
                        Catch ex As Exception
                            MsgBox("Fehler bei # Spaltenbreite")
                        End Try
                    ElseIf Z.StartsWith(";") Then
                        dt = False
                    ElseIf Z.StartsWith("-->") Then
                        EbeneNummer += 1
                        dt = False
                    ElseIf Z.StartsWith("<--") Then
                        EbeneNummer -= 1
                        dt = False
                    Else
                        dt = True
                    End If
                    If dt Then
                        ' Splits the untrimmed line, so any leading spaces stay in the node text.
                        ' A line with three or more "|" fields adds no node but still uses up a
                        ' key number.
                        i_ = Z_(I).Split("|")
                        ' Keys are E zero-padded to four digits: "0000" for the first data line,
                        ' "0001" for the next. The stored position further down is searched by
                        ' this key.
                        KnotenSchlüssel = E.ToString.PadLeft(4, "0"c)
                        Select Case EbeneNummer
                            Case 0
                                If i_.Length = 1 Then KnotenEb1 = L2.Nodes.Add(KnotenSchlüssel, i_(0))
                                If i_.Length = 2 Then
                                    ' With EbSt = 10, "M6|Schraube" becomes "M6" plus eight
                                    ' non-breaking spaces plus "Schraube". L2_DatenKopierenVon
                                    ' later cuts at the first of those spaces.
                                    KnotenEb1 = L2.Nodes.Add(KnotenSchlüssel, i_(0).PadRight(EbSt, ChrW(160)) & i_(1))
                                    KnotenEb1.ToolTipText = i_(1)
                                End If
                                E += 1
                            Case 1
                                ' Level-1 and level-2 lines attach to the most recently added node
                                ' one level up. That node can also be the fixed first node from
                                ' ZK_MA, ZK_BD or ZK_ZN.
                                If i_.Length = 1 Then KnotenEb2 = KnotenEb1.Nodes.Add(KnotenSchlüssel, i_(0))
                                If i_.Length = 2 Then
                                    KnotenEb2 = KnotenEb1.Nodes.Add(KnotenSchlüssel, i_(0).PadRight(EbSt, ChrW(160)) & i_(1))
                                    KnotenEb2.ToolTipText = i_(1)
                                End If
                                E += 1
                            Case 2
                                If i_.Length = 1 Then KnotenEb3 = KnotenEb2.Nodes.Add(KnotenSchlüssel, i_(0))
                                If i_.Length = 2 Then
                                    KnotenEb3 = KnotenEb2.Nodes.Add(KnotenSchlüssel, i_(0).PadRight(EbSt, ChrW(160)) & i_(1))
                                    KnotenEb3.ToolTipText = i_(1)
                                End If
                                E += 1
                            Case Else
                                ' A depth outside 0 to 2 only shows a message; the line adds no
                                ' node and does not advance E.
                                MsgBox("Maximal 3 Ebenen möglich")
                        End Select
                    End If
                Next
                ' The remembered position is kept per list: ZK_OF.TXT uses the value name
                ' L2_Pos_ZK_OF. The key read there is searched through all levels and, if found,
                ' becomes the selected node.
                g = "L2_Pos_" & LetztegewählterDateinamen.Replace(".TXT", "")
                Reg.Vorgabe(Key, g, "0000")
                Z = Reg.Lesen(Key, g)
                Dim TrNeu() As TreeNode = L2.Nodes.Find(Z, True) ' Knoten suchen

                If TrNeu.Length > 0 Then
                    L2.SelectedNode = TrNeu(0)
                    Reg.Vorgabe(Key, g, "0000")
                End If

                mnuL2.Enabled = True
                L2.Enabled = True

                If ÄnderungsIndex = 0 Then
                    L2TsIndex.Enabled = False
                    L2TsIndex.ToolTipText = Sp.DE(23)
                Else
                    L2TsIndex.Enabled = True
                    L2TsIndex.ToolTipText = Sp.DE(23) & vbNewLine & Sp.DE(24) & " " & ÄnderungsIndex.ToString
                End If

            Else ' keine Daten in L1.rowsCount

                mnuL2.Enabled = False
                L2TsIndex.ToolTipText = Sp.DE(22)
                L2.Enabled = False
                L2TsIndex.Enabled = False

            End If
        End If

    End Sub

    ''' <summary>
    ''' Text before the first non-breaking space is the value column. A node without one makes
    ''' Substring(0, -1) throw; the Catch then keeps the full text, and the kg/dm³ suffix is not
    ''' added.
    ''' </summary>
    Private Sub L2_DatenKopierenVon()
        Dim TEXT_ As String = L2.SelectedNode.Text
        Try
            TEXT_ = TEXT_.Substring(0, InStr(TEXT_, ChrW(160)) - 1)
            ' A density copied into the weight row (10, ZK_RG) gets the unit " kg/dm³", which
            ' DatenSichern turns into the density parameter.
            If LetztegewählteMenüZeile = 10 Then TEXT_ = TEXT_ & " kg/dm³"
        Catch ex As Exception
        End Try
        L1.Rows(LetztegewählteMenüZeile).Cells("Wert").Value = TEXT_
        L1.RefreshEdit()
        ' Marks the data as unsaved, because the L1 cell was changed in code rather than by the
        ' user.
        AnzeigeDatenSichern(True)
    End Sub

#End Region

#Region "mnuTsSichern"

    Private Sub mnuTsErw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsErw.Click
        ' When aktuall is false, the click changes neither the stored setting nor the window
        ' layout.
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, "E")
        End If
    End Sub

    Private Sub mnuTsFix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, "F")
    End Sub

    Private Sub mnuTsSichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsSichern.Click
        ' EndEdit commits a cell that is still being edited, so DatenSichern sees its value.
        L1.EndEdit()
        L1.RefreshEdit()
        If DatenSichern() Then
            AnzeigeDatenSichern(False)
        Else
            AnzeigeDatenSichern(True)
        End If
    End Sub

#End Region

    Private Sub L1_Ts_ListeAktuallisieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L1_Ts_ListeAktuallisieren.Click
        ListenAK()
    End Sub
    Sub ListenAK()
        ' The reload only happens if unsaved data was saved or the user chose to discard it.
        If AbfrageDatenSichern() Then
            L1_DatenInListeEinlesen()
            ' Takes the selected row after reloading, if there is one.
            If L1.SelectedRows.Count > 0 Then LetztegewählteMenüZeile = CShort(L1.SelectedRows(0).Index)
            ' L2 is rebuilt after L1 so that it reads the list for the row selected after the
            ' reload.
            L2_DatenSchreiben()
        End If
    End Sub

    Private Sub L2TsIndex_Click(sender As Object, e As EventArgs) Handles L2TsIndex.Click
        Dim PktIN(0, 2), PktIN1(1, 3) As Double, x As Object
        Dim MI As Double, LetztesElement, VonElement As Integer
        Dim BksGesichert, ParGesichert As Boolean

        Try
            ' The form is hidden while the CAD side works. The UCS and the old parameters are
            ' saved first, and the two flags record which of them the Catch must restore.
            If CAD.Start(True, True) Then
                Fu.FensterEinAus(Me, False, True)
                If CAD.ParameterGet("CTAB") = "Model" Then
                    MI = Fu.MassstabSkalierungAsDouble(0)
                Else
                    MI = 1
                End If

                CAD.BksSichernWsetzen()
                BksGesichert = True
                CAD.AltParameterSichern()
                ParGesichert = True
                Layer.Setzen(6)
                ' Remembers the last element before drawing, so the range VonElement to
                ' LetztesElement covers exactly the new text and circle.
                VonElement = CAD.LetztesElement

                ' The index number is written as text of height 3.5 with alignment "ZM". PktIN1 is
                ' still all zeros at this point.
                x = CAD.AddText(PktIN1, 0, CStr(ÄnderungsIndex), 3.5F, "ZM")
                ' The circle uses the same zero point as the text, with 3.5 in the fourth field.
                PktIN1(0, 0) = PktIN(0, 0) : PktIN1(0, 1) = PktIN(0, 1) : PktIN1(0, 2) = 0 : PktIN1(0, 3) = 3.5
                CAD.AddCircle(PktIN1, 0)
                LetztesElement = CAD.LetztesElement
                ' The text and circle created in between are passed to Insert2D3D under the name
                ' OBVAZA_PM_INDEX_.
                CAD.Insert2D3D(VonElement, LetztesElement, "OBVAZA_PM_INDEX_", 0, "", "", Nothing, False, True)

                CAD.AltParameterSetzen()
                CAD.BksSetzen()
                Fu.FensterEinAus(Me, True, True)

            End If
        Catch ex As Exception
            Try
                ' Restores only what was saved before the failure; errors during this restore are
                ' ignored so the message still appears.
                If ParGesichert Then CAD.AltParameterSetzen()
                If BksGesichert Then CAD.BksSetzen()
            Catch
            End Try
            Me.Visible = True
            MsgBox(ex.Message, vbExclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    Private Sub L2TsPfad_Click(sender As Object, e As EventArgs) Handles L2TsPfad.Click
        ' Toggling the path display counts as an unsaved change.
        AnzeigeDatenSichern(True)
        Reg.Schreiben(Key, "DwgPfadAnzeigen", L2TsPfad.Checked)
    End Sub

    Private Sub mnuTsMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsMin.Click
        ' aktuall is false while minimizing, so handlers that check it, such as mnuTsErw_Click,
        ' skip their work in that time.
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("dwg_daten-editor.html")
    End Sub

    Private Sub mnuTsAus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub


    Private Sub InfoFensterEinAus()
        Dim E As Boolean
        ' The L1 info columns and headers are shown only when the OpInfoNicht setting is true.
        If CBool(Reg.Lesen(Key, "OpInfoNicht")) Then
            E = True
        Else
            E = False
        End If
        L1.Columns("ATT").Visible = E
        L1.Columns("DWG").Visible = E
        L1.Columns("DBF").Visible = E
        L1.Columns("ATT_BEZ").Visible = E
        L1.ColumnHeadersVisible = E
    End Sub
    Private Sub InfoAnzeigeAK()
        ' Unless InfoNicht is set, the info panel replaces the split container and the toolbar.
        If Not CBool(Reg.Lesen(Key, "InfoNicht")) Then
            SC1.Visible = False
            mnuTS.Visible = False
            PanelInfo.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the caller may go on: nothing was unsaved, the data was saved
    ''' successfully, or the user answered No. It returns False for Cancel, a closed box, or a
    ''' failed save.
    ''' </summary>
    Private Function AbfrageDatenSichern() As Boolean
        If DatenMüssenGesichernWerden Then
            Select Case MsgBox(Sp.DE(54), vbYesNoCancel + vbQuestion, Me.Text)
                Case MsgBoxResult.Yes
                    If DatenSichern() Then
                        AnzeigeDatenSichern(False)
                        Return True
                    Else
                        AnzeigeDatenSichern(True)
                        Return False
                    End If
                Case MsgBoxResult.No
                    Return True
                Case MsgBoxResult.Cancel
                    Return False
                Case Else
                    Return False
            End Select
        Else
            mnuTsSichern.Enabled = False
            Return True
        End If
    End Function
    ''' <summary>
    ''' Keeps the DatenMüssenGesichernWerden flag and the save button in step: grey and disabled
    ''' when clean, caption-colored and enabled when changes are pending.
    ''' </summary>
    Private Sub AnzeigeDatenSichern(SichernNötig As Boolean)
        Const ja As Boolean = True

        Select Case SichernNötig
            Case False
                DatenMüssenGesichernWerden = False
                mnuTsSichern.Enabled = False
                mnuTsSichern.BackColor = Color.FromArgb(240, 240, 240)
            Case ja
                DatenMüssenGesichernWerden = True
                mnuTsSichern.Enabled = True
                mnuTsSichern.BackColor = Color.FromName("ActiveCaption") '23.10.2021
        End Select
    End Sub

End Class
