' Code-behind of a form for entering position numbers and picking existing ones in a drawing. On
' load it stores default settings under Key, sets tooltips and the unit drop-downs, and restores
' checkbox and spinner states from those settings. Pos_Shown then reads the reference lists,
' activates the stored selection through WahlAktive and only then sets aktuall to True. Most
' change handlers save a setting or call Aktuallisieren only while aktuall is True, so values
' assigned during loading are not written back. Field edits go to E_TextChanged, the menu inserts
' positions via PosEinfügen or copies a picked position into the fields, and the PanelCopy buttons
' take or discard the shown C_ values.
Imports System.ComponentModel
Partial Public Class Pos
	Inherits System.Windows.Forms.Form

	Public WithEvents E_0 As PictureBox

	''' <summary>
	''' Runs before Pos_Shown, so aktuall has not yet been set to True here and the change events
	''' raised by the assignments below do not save anything.
	''' </summary>
	Public Sub Pos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

		' Wahl2 is enabled only for ProgArtWahl 2. Values 0 and 1 disable it, and any other value
		' leaves its Enabled state as it was.
		Select Case Programm.ProgArtWahl
			Case 0, 1
				Wahl2.Enabled = False
			Case 2
				Wahl2.Enabled = True
		End Select

		' Keys that Lesen reads below get their defaults through Vorgabe first.
		Vorgabe(Key, "L", 0)
		Vorgabe(Key, "T", 0)
		' The four size limits go through Schreiben rather than Vorgabe, so they are written with
		' these numbers on every load.
		Schreiben(Key, "Wmin", 450)
		Schreiben(Key, "Wmax", 800)
		Schreiben(Key, "Hmin", 400)
		Schreiben(Key, "Hmax", 700)

		Vorgabe(Key, "Wahl", 1)
		Vorgabe(Key, "PosAk", 1)
		Vorgabe(Key, "PosAuto", False)

		Vorgabe(Key, "SnapeModusEin", True)
		Vorgabe(Key, "ZkEin", True)
		Vorgabe(Key, "ZK", 200)
		Vorgabe(Key, "SnapeX", 10)
		Vorgabe(Key, "SnapeY", 10)

		Vorgabe(Key, "InfoNicht", False)
		Vorgabe(Key, "TsErw", False)
		Vorgabe(Key, "TsFix", False)
		Vorgabe(Key, "mGB", False)
		Vorgabe(Key, "HinweisEin", False)
		Vorgabe(Key, "UmrandungsArt", 2)

		Me.Text = PosER(0) & Programm.Überschrift
		mGB.Text = "Postionsnummer und Teil als Gruppe"
		GruppeBearbeiten.Text = "Gruppen bearbeiten"
		OpInfoNicht.Text = "Hinweis am Anfang nicht anzeigen"
		ZkEin.Text = "Z-Korrektur ein"
		SnapeModusEin.Text = "Fang ein."

		InfoNicht.Text = "Infofenster nicht mehr anzeigen"
		Info.Text = "Erstellen oder wählen Sie zuerst eine Positionsnummer"
		C_Ja.Text = "<== Die angezeigten Daten übernehmen?"
		C_Abbruch.Text = "Abbrechen"

		Me.Visible = False
		' Tooltips Pos
		If CBool(Lesen("Einstellungen", "mTT")) = True Then
			ControlBox = True
			TT.Active = True
			Wahl1.ToolTipText = "Erstellt eine 2D Positionsnummer für den Modellbereich"
			Wahl2.ToolTipText = "Erstellt eine 3D Positionsnummer für den Papierbereich"
			TT.SetToolTip(E_1a, "Nächste automatische Positionsnummer")
			TT.SetToolTip(E_0, "Angezeigter Text in der Zeichnung. Dieser kann in den Eigenschaften geändert werden!")
			TT.SetToolTip(PosPlusAutomatisch, "Positionsnummer automatisch um 1 erhöhen")
			TT.SetToolTip(B_5, "Stückzahl auf '1' setzen")

			mnuTsPosWählen.ToolTipText = "Neue Positon zum Bearbeiten wählen"
			mnuTsPosDatenKopieren.ToolTipText = "Daten von Position in die Eingabe kopiern"
			mnuTsPosAlleInhalteLöschen.ToolTipText = "Alle Positonseingabe zurücksetzen (löschen)"

			TT.SetToolTip(ZkEin, "3D-Positonen nach vorne versetzen, damit die Linie sichtbar sind.")

			mnuTsPos3D.ToolTipText = PL3(0)
			mnuTsPos.ToolTipText = PosER(0)
			mnuTsPosSort.ToolTipText = PosSo(0)
			mnuTsStK.ToolTipText = PosSt(0)
			mnuTsPosStkEig.ToolTipText = PosEi(0)
			mnuTsRef.ToolTipText = Ref(0)
			mnuTsErw.ToolTipText = Alle(25)
			mnuTsFix.ToolTipText = Alle(26)
			mnuTsPosEinf.ToolTipText = Alle(66) & "Position einfügen"
			mnuTsPosEinfWiederholen.ToolTipText = "Position mehrfach einfügen  (Abruch mit ESC)"
			' mnuTsPosSort, mnuTsStK and mnuTsPosStkEig were already assigned a few lines up, and
			' these later assignments are the ones that remain.
			mnuTsPosSort.ToolTipText = Alle(66) & PosSo(0)
			mnuTsStK.ToolTipText = PosSt(0)
			mnuTsPosStkEig.ToolTipText = Alle(66) & PosEi(0)

			mnuTsMin.ToolTipText = Alle(27)
			mnuTsHilf.ToolTipText = Alle(28)
			mnuTsAus.ToolTipText = Alle(29)
		Else
			ControlBox = False
			TT.Active = False
		End If
		Me.Visible = False

		' Positionsnummer lesen
		Wahl.Cursor = Cursors.Hand
		' E_1a holds the next automatic number and can only be edited while PosAuto is set.
		E_1a.Text = Lesen(Key, "PosAk")
		PosPlusAutomatisch.Checked = CBool(Lesen(Key, "PosAuto"))
		E_1a.Enabled = PosPlusAutomatisch.Checked

		' Index 0 of each unit list is an empty entry, which is why the combination loops below
		' start at 1.
		E_9.Items.Add("")
		E_9.Items.Add("mm")
		E_9.Items.Add("cm")
		E_9.Items.Add("dm")
		E_9.Items.Add("m")

		E_11.Items.Add("")
		E_11.Items.Add("g")
		E_11.Items.Add("kg")
		E_11.Items.Add("t")

		E_13.Items.Add("")
		E_13.Items.Add("€")
		E_13.Items.Add("$")
		E_13.Items.Add("£")
		E_13.Items.Add("¥")

		' Für den Grund
		E_15.Items.Add("")
		' For each of the 4 currencies, E_15 gets 4 area units, 4 length units and 3 weight units.
		' For "€" that gives "€/mm²" … "€/m²", "€/mm" … "€/m" and "€/g" … "€/t", so the list holds
		' 1 + 4 × 11 = 45 entries.
		Dim P1 As Short
		Dim P2 As Short
		For P1 = 1 To E_13.Items.Count - 1
			For P2 = 1 To E_9.Items.Count - 1
				E_15.Items.Add(E_13.Items.Item(P1).ToString & "/" & E_9.Items.Item(P2).ToString & "²")
			Next P2
			For P2 = 1 To E_9.Items.Count - 1
				E_15.Items.Add(E_13.Items.Item(P1).ToString & "/" & E_9.Items.Item(P2).ToString)
			Next P2
			For P2 = 1 To E_11.Items.Count - 1
				E_15.Items.Add(E_13.Items.Item(P1).ToString & "/" & E_11.Items.Item(P2).ToString)
			Next P2
		Next P1

		E_18.Items.Add("")
		E_18.Items.Add("mm³")
		E_18.Items.Add("cm³")
		E_18.Items.Add("dm³")
		E_18.Items.Add("m³")

		' E_20 combines each of the 3 weights with each of the 4 volumes, from "g/mm³" to "t/m³",
		' for 1 + 12 = 13 entries.
		E_20.Items.Add("")
		For P1 = 1 To E_11.Items.Count - 1
			For P2 = 1 To E_18.Items.Count - 1
				E_20.Items.Add(E_11.Items.Item(P1).ToString & "/" & E_18.Items.Item(P2).ToString)
			Next P2
		Next P1

		InfoNicht.Checked = CBool(Lesen(Key, "InfoNicht"))

		mGB.Checked = CBool(Lesen(Key, "mGB"))
		ZkEin.Checked = CBool(Lesen(Key, "ZkEin"))
		Zk.Value = CDec(Lesen(Key, "Zk"))
		SnapeModusEin.Checked = CBool(Lesen(Key, "SnapeModusEin"))
		SnapeX.Value = CDec(Lesen(Key, "SnapeX"))
		SnapeY.Value = CDec(Lesen(Key, "SnapeY"))
		' OpInfoNicht and InfoNicht both show the same InfoNicht key, one checkbox on the info
		' panel and one in the options.
		OpInfoNicht.Checked = CBool(Lesen(Key, "InfoNicht"))

		InfoFensterEinAus()
		PanelCopy.Visible = False

		mnuTS.Cursor = Cursors.Hand
		mnuTsErw.Checked = CBool(Lesen(Key, "TsErw"))
		mnuTsFix.Checked = CBool(Lesen(Key, "TsFix"))

		' The empty mode string is used here and after the PanelCopy buttons. The menu handlers
		' pass "E" or "F" instead.
		FensterAnpassen(Me, Key, FensterArt, StartCode, "")


	End Sub

	''' <summary>
	''' Runs after Pos_Load. The order matters: the reference lists are read first, then the
	''' selection is activated, and only at the end is aktuall set, which allows the handlers to
	''' save settings.
	''' </summary>
	Private Sub Pos_Shown(sender As Object, e As EventArgs) Handles Me.Shown

		' Neu referenzlisten lesen
		ProgrammRefListeLesen(ProListeTeile)
		KundenRefListeLesen(KuListeTeile)

		' Short pause via Anhalten before WahlAktive refreshes the display.
		Anhalten(0.1)
		WahlAktive(Lesen(Key, "Wahl"))
		aktuall = True
	End Sub

	Private Sub Wahl_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Wahl.MouseDoubleClick
		PosEinfügen(False)
	End Sub

	''' <summary>
	''' The item's Tag is compared with the stored Wahl, so clicking the already active item does
	''' not call WahlAktive again.
	''' </summary>
	Private Sub Wahl_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked

		If Lesen(Key, "Wahl") <> e.ClickedItem.Tag Then
			WahlAktive(e.ClickedItem.Tag)
		End If

	End Sub

	''' <summary>
	''' Exactly one of Wahl1/Wahl2 gets checked for Nr 1 or 2. Any other Nr unchecks both and is
	''' still stored as Wahl.
	''' </summary>
	Private Sub WahlAktive(Nr As Short)
		' WahlAktiv() --------------------------------------------------------------------------
		' Wird über Pos_Shown()  u   Wahl_ItemClicked()  gestartet
		' ---------------------------------------------------------------------------------------

		If Nr = 1 Then
			Wahl1.Checked = True
		Else
			Wahl1.Checked = False
		End If
		If Nr = 2 Then
			Wahl2.Checked = True
		Else
			Wahl2.Checked = False
		End If
		Schreiben(Key, "Wahl", Nr)
		Aktuallisieren(False, False, False, True, True, True)

	End Sub

	''' <summary>
	''' FormClosing calls StarteBefehl with Me and Nothing, and SchließePmKomplett follows later in
	''' FormClosed.
	''' </summary>
	Private Sub Closed_Form(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
		StarteBefehl(Me, Nothing)
	End Sub

	Private Sub Pos_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
		SchließePmKomplett()
	End Sub

	Private Sub Pos_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
		HilfeDateiStart("positionen.html")
	End Sub

	Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
		' Moves made while the form is being loaded and positioned are not passed to FormMove.
		If aktuall = True Then FormMove(Me)
	End Sub

	''' <summary>
	''' Both checkboxes share one setting. Mirroring the value into the other box raises this
	''' handler again, but CheckedChanged fires only on an actual change, so the second call stops
	''' there.
	''' </summary>
	Private Sub InfoNicht_CheckedChanged(sender As Object, e As EventArgs) Handles OpInfoNicht.CheckedChanged, InfoNicht.CheckedChanged
		' Mögliche Art des Abwählens in 2 Fenster
		If aktuall = True Then
			Schreiben(Key, "InfoNicht", sender.Checked)
			InfoNicht.Checked = sender.Checked
			OpInfoNicht.Checked = sender.Checked
		End If
	End Sub

	''' <summary>
	''' Hides the info panel and shows the split container and the menu in its place.
	''' </summary>
	Private Sub InfoOK_Click(sender As Object, e As EventArgs) Handles InfoOK.Click
		SC1.Visible = True
		mnuTS.Visible = True
		PanelInfo.Visible = False
	End Sub

	''' <summary>
	''' Only rows whose PanelC is visible are taken over. Each row copies its value and, where
	''' present, its unit.
	''' </summary>
	Private Sub Ja_Click(sender As Object, e As EventArgs) Handles C_Ja.Click
		' Alle ? Nur die Einträge genutzt in denen der Hinweis stand!
		' Datenübernahme über Bestätigung bezüglich vorheriger Eingabe --------------
		If PanelC1.Visible = True Then
			E_1.Text = C_1.Text
		End If
		If PanelC2.Visible = True Then
			E_2.Text = C_2.Text
		End If
		If PanelC3.Visible = True Then
			E_3.Text = C_3.Text
		End If
		If PanelC4.Visible = True Then
			E_4.Text = C_4.Text
		End If
		If PanelC5.Visible = True Then
			E_5.Value = C_5.Text
		End If
		If PanelC6.Visible = True Then
			E_6.Text = C_6.Text
		End If
		If PanelC7.Visible = True Then
			E_7.Text = C_7.Text
			E_9a.Text = C_9a.Text
		End If

		If PanelC8.Visible = True Then
			' E_9 and E_9b both take C_9b. With aktuall True, the change to E_9 also mirrors the
			' unit into E_9a and E_9b through E_TextChanged.
			E_9.Text = C_9b.Text
			E_8.Text = C_8.Text
			E_9b.Text = C_9b.Text
		End If
		If PanelC10.Visible = True Then
			E_10.Text = C_10.Text
			E_11.Text = C_11.Text
		End If
		If PanelC12.Visible = True Then
			E_12.Text = C_12.Text
			E_13.Text = C_13.Text
		End If
		If PanelC14.Visible = True Then
			E_14.Text = C_14.Text
			E_15.Text = C_15.Text
		End If
		If PanelC16.Visible = True Then
			E_16.Text = C_16.Text
		End If
		If PanelC17.Visible = True Then
			E_17.Text = C_17.Text
			E_18.Text = C_18.Text
		End If
		If PanelC19.Visible = True Then
			E_19.Text = C_19.Text
			E_20.Text = C_20.Text
		End If
		If PanelC21.Visible = True Then
			E_21.Text = C_21.Text
		End If
		If PanelC22.Visible = True Then
			E_22.Text = C_22.Text
		End If
		' TsErw is set back to the value held in mnuTsErwVor before the layout is reapplied.
		' Afterwards Wahl and the menu become usable again.
		Schreiben(Key, "TsErw", mnuTsErwVor)
		FensterAnpassen(Me, Key, FensterArt, StartCode, "")
		PanelCopy.Visible = False
		Wahl.Enabled = True
		mnuTS.Enabled = True
	End Sub

	''' <summary>
	''' Same restore path as Ja_Click, but no C_ value is copied into the fields.
	''' </summary>
	Private Sub Nein_Click(sender As Object, e As EventArgs) Handles C_Abbruch.Click
		' Da wurde nichts übernommen.

		Schreiben(Key, "TsErw", mnuTsErwVor)

		FensterAnpassen(Me, Key, FensterArt, StartCode, "")
		PanelCopy.Visible = False
		Wahl.Enabled = True
		mnuTS.Enabled = True
	End Sub

	Private Sub B_5_Click(sender As Object, e As EventArgs) Handles B_5.Click
		E_5.Value = "1"
	End Sub

	''' <summary>
	''' On Enter, focus moves to the next visible row. The number comes from the control's name, so
	''' "E_7" continues the search at row 8.
	''' </summary>
	Private Sub PosEr_KeyUp(sender As Object, e As KeyEventArgs) Handles _
			E_1.KeyUp, E_2.KeyUp, E_3.KeyUp, E_4.KeyUp,
					E_5.KeyUp, E_7.KeyUp, E_8.KeyUp, E_6.KeyUp, E_9.KeyUp, E_10.KeyUp,
					E_11.KeyUp, E_12.KeyUp, E_13.KeyUp, E_14.KeyUp, E_15.KeyUp, E_16.KeyUp
		' Versetzt den Focus bei Texteinträgen ins jeweils nächste Feld ----------------------

		If e.KeyCode = Keys.Enter Then
			Dim I1 As Short
			' Relies on the naming pattern "E_<n>". A name without it would make CShort fail.
			Dim ZeileNr As Short = CShort(sender.name.ToString.Replace("E_", ""))
			ZeileNr = ZeileNr + 1
			' Reaching 17 resets the counter to 1, so after E_16 the search wraps back to E_1.
			' Rows 17 to 22 are never reached by this navigation.
			For I1 = ZeileNr To 17 Step +1
				If I1 = 17 Then I1 = 1
				If PosDatenSteuerung.Zeile(I1).Sichtbar Then
					Select Case I1
						Case 1
							E_1.Focus()
							E_1.Select(0, 1000)
							Exit For
						Case 2
							E_2.Focus()
							E_2.Select(0, 1000)
							Exit For
						Case 3
							E_3.Focus()
							E_3.Select(0, 1000)
							Exit For
						Case 4
							E_4.Focus()
							E_4.Select(0, 1000)
							Exit For
						Case 5
							E_5.Focus()
							E_5.Select(0, 1000)
							Exit For
						Case 6
							E_6.Focus()
							E_6.Select(0, 1000)
							Exit For
						Case 7
							E_7.Focus()
							E_7.Select(0, 1000)
							Exit For
						Case 8
							E_8.Focus()
							E_8.Select(0, 1000)
							Exit For
						' Unit boxes 9, 11, 13 and 15 end the search only if their value row (8,
						' 10, 12, 14) is visible. Otherwise the loop goes on, and the next visible
						' row takes focus. Example: Enter in E_7 with row 8 hidden focuses E_9 and
						' then E_10 if it is visible.
						Case 9
							E_9.Focus()
							E_9.Select(0, 1000)
							If PosDatenSteuerung.Zeile(8).Sichtbar Then Exit For
						Case 10
							E_10.Focus()
							E_10.Select(0, 1000)
							Exit For
						Case 11
							E_11.Focus()
							E_11.Select(0, 1000)
							If PosDatenSteuerung.Zeile(10).Sichtbar Then Exit For
						Case 12
							E_12.Focus()
							E_12.Select(0, 1000)
							Exit For
						Case 13
							E_13.Focus()
							E_13.Select(0, 1000)
							If PosDatenSteuerung.Zeile(12).Sichtbar Then Exit For
						Case 14
							E_14.Focus()
							E_14.Select(0, 1000)
							Exit For
						Case 15
							E_15.Focus()
							E_15.Select(0, 1000)
							If PosDatenSteuerung.Zeile(14).Sichtbar Then Exit For
						' E_16 gets focus without the full-text Select used for the other rows.
						Case 16
							E_16.Focus()
							Exit For
					End Select
				End If
			Next
		End If
	End Sub

	Private Sub E_1a_ValueChanged(sender As Object, e As EventArgs) Handles E_1a.ValueChanged
		' Automatisch erhöhende Positionsnummer
		If aktuall = True Then

			Schreiben(Key, "PosAk", E_1a.Value)
		End If
	End Sub

	Private Sub PosPlusAutomatisch_CheckedChanged(sender As Object, e As EventArgs) Handles PosPlusAutomatisch.CheckedChanged
		' Automatisch erhöhende Positionsnummer ein und ausschalten
		If aktuall = True Then
			Schreiben(Key, "PosAuto", PosPlusAutomatisch.Checked)
			E_1a.Enabled = PosPlusAutomatisch.Checked
		End If
	End Sub

	''' <summary>
	''' Every field edit ends in Aktuallisieren, but only while aktuall is True, so programmatic
	''' fills done with aktuall False do not trigger it.
	''' </summary>
	Private Sub E_TextChanged(sender As Object, e As EventArgs) Handles E_1.TextChanged, E_2.TextChanged, E_3.TextChanged, E_4.TextChanged, E_5.TextChanged,
					E_7.ValueChanged, E_8.ValueChanged, E_6.ValueChanged, E_9.TextChanged, E_10.ValueChanged, E_11.TextChanged,
					E_12.ValueChanged, E_13.TextChanged, E_14.ValueChanged, E_15.TextChanged, E_16.TextChanged, E_17.ValueChanged, E_18.TextChanged, E_19.ValueChanged, E_20.TextChanged, E_21.TextChanged, E_22.ValueChanged

		' Ändert die Einheit des Gewichts bzw. der Länge in beiden Teilen
		If aktuall = True Then
			Select Case sender.name
				Case "E_9"
					' One length unit applies to both dimension parts, so E_9 is mirrored into
					' E_9a and E_9b.
					E_9a.Text = E_9.Text
					E_9b.Text = E_9.Text
				Case "E_16"
					' Line breaks are removed from the remark, so Enter in E_16 does not leave a
					' CRLF in the text.
					E_16.Text = E_16.Text.Replace(Chr(13) & Chr(10), "")
			End Select
			Aktuallisieren(False, True, True, True, False, False)
		End If
	End Sub

	Private Sub mGB_CheckedChanged(sender As Object, e As EventArgs) Handles mGB.CheckedChanged
		If aktuall = True Then Schreiben(Key, "mGB", mGB.Checked)
	End Sub
	Private Sub GruppeBearbeiten_Click(sender As Object, e As EventArgs) Handles GruppeBearbeiten.Click
		' Gruppen bearbeiten -------------------------------------------

		CommandSend("_GROUP ", False, False)

	End Sub

	Private Sub ZkEin_CheckedChanged(sender As Object, e As EventArgs) Handles ZkEin.CheckedChanged
		If aktuall = True Then
			Schreiben(Key, "ZkEin", ZkEin.Checked)
		End If
	End Sub

	Private Sub Zk_ValueChanged(sender As Object, e As EventArgs) Handles Zk.ValueChanged
		If aktuall = True Then
			Schreiben(Key, "Zk", Zk.Value)
		End If
	End Sub

	Private Sub SnapeModusEin_CheckedChanged(sender As Object, e As EventArgs) Handles SnapeModusEin.CheckedChanged
		If aktuall = True Then
			Schreiben(Key, "SnapeModusEin", SnapeModusEin.Checked)
		End If
	End Sub

	Private Sub SnapeX_ValueChanged(sender As Object, e As EventArgs) Handles SnapeX.ValueChanged
		If aktuall = True Then
			Schreiben(Key, "SnapeX", SnapeX.Value)
		End If
	End Sub

	Private Sub SnapeY_ValueChanged(sender As Object, e As EventArgs) Handles SnapeY.ValueChanged
		If aktuall = True Then
			Schreiben(Key, "SnapeY", SnapeY.Value)
		End If
	End Sub

	''' <summary>
	''' Guarded by aktuall, unlike mnuTsFix_Click below, which always saves and relayouts.
	''' </summary>
	Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
		If aktuall = True Then
			Schreiben(Key, "TsErw", mnuTsErw.Checked)
			FensterAnpassen(Me, Key, FensterArt, StartCode, "E")
			Aktuallisieren(False, False, False, True, False, False)
		End If
	End Sub
	Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click

		Schreiben(Key, "TsFix", mnuTsFix.Checked)
		FensterAnpassen(Me, Key, FensterArt, StartCode, "F")
		Aktuallisieren(False, False, False, True, False, False)
	End Sub

	Private Sub mnuTsPosEinf_Click(sender As Object, e As EventArgs) Handles mnuTsPosEinf.Click
		' Positionsnummer einfügen --------------------------------------------------------------
		PosEinfügen(False)

	End Sub

	Private Sub mnuTsPosEinfWiederholen_Click(sender As Object, e As EventArgs) Handles mnuTsPosEinfWiederholen.Click
		PosEinfügen(True)
	End Sub

	''' <summary>
	''' Lets the user pick an existing leader object in the drawing and copies its position data
	''' into the visible fields.
	''' </summary>
	Private Sub mnuTsPosWählen_Click(sender As Object, e As EventArgs) Handles mnuTsPosWählen.Click

		Dim Pick As Object = Nothing
		' Reset first, so a cancelled pick leaves LeaderObjWahl as Nothing when OBVAZA_PosNrLesen
		' reads it.
		LeaderObjWahl = Nothing
		' AW keeps the caller's aktuall state so it can be restored after the fields are filled.
		Dim AW As Boolean = aktuall

		' A result of 0 from ObjektSuchen ends the method before the window is switched off.
		If ObjektSuchen() = 0 Then
			Exit Sub
		End If

		With TI
			FensterEinAus(Me, False, True)

			' Statusleiste anschalten
			StatusAnzeige(PosER(0) & " / wählen", False)

			' Cancelling the object pick raises an exception, which is ignored here. The outcome
			' is then judged by TI.Fehler.
			Try
				' Ein vorhandnenes Leaderobjekt wählen
				BCadObj.ActiveDocument.Utility.GetEntity(LeaderObjWahl, Pick, "Positionnummer wählen")

			Catch ex As System.Exception      ' Objektwahl abgebrochen
			End Try
			TI = OBVAZA_PosNrLesen(LeaderObjWahl)

			If TI.Fehler = False Then
				' aktuall stays False while the fields are filled, so E_TextChanged neither saves
				' nor refreshes for each assignment. A single Aktuallisieren follows afterwards.
				aktuall = False
				If PosDatenSteuerung.Zeile(1).Sichtbar Then E_1.Text = .Positionsnummer
				If PosDatenSteuerung.Zeile(2).Sichtbar Then E_2.Text = .ZeichnungNr
				If PosDatenSteuerung.Zeile(3).Sichtbar Then E_3.Text = .Bezeichnung1
				If PosDatenSteuerung.Zeile(4).Sichtbar Then E_4.Text = .Bezeichnung2
				If PosDatenSteuerung.Zeile(5).Sichtbar Then E_5.Value = .Stückzahl
				If PosDatenSteuerung.Zeile(6).Sichtbar Then E_6.Value = .Länge
				If PosDatenSteuerung.Zeile(7).Sichtbar Then E_7.Value = .Breite
				If PosDatenSteuerung.Zeile(8).Sichtbar Then E_8.Value = .Höhe
				If PosDatenSteuerung.Zeile(9).Sichtbar Then E_9.Text = .LängenEinheit
				If PosDatenSteuerung.Zeile(10).Sichtbar Then E_10.Value = .Gewicht
				If PosDatenSteuerung.Zeile(11).Sichtbar Then E_11.Text = .GewichtsEinheit
				If PosDatenSteuerung.Zeile(12).Sichtbar Then E_12.Value = .PreisStück
				If PosDatenSteuerung.Zeile(13).Sichtbar Then E_13.Text = .PreisStückEinheit
				If PosDatenSteuerung.Zeile(14).Sichtbar Then E_14.Value = .PreisLGF
				If PosDatenSteuerung.Zeile(15).Sichtbar Then E_15.Text = .PreisLGFEinheit
				If PosDatenSteuerung.Zeile(16).Sichtbar Then E_16.Text = .Bemerkung
				If PosDatenSteuerung.Zeile(17).Sichtbar Then E_17.Text = .Volumen
				If PosDatenSteuerung.Zeile(18).Sichtbar Then E_18.Text = .VolumenEinheit
				If PosDatenSteuerung.Zeile(19).Sichtbar Then E_19.Text = .Dichte
				If PosDatenSteuerung.Zeile(20).Sichtbar Then E_20.Text = .DichteEinheit
				If PosDatenSteuerung.Zeile(21).Sichtbar Then E_21.Text = .Material
				If PosDatenSteuerung.Zeile(22).Sichtbar Then E_22.Text = .Objekthöhe

				Aktuallisieren(False, False, False, True, False, False)
				' The picked object becomes the current one and is highlighted after the regen.
				LeaderObjAK = LeaderObjWahl
				Regen()
				LeaderObjAK.Highlight(True)
				aktuall = AW
			Else
				MsgBox("Keine Positionsnummer gewählt", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, Me.Text)
			End If
			' The window is switched back on in both branches, including when no position number
			' was picked.
			FensterEinAus(Me, True, True)
		End With

	End Sub

End Class
