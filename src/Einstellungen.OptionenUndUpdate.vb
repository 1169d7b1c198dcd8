' Handles the settings form's drawing-information, window, update and background-colour options.
' Most handlers write a control's value through Reg.Schreiben under Key, but only while aktuall is
' True; mnuTsMin turns it off briefly so handlers that test it skip their work. VaDwgInfo_Click
' refreshes the CAD object and fills the VaDwgInfoListe grid row by row through addText.
' UpdateDatenSucheUndEinstellen reads a text from the update server, compares its version with
' ProductVersion and stores a download address in DownLoadName64, which Update64Bit_LinkClicked
' opens later. DunklesFarbschema reads "FensterDunkel" back from Reg, so it must run after that
' value is written.
Imports BricscadApp
Partial Class Einstellungen
    Inherits System.Windows.Forms.Form

    Private Sub VaRegZurück_Click(sender As Object, e As EventArgs) Handles VaRegZurück.Click
        ' Only a Yes answer continues. The four Sp.Regist texts are joined by line breaks into one
        ' system-modal prompt.
        If MsgBox(Sp.Regist(88) & vbNewLine & Sp.Regist(91) & vbNewLine & Sp.Regist(92) & vbNewLine & Sp.Regist(90),
                  vbExclamation Or vbYesNo Or vbQuestion Or vbSystemModal Or vbMsgBoxSetForeground, Text) = vbYes Then

            ' The order matters: the licence number is reset before all registry entries are
            ' removed, then this form closes, then AppStart closes.
            Programm.LizenzArtNr = -1
            Reg.RegLösAll()

            'Programm schließen
            Close()
            AppStart.Close()

        End If
    End Sub

    Private Sub VaDwgInfo_Click(sender As Object, e As EventArgs) Handles VaDwgInfo.Click
        ' Any exception hides the grid. Rows already added stay in it but are no longer visible.
        Try
            VaDwgInfoListe.Visible = True
            ' Rows are cleared first so that repeated clicks replace the list rather than append
            ' to it.
            VaDwgInfoListe.Rows.Clear()
            ' BCadObj is tested straight after this call, so the rows below depend on what the
            ' search leaves in it.
            CAD.ObjektSuchen()

            ' With no CAD object the grid gets a single row with the Sp.CAD(6) text and nothing
            ' more.
            If BCadObj Is Nothing Then
                addText(Sp.CAD(6), "", "")
            End If
            If BCadObj IsNot Nothing Then
                addText(Sp.Einstell(62), BCadObj.Caption.ToString, "")
                addText(Sp.Einstell(63), BCadObj.version.ToString, "")

                addText(Sp.Einstell(64), BCadObj.Preferences.OpenSave.AutoSaveInterval.ToString & " min", "")
                addText(Sp.Einstell(65), BCadObj.Preferences.OpenSave.CreateBackup.ToString, "")
                addText(Sp.Einstell(66), BCadObj.Preferences.OpenSave.SaveAsType.ToString, "")
                Dim i As Short
                Dim Trenner As Array
                Dim Liste As Array

                With BCadObj.ActiveDocument

                    addText(Sp.Einstell(67), .ActiveDimStyle.Name.ToString, "")
                    addText(Sp.Einstell(68), .ActiveLayer.Name.ToString, "")
                    addText(Sp.Einstell(69), .ActiveTextStyle.Name.ToString, "")
                    addText(Sp.Einstell(70), .ActiveLayout.Name.ToString, "")
                    addText(Sp.Einstell(71), .ModelSpace.Count.ToString, "")
                    addText(Sp.Einstell(72), .PaperSpace.Count.ToString, "")
                    ' TDINDWG is the drawing's total editing time, given in days with a fractional
                    ' part.
                    Dim DwgCadTime As Double = .GetVariable("TDINDWG")
                    ' Fix drops the whole days and the fraction is turned into minutes (×86400 s,
                    ' ÷60). For example, 2.25 gives 0.25 × 86400 / 60 = 360 min. Whole days are
                    ' not counted, so 1.5 days shows as 720 min.
                    DwgCadTime = (DwgCadTime - Fix(DwgCadTime)) * 86400 / 60
                    addText(Sp.Einstell(73), String.Format("{0:N2}", DwgCadTime) & " min", "")
                End With

                ' The "S" record is read as an array indexed from 1. Elements 1 and 2 are shown as
                ' "M a : b", and Nothing gives the Sp.Einstell(74) row instead.
                Liste = OBVAZA_DwgDatenLesen("S")
                If Liste Is Nothing Then
                    addText(Sp.Einstell(74), "", "")
                Else
                    addText(Sp.Einstell(75), "M " & Liste(1).ToString & " : " & Liste(2).ToString, "")
                End If

                ' For the "U" record, six blank rows act as a spacer. Then elements 1 to 10 are
                ' read, each expected as "col1|col2|col3".
                Liste = OBVAZA_DwgDatenLesen("U")
                If Liste IsNot Nothing Then
                    addText("", "", "")
                    addText("", "", "")
                    addText("", "", "")
                    addText("", "", "")
                    addText("", "", "")
                    addText("", "", "")
                    For i = 1 To 10
                        ' An entry that is empty or made only of pipes adds no row.
                        If Liste(i).ToString.Replace("|", "") = "" Then Continue For

                        ' The entry needs at least two pipes. Otherwise indexing Trenner(1) or
                        ' Trenner(2) raises an error, and the Catch hides the whole grid.
                        Trenner = Liste(i).ToString.Split("|")

                        addText(Trenner(0).ToString, Trenner(1).ToString, Trenner(2).ToString)
                    Next
                End If
            End If
        Catch ex As Exception
            VaDwgInfoListe.Visible = False
        End Try

    End Sub
    ''' <summary>
    ''' Adds one grid row and fills the columns named SP1, SP2 and SP3 in that order. Every caller
    ''' passes empty strings for unused columns, so each row always has three cells set.
    ''' </summary>
    Sub addText(ByVal Spalte1 As String, ByVal Spalte2 As String, ByVal Spalte3 As String)
        Dim i As Short
        ' Rows.Add returns the index of the new row, and that index is used to address its cells.
        i = VaDwgInfoListe.Rows.Add()
        VaDwgInfoListe.Rows(i).Cells("SP1").Value = Spalte1
        VaDwgInfoListe.Rows(i).Cells("SP2").Value = Spalte2
        VaDwgInfoListe.Rows(i).Cells("SP3").Value = Spalte3
    End Sub

    ''' <summary>
    ''' Each FensterP_n handler stores its own number n under "FensterPos". The Checked test means
    ''' only the control that became checked writes, not one being cleared. Unless mnuTsFix is
    ''' checked, the window layout is reapplied at once through Fu.FensterAnpassen.
    ''' </summary>
    Private Sub FensterP_0_CheckedChanged(sender As Object, e As EventArgs) Handles FensterP_0.CheckedChanged
        If aktuall And FensterP_0.Checked Then
            Reg.Schreiben(Key, "FensterPos", 0)
            If mnuTsFix.Checked = False Then Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, "")
        End If
    End Sub
    Private Sub FensterP_1_CheckedChanged(sender As Object, e As EventArgs) Handles FensterP_1.CheckedChanged
        If aktuall And FensterP_1.Checked Then
            Reg.Schreiben(Key, "FensterPos", 1)
            If mnuTsFix.Checked = False Then Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, "")
        End If
    End Sub
    Private Sub FensterP_2_CheckedChanged(sender As Object, e As EventArgs) Handles FensterP_2.CheckedChanged
        If aktuall And FensterP_2.Checked Then
            Reg.Schreiben(Key, "FensterPos", 2)
            If mnuTsFix.Checked = False Then Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, "")
        End If
    End Sub
    Private Sub FensterP_3_CheckedChanged(sender As Object, e As EventArgs) Handles FensterP_3.CheckedChanged
        If aktuall And FensterP_3.Checked Then
            Reg.Schreiben(Key, "FensterPos", 3)
            If mnuTsFix.Checked = False Then Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, "")
        End If
    End Sub
    Private Sub FensterP_4_CheckedChanged(sender As Object, e As EventArgs) Handles FensterP_4.CheckedChanged
        If aktuall And FensterP_4.Checked Then
            Reg.Schreiben(Key, "FensterPos", 4)
            If mnuTsFix.Checked = False Then Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, "")
        End If
    End Sub
    Private Sub FensterP_5_CheckedChanged(sender As Object, e As EventArgs) Handles FensterP_5.CheckedChanged
        If aktuall And FensterP_5.Checked Then
            Reg.Schreiben(Key, "FensterPos", 5)
            If mnuTsFix.Checked = False Then Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, "")
        End If
    End Sub
    Private Sub FensterP_6_CheckedChanged(sender As Object, e As EventArgs) Handles FensterP_6.CheckedChanged
        If aktuall And FensterP_6.Checked Then
            Reg.Schreiben(Key, "FensterPos", 6)
            If mnuTsFix.Checked = False Then Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, "")
        End If
    End Sub
    Private Sub FensterP_7_CheckedChanged(sender As Object, e As EventArgs) Handles FensterP_7.CheckedChanged
        If aktuall And FensterP_7.Checked Then
            Reg.Schreiben(Key, "FensterPos", 7)
            If mnuTsFix.Checked = False Then Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, "")
        End If
    End Sub
    Private Sub FensterP_8_CheckedChanged(sender As Object, e As EventArgs) Handles FensterP_8.CheckedChanged
        If aktuall And FensterP_8.Checked Then
            Reg.Schreiben(Key, "FensterPos", 8)
            If mnuTsFix.Checked = False Then Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, "")
        End If
    End Sub
    Private Sub FensterP_9_CheckedChanged(sender As Object, e As EventArgs) Handles FensterP_9.CheckedChanged
        If aktuall And FensterP_9.Checked And FensterP_9.Checked = True Then
            Reg.Schreiben(Key, "FensterPos", 9)
            If mnuTsFix.Checked = False Then Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, "")
        End If
    End Sub
    Private Sub FensterP_10_CheckedChanged(sender As Object, e As EventArgs) Handles FensterP_10.CheckedChanged
        If aktuall And FensterP_10.Checked Then
            Reg.Schreiben(Key, "FensterPos", 10)
            If mnuTsFix.Checked = False Then Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, "")
        End If
    End Sub
    Private Sub FensterIO_CheckedChanged(sender As Object, e As EventArgs) Handles FensterIO.CheckedChanged
        If aktuall Then
            ' The CheckState is stored as an integer (0 unchecked, 1 checked, 2 indeterminate),
            ' while TopMost follows the plain Checked value.
            Reg.Schreiben(Key, "FensterIO", CInt(FensterIO.CheckState)) : TopMost = FensterIO.Checked
        End If
    End Sub
    Private Sub FensterMagnet_CheckedChanged(sender As Object, e As EventArgs) Handles FensterMagnet.CheckedChanged
        If aktuall Then
            ' The margin value and its label can only be edited while the magnet option is on.
            Reg.Schreiben(Key, "FensterMagnet", FensterMagnet.Checked) : FensterRand_T.Enabled = FensterMagnet.Checked : FensterRand.Enabled = FensterMagnet.Checked
        End If
    End Sub
    Private Sub FensterDunkel_CheckedChanged(sender As Object, e As EventArgs) Handles FensterDunkel.CheckedChanged
        If aktuall Then
            ' The value is written before DunklesFarbschema runs, because that method reads it
            ' back from Reg to choose the colour set.
            Reg.Schreiben(Key, "FensterDunkel", FensterDunkel.Checked) : DunklesFarbschema()
        End If
    End Sub
    Private Sub FensterRand_ValueChanged(sender As Object, e As EventArgs) Handles FensterRand.ValueChanged
        If aktuall Then
            ' Int truncates the control's value before storing it, so any fractional part is
            ' dropped.
            Reg.Schreiben(Key, "FensterRand", Int(FensterRand.Value))
        End If
    End Sub
    Private Sub FensterÜberblendung_ValueChanged(sender As Object, e As EventArgs) Handles FensterÜberblendung.ValueChanged
        If aktuall Then
            ' Stored under the short key "FÜ", not under the control's name.
            Reg.Schreiben(Key, "FÜ", Int(FensterÜberblendung.Value))
        End If
    End Sub
    Private Sub FensterÜberblendung_Scroll(sender As Object, e As EventArgs) Handles FensterÜberblendung.Scroll
        ' The tooltip shows the current value only when the "mTT" setting is true. The Scroll and
        ' MouseHover handlers refresh it in the same way.
        If Reg.Lesen(Key, "mTT") Then TT.SetToolTip(FensterÜberblendung, "Wert: " & FensterÜberblendung.Value.ToString)
    End Sub
    Private Sub FensterÜberblendung_MouseHover(sender As Object, e As EventArgs) Handles FensterÜberblendung.MouseHover
        If Reg.Lesen(Key, "mTT") Then TT.SetToolTip(FensterÜberblendung, "Wert: " & FensterÜberblendung.Value.ToString)
    End Sub
    Private Sub Update64Bit_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Update64Bit.LinkClicked
        Try
            Update64Bit.LinkVisited = True
            Dim DownLoadUri As Uri = Nothing
            ' Nothing is opened unless DownLoadName64 parses as an absolute http or https address.
            ' This covers the case where no update check has stored a link yet, and the handler
            ' then returns silently.
            If Not Uri.TryCreate(DownLoadName64, UriKind.Absolute, DownLoadUri) OrElse
               (DownLoadUri.Scheme <> Uri.UriSchemeHttp AndAlso DownLoadUri.Scheme <> Uri.UriSchemeHttps) Then
                Exit Sub
            End If
            System.Diagnostics.Process.Start(DownLoadUri.AbsoluteUri)
        Catch ex As Exception
            ' Any failure to start the download target is shown as a plain message box.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' MauellAusführen forces the check. Otherwise it runs only when "UpdatePrüfen" is set and the
    ''' stored tab is 5, which HilfeAnzeigen maps to the update page.
    ''' </summary>
    Private Sub UpdateDatenSucheUndEinstellen(ByVal MauellAusführen As Boolean)
        Dim i As Short
        Dim ans As String = ""
        Dim TrennerN() As String
        Dim TrennerV() As String
        Dim UpdateVorhanden As Boolean
        ' The installed version comes from ProductVersion. It is shown here and later split for
        ' the comparison.
        UpdateIV.Text = ProductVersion
        Update64Bit.Visible = False

        If (Reg.Lesen(Key, "UpdatePrüfen") And CInt(Reg.Lesen(Key, "Tab")) = 5) Or MauellAusführen Then
            Cursor = Cursors.WaitCursor
            mnuOnlineAnzeige.Visible = True
            UpdateBeschreibung.TextAlign = HorizontalAlignment.Center
            UpdateBeschreibung.Text = vbNewLine & vbNewLine & "Verbindung zum Server wird aufgebaut..."
            Fu.Anhalten(0.1)

            UpdateVVT.Enabled = True
            UpdateVV.Enabled = True
            UpdateBeschreibung.Enabled = True

            ' An empty answer skips all parsing and leads to the "cannot be checked" text in the
            ' outer Else.
            ans = Strato.UpdateDateiLesen()

            If ans <> "" Then
                Dim UpdateDaten() As String
                UpdateDaten = ans.Split(vbNewLine)
                For i = 0 To UpdateDaten.Length - 1
                    ' Trimming vbLf from each piece removes any line feed left at its ends by the
                    ' split, so the lines compare and display cleanly.
                    UpdateDaten(i) = UpdateDaten(i).Trim(vbLf)
                Next
                ' An empty first line means there is no version to compare, so "no update
                ' information" is shown and no link appears.
                If UpdateDaten(0) = "" Then
                    UpdateBeschreibung.TextAlign = HorizontalAlignment.Center
                    UpdateVV.Text = "/"
                    UpdateBeschreibung.Text = vbNewLine & vbNewLine & "Keine Update-Informationen!" & vbNewLine & "Sind Sie mit dem Internet verbunden?"
                    UpdateVorhanden = False
                Else
                    UpdateBeschreibung.TextAlign = HorizontalAlignment.Left
                    UpdateVV.Text = UpdateDaten(0)

                    ' Both versions must have at least four numeric parts separated by dots. No
                    ' error handling surrounds the CInt conversions below.
                    TrennerN = UpdateIV.Text.Split(".")
                    TrennerV = UpdateDaten(0).Split(".")


                    UpdateVorhanden = False
                    If CInt(TrennerV(0)) > CInt(TrennerN(0)) Then
                        UpdateBeschreibung.Text = "Es gibt eine neue Hauptversion des Produktes." & vbNewLine & "Wir empfehlen Ihnen sehr dringend die neue Version zu installieren." & vbNewLine & vbNewLine & "Downloaden und testen Sie die neue Haupt-Version!" & vbNewLine & "Die vorhandene Version wird nicht überschrieben."
                        UpdateVorhanden = True
                    ElseIf CInt(TrennerV(0)) = CInt(TrennerN(0)) Then
                        If CInt(TrennerV(1)) > CInt(TrennerN(1)) Then
                            UpdateBeschreibung.Text = "Es gibt eine neue Nebenversion des Produktes." & vbNewLine & "Wir empfehlen Ihnen sehr dringend das Update durch zuführen."
                            UpdateVorhanden = True
                        ElseIf CInt(TrennerV(1)) = CInt(TrennerN(1)) Then
                            If CInt(TrennerV(2)) > CInt(TrennerN(2)) Then
                                UpdateBeschreibung.Text = "Es gibt ein neue Version (Build) des Produktes." & vbNewLine & "Wir empfehlen Ihnen dringend das Update durch zuführen."
                                UpdateVorhanden = True
                            ElseIf CInt(TrennerV(2)) = CInt(TrennerN(2)) Then
                                If CInt(TrennerV(3)) > CInt(TrennerN(3)) Then
                                    UpdateBeschreibung.Text = "Es gibt eine Version (Revison) des Produktes." & vbNewLine & "Wir empfehlen Ihnen das Update durch zuführen."
                                    UpdateVorhanden = True
                                ElseIf CInt(TrennerV(3)) = CInt(TrennerN(3)) Then
                                End If
                            End If
                        End If
                    End If
                End If

                ' The download link is shown and can only be clicked when a newer version was found.
                Update64Bit.Enabled = UpdateVorhanden
                Update64Bit.Visible = UpdateVorhanden
                If UpdateVorhanden Then
                    UpdateBeschreibung.Text &= vbNewLine & vbNewLine
                    For i = 9 To UpdateDaten.Length - 1
                        UpdateBeschreibung.Text &= UpdateDaten(i) & vbNewLine
                    Next i

                    ' This address is what Update64Bit_LinkClicked later validates and opens.
                    DownLoadName64 = UpdateDaten(2)

                    UpdateBeschreibung.TextAlign = HorizontalAlignment.Left
                Else
                    UpdateBeschreibung.Text = vbNewLine & vbNewLine & "Das Produkt ist auf dem neusten Stand." & vbNewLine & "Sie benötigen kein Update."
                    UpdateBeschreibung.Text &= vbNewLine & vbNewLine
                    UpdateBeschreibung.TextAlign = HorizontalAlignment.Center
                End If
            Else
                UpdateBeschreibung.Text = vbNewLine & vbNewLine & "Das Update kann nicht geprüft werden" & vbNewLine & "Sicherheitseinstellungen verhindern dies!" & vbNewLine & "Überprüfen Sie dies manuell."
            End If
        Else
            ' With checking switched off, the version field and description are cleared and
            ' disabled, and the link cannot be clicked.
            UpdateVVT.Enabled = False
            UpdateVV.Enabled = False
            UpdateVV.Text = ""
            UpdateBeschreibung.Enabled = False
            UpdateBeschreibung.Text = vbNewLine & vbNewLine & "Das Update wird nicht geprüft." & vbNewLine & "Um das Update zu prüfen klicken Sie auf" & vbNewLine & "'Beim Start automatisch auf neue Updates prüfen'"
            Update64Bit.Enabled = False
        End If
        ' The cursor and online indicator are reset on every path, including the disabled one.
        Cursor = Cursors.Default
        mnuOnlineAnzeige.Visible = False
        Fu.Anhalten(0.1)
    End Sub
    Private Sub UpdatePrüfen_CheckedChanged(sender As Object, e As EventArgs) Handles UpdatePrüfen.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "UpdatePrüfen", UpdatePrüfen.Checked)
        End If
    End Sub
    Private Sub UpdatePrüfenEinmal_Click(sender As Object, e As EventArgs) Handles UpdatePrüfenEinmal.Click
        UpdateDatenSucheUndEinstellen(True)
    End Sub
    Private Sub ShapeBKG_1_CheckedChanged(sender As Object, e As EventArgs) Handles ShapeBKG_3.CheckedChanged, ShapeBKG_4.CheckedChanged, ShapeBKG_2.CheckedChanged, ShapeBKG_1.CheckedChanged
        ' Each of the four buttons carries its own value in Tag, which is stored as "BKG". The Tag
        ' is read late-bound from sender.
        If aktuall Then Reg.Schreiben("Shape", "BKG", sender.tag)
    End Sub
    Private Sub ShapeStart_Click(sender As Object, e As EventArgs) Handles ShapeStart.Click
        ' Stored values 1 to 4 choose a background colour for the Shape configuration. Any other
        ' value writes nothing.
        Select Case Reg.Lesen("Shape", "BKG")
            Case 1
                Reg.SchreibenShape("Config", "BKGCOLOR", "RGB:24,25,28")
            Case 2
                Reg.SchreibenShape("Config", "BKGCOLOR", "RGB:0,0,0")
            Case 3
                Reg.SchreibenShape("Config", "BKGCOLOR", "RGB:124,124,124")
            Case 4
                Reg.SchreibenShape("Config", "BKGCOLOR", "RGB:255,255,255")
        End Select
    End Sub
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        ' Unlike the FensterP handlers, this one reapplies the layout whether the option was just
        ' switched on or off.
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, "")
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is False only while the window state changes, so handlers that test it store
        ' nothing during the minimise.
        aktuall = False : WindowState = FormWindowState.Minimized : aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        HilfeAnzeigen()
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub
    Private Sub HilfeAnzeigen()
        ' The help page follows the stored tab number from 0 to 5. Any other value opens no page.
        Select Case Reg.Lesen(Key, "Tab")
            Case 0
                Fu.HilfeDateiStart("info.htm")
            Case 1
                Fu.HilfeDateiStart("sprache.htm")
            Case 2
                Fu.HilfeDateiStart("cad.htm")
            Case 3
                Fu.HilfeDateiStart("variabeln.htm")
            Case 4
                Fu.HilfeDateiStart("fenster.htm")
            Case 5
                Fu.HilfeDateiStart("update.html")
        End Select
    End Sub
    Private Sub DunklesFarbschema()
        Dim K As Short
        ' K selects the colour set in CoTe.HD: 0 when the dark setting is on, 1 otherwise. Each
        ' set supplies the BC1, BC2 and BC3 back colours and the FC1 fore colour used below.
        If Reg.Lesen(Key, "FensterDunkel") Then K = 0 Else K = 1

        With CoTe
            SC1.Panel1.BackColor = .HD(K).BC1
            Hinweis.BackColor = .HD(K).BC1 : Hinweis.ForeColor = .HD(K).FC1
            InfoBeschreibung.BackColor = .HD(K).BC1 : InfoBeschreibung.ForeColor = .HD(K).FC1
            tabSprache.BackColor = .HD(K).BC1 : Sprache_TT.BackColor = .HD(K).BC2 : Sprache_TT.ForeColor = .HD(K).FC1
            tabCAD.BackColor = .HD(K).BC1 : CAD_EinstellungenStart.BackColor = .HD(K).BC2 : CAD_LS.BackColor = .HD(K).BC1
            CAD_Error_setzen.BackColor = .HD(K).BC2 : CAD_BemEinst.BackColor = .HD(K).BC2 : CAD_LSN_NZ_T.BackColor = .HD(K).BC2
            CAD_LSN_ZE_T.BackColor = .HD(K).BC2 : CAD_LSN_SY_T.BackColor = .HD(K).BC2 : CAD_LSN_ME_T.BackColor = .HD(K).BC2
            CAD_LSN_3E_T.BackColor = .HD(K).BC2 : CAD_LSN_PN_T.BackColor = .HD(K).BC2 : CAD_LSN_RS_T.BackColor = .HD(K).BC2
            CAD_EinstellungenStart.ForeColor = .HD(K).FC1 : CAD_LS.ForeColor = .HD(K).FC1 : CAD_Error_setzen.ForeColor = .HD(K).FC1
            CAD_BemEinst.ForeColor = .HD(K).FC1
            tabVar.BackColor = .HD(K).BC1 : tabVar.ForeColor = .HD(K).FC1 : VaMlÜsT.BackColor = .HD(K).BC1 : VaAbVollBemT.BackColor = .HD(K).BC1
            VaAbBemBemT.BackColor = .HD(K).BC1 : VaDwgInfo.BackColor = .HD(K).BC1 : BeimStartPrüfen.BackColor = .HD(K).BC1 : VaRegZurück.BackColor = .HD(K).BC1
            ' The grid's text stays black in both schemes.
            VaDwgInfoListe.ForeColor = Color.Black
            tabFen.BackColor = .HD(K).BC1 : FensterIO.BackColor = .HD(K).BC2 : FensterMagnet.BackColor = .HD(K).BC2
            FensterRand_T.BackColor = .HD(K).BC2 : FensterÜberblendungT.BackColor = .HD(K).BC2 : FensterÜberblendung.BackColor = .HD(K).BC2 : FensterDunkel.BackColor = .HD(K).BC2
            FensterPT.ForeColor = .HD(K).FC1 : FensterIO.ForeColor = .HD(K).FC1 : FensterMagnet.ForeColor = .HD(K).FC1 : FensterRand_T.ForeColor = .HD(K).FC1
            FensterÜberblendungT.ForeColor = .HD(K).FC1 : FensterÜberblendung.ForeColor = .HD(K).FC1 : FensterDunkel.ForeColor = .HD(K).FC1
            tabUpdate.BackColor = .HD(K).BC1 : tabUpdate.ForeColor = .HD(K).FC1
            UpdateIVT.BackColor = .HD(K).BC2 : UpdateVVT.BackColor = .HD(K).BC2 : UpdatePrüfen.BackColor = .HD(K).BC2
            mnuTS.BackColor = .HD(K).BC3
        End With
    End Sub

    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles tabCAD.MouseMove, InfoBeschreibung.MouseMove, TabSprach.MouseMove, tabVar.MouseMove, tabFen.MouseMove, VaDwgInfoListe.MouseMove, PictureBox1.MouseMove, FensterPT.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove, SC1.MouseMove, tabUpdate.MouseMove, UpdateBeschreibung.MouseMove
        ' Moving the mouse over any of the listed controls calls Fu.FormVordergrund for this form.
        Fu.FormVordergrund(Me)
    End Sub

End Class
