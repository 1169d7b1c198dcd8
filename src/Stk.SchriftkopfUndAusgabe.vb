Partial Public Class Stk
    Inherits System.Windows.Forms.Form

    ''' <summary>Texthöhe der Stückliste in der Zeichnung; eine Zeile ist doppelt so hoch.</summary>
    Private Const Schrifthöhe As Double = 2.5

#Region "Schriftkopf"
    ''' <summary>Die Felder des Schriftkopfs und ihre Attribute im Zeichnungsrahmen (wie DwgDatenEditor).</summary>
    Private Function SchriftkopfFelder() As Dictionary(Of String, Control)
        ' Keys are the attribute tags, looked up with the default case-sensitive comparer, so a
        ' tag must match exactly. U_D is the only control that the reading and writing methods
        ' handle as a date; the others go through Text.
        Return New Dictionary(Of String, Control) From {{"ZK_ZN", U_ZN}, {"ZK_BN1", U_B1}, {"ZK_BN2", U_B2}, {"ZK_BN", U_N}, {"ZK_BD", U_D}, {"ZK_RG", U_RG}}
    End Function

    ''' <summary>Die Attribute der Zeichnungsrahmen (Block SCHRATT oder FOR_...) in der Zeichnung.</summary>
    Private Function RahmenAttribute() As List(Of Object)
        Dim Liste As New List(Of Object)
        Dim Satz = CAD.AuswahlsatzAlles("INSERT")
        For i = 0 To Satz.Count - 1
            Dim Block = Satz.Item(i)
            ' Attributes of every matching frame go into one list. With two frames in the drawing,
            ' both are written, and on reading the frame that comes last in the set decides each
            ' field.
            If (Block.Name = "SCHRATT" Or CStr(Block.Name).StartsWith("FOR_")) AndAlso Block.HasAttributes Then
                For Each Attribut In Block.GetAttributes : Liste.Add(Attribut) : Next
            End If
        Next
        Return Liste
    End Function

    ''' <summary>Schriftkopf aus dem Zeichnungsrahmen lesen.</summary>
    Private Sub SchriftkopfLesen()
        ' Nothing is read unless CAD.ObjektSuchen returns 2, the same test that the writing and
        ' output methods make.
        If CAD.ObjektSuchen() <> 2 Then Exit Sub
        Dim akt As Boolean = aktuall
        ' aktuall is cleared while the fields are filled, so U_TextChanged does not write each
        ' value straight back into the frame. Afterwards the old value is restored, not True.
        aktuall = False
        Dim Felder = SchriftkopfFelder()
        For Each Attribut In RahmenAttribute()
            Dim Feld As Control = Nothing
            If Felder.TryGetValue(CStr(Attribut.TagString), Feld) Then
                If Feld Is U_D Then
                    Dim Datum As Date
                    ' Text that does not parse as a date in the current culture leaves the picker
                    ' at its old value.
                    If Date.TryParse(CStr(Attribut.TextString), Datum) Then U_D.Value = Datum
                Else
                    ' This also overwrites U_RG, so a computed total weight is replaced by the
                    ' value stored in the frame.
                    Feld.Text = CStr(Attribut.TextString)
                End If
            End If
        Next
        aktuall = akt
    End Sub

    ''' <summary>Schriftkopf in den Zeichnungsrahmen schreiben; Nur: nur das Attribut dieses Feldes.</summary>
    Private Sub SchriftkopfSchreiben(Optional Nur As Control = Nothing)
        If CAD.ObjektSuchen() <> 2 Then Exit Sub
        Dim Felder = SchriftkopfFelder()
        For Each Attribut In RahmenAttribute()
            Dim Feld As Control = Nothing
            ' With Nur set, only the attribute mapped to that control is written; without it,
            ' every mapped field is written.
            If Felder.TryGetValue(CStr(Attribut.TagString), Feld) AndAlso (Nur Is Nothing OrElse Nur Is Feld) Then
                ' The date goes out in the current culture's short form, which Date.TryParse in
                ' SchriftkopfLesen can read back under the same culture. In text fields each |
                ' becomes -, so A|B is written as A-B.
                Attribut.TextString = If(Feld Is U_D, U_D.Value.ToShortDateString, Feld.Text.Replace("|", "-"))
            End If
        Next
    End Sub

    ''' <summary>
    ''' U_D is handled on both TextChanged and ValueChanged, so one date change can write twice.
    ''' U_RG is not listed, so the total weight reaches the frame only through U_RGB2.
    ''' </summary>
    Private Sub U_TextChanged(sender As Object, e As EventArgs) Handles U_B1.TextChanged, U_B2.TextChanged, U_D.TextChanged, U_D.ValueChanged, U_N.TextChanged, U_ZN.TextChanged
        If aktuall And O_SchriftkopfAK.Checked Then SchriftkopfSchreiben(CType(sender, Control))
    End Sub

    ''' <summary>Gesamtgewicht: Summe aus Gewicht mal Stückzahl aller Zeilen, in kg.</summary>
    Private Sub U_RGB1_Click(sender As Object, e As EventArgs) Handles U_RGB1.Click
        Dim Summe As Double
        For Each R As DataGridViewRow In StkListe.Rows
            Dim Faktor As Double
            ' Weights in g or t are converted to kg; any other unit, empty included, counts as kg.
            ' For example, 250 g times 4 pieces adds 250 × 4 × 0.001 = 1 kg.
            Select Case CStr(R.Cells("GewichtsEinheit").Value)
                Case "g" : Faktor = 0.001
                Case "t" : Faktor = 1000
                Case Else : Faktor = 1
            End Select
            Summe += StringInDouble(R.Cells("Gewicht").Value) * StringInDouble(R.Cells("Stückzahl").Value) * Faktor
        Next
        ' Shows up to three decimals without trailing zeros, in the culture's decimal sign:
        ' 12.34567 gives 12.346 kg and 5 gives 5 kg. This only fills the field; writing it to the
        ' frame is left to U_RGB2.
        U_RG.Text = Summe.ToString("0.###") & " kg"
    End Sub

    ''' <summary>Den ganzen Schriftkopf samt Gesamtgewicht in den Zeichnungsrahmen übernehmen.</summary>
    Private Sub U_RGB2_Click(sender As Object, e As EventArgs) Handles U_RGB2.Click
        SchriftkopfSchreiben()
    End Sub
#End Region

#Region "Ausgabe"
    ''' <summary>Überschrift der Ausgabe: Stückliste und Zeichnungsnummer.</summary>
    Private Function AusgabeTitel() As String
        ' Trim drops the trailing blank when no drawing number is entered.
        Return (Sp.PosSt(0) & " " & U_ZN.Text).Trim
    End Function

    ''' <summary>Die sichtbaren Spalten (ohne die Anzeige der Positionsnummer) in ihrer Reihenfolge: Kopfzeile, dann jede Zeile; Zahlen 0 bleiben leer.</summary>
    Private Function AusgabeZeilen() As List(Of String())
        ' Sorting by DisplayIndex makes the output follow the column order the user sees after
        ' moving columns, not the order of creation.
        Dim Spalten = StkListe.Columns.Cast(Of DataGridViewColumn).Where(Function(S) S.Visible And S IsNot PositionsAnzeige).OrderBy(Function(S) S.DisplayIndex).ToList
        ' The header row is always element 0, so Spaltenbreiten can take the column count from
        ' Zeilen(0) even when the grid has no rows.
        Dim Zeilen As New List(Of String()) From {Spalten.Select(Function(S) S.HeaderText).ToArray}
        For Each R As DataGridViewRow In StkListe.Rows
            Zeilen.Add(Spalten.Select(Function(S)
                                          Dim W = R.Cells(S.Index).Value
                                          ' Numeric values equal to 0 become empty cells, but
                                          ' strings are excluded from the test. An Integer 0 gives
                                          ' an empty cell, while the text 0 stays 0.
                                          If W Is Nothing OrElse (IsNumeric(W) AndAlso Not TypeOf W Is String AndAlso CDbl(W) = 0) Then Return ""
                                          Return CStr(W)
                                      End Function).ToArray)
        Next
        Return Zeilen
    End Function

    ''' <summary>Spaltenbreiten: längster Text plus 2 Zeichen, je Zeichen Schrifthöhe mal O_SpSk; mit O_StkBreiteSkalierenEin auf die Breite O_StkBreiteSkalieren gebracht.</summary>
    Private Function Spaltenbreiten(Zeilen As List(Of String())) As Double()
        Dim Breiten(Zeilen(0).Length - 1) As Double
        For s = 0 To Breiten.Length - 1
            ' Example: a longest entry of 8 characters with O_SpSk 0.8 gives (8 + 2) × 2.5 × 0.8 =
            ' 20 drawing units. The header text counts toward the longest entry.
            Breiten(s) = (Zeilen.Max(Function(Z) Z(s).Length) + 2) * Schrifthöhe * O_SpSk.Value
        Next
        If O_StkBreiteSkalierenEin.Checked Then
            ' Widths are stretched in proportion to the target total. For example, 20, 30 and 50
            ' (sum 100) with O_StkBreiteSkalieren 150 give factor 1.5 and widths 30, 45 and 75.
            Dim Faktor As Double = O_StkBreiteSkalieren.Value / Breiten.Sum
            For s = 0 To Breiten.Length - 1 : Breiten(s) *= Faktor : Next
        End If
        Return Breiten
    End Function

    ''' <summary>Prüft, ob etwas auszugeben ist und eine Zeichnung offen ist, und fragt den Einfügepunkt (linke obere Ecke) ab; Nothing bei Abbruch.</summary>
    Private Function AusgabePunkt() As Object
        ' The empty-list test comes before the drawing test, so an empty list is reported even
        ' when no drawing is open.
        If StkListe.Rows.Count = 0 Then
            MsgBox(Sp.PosSt(28), MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, Text)
            Return Nothing
        End If
        If CAD.ObjektSuchen() <> 2 Then
            MsgBox(Sp.CAD(6), MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, Text)
            Return Nothing
        End If
        ' FensterEinAus is called with False before the pick and with True after it; together with
        ' the status text, these calls bracket the point prompt.
        FensterEinAus(Me, False, True)
        CAD.StatusAnzeige(Sp.PosSt(0), False)
        Dim Punkt As Object = CAD.GetPoint(Nothing, Sp.CAD(13))
        CAD.StatusAnzeige("", False)
        FensterEinAus(Me, True, True)
        Return Punkt
    End Function

    ''' <summary>Stückliste aus Linien und Texten in die Zeichnung, ab dem gewählten Punkt nach unten.</summary>
    Private Sub mnuTsZeichnung_Click(sender As Object, e As EventArgs) Handles mnuTsZeichnung.Click
        Dim P As Object = AusgabePunkt()
        If P Is Nothing Then Exit Sub
        Dim Zeilen = AusgabeZeilen()
        Dim Breiten = Spaltenbreiten(Zeilen)
        ' Each row is 2 × 2.5 = 5 high, and the title adds one row above the header. With a header
        ' plus 3 positions (Zeilen.Count 4) there are 5 rows, so Unten = P(1) − 25.
        Dim ZH As Double = 2 * Schrifthöhe, B As Double = Breiten.Sum, Unten As Double = P(1) - (Zeilen.Count + 1) * ZH
        Dim Ort(0, 2) As Double
        ' All lines and texts are added between ZurückAnfang and ZurückEnde; the table output uses
        ' the same pair.
        CAD.ZurückAnfang()
        Layer.NummerSeiteSetzen(6, "PN", False)
        With CAD.Bereich
            ' Count + 2 horizontal lines close the title and every row. With Zeilen.Count 4, z
            ' runs from 0 to 5 and the last line lies at Unten.
            For z = 0 To Zeilen.Count + 1
                .AddLine(New Double() {P(0), P(1) - z * ZH, 0}, New Double() {P(0) + B, P(1) - z * ZH, 0})
            Next
            ' The outer verticals run through the title row, while the inner separators start one
            ' row lower, so the title stays one undivided cell.
            .AddLine(New Double() {P(0), P(1), 0}, New Double() {P(0), Unten, 0})
            .AddLine(New Double() {P(0) + B, P(1), 0}, New Double() {P(0) + B, Unten, 0})
            ' Text sits half a text height in from the left edge and half a text height above the
            ' row's lower line. For the title, the baseline is P(1) − 5 + 1.25.
            Ort(0, 0) = P(0) + Schrifthöhe / 2 : Ort(0, 1) = P(1) - ZH + Schrifthöhe / 2
            CAD.AddText(Ort, 0, AusgabeTitel, CSng(Schrifthöhe), "")
            Dim X As Double = P(0)
            For s = 0 To Breiten.Length - 1
                ' s = 0 skips the left border, which is already drawn. No separator follows the
                ' last column because the right border covers it.
                If s > 0 Then .AddLine(New Double() {X, P(1) - ZH, 0}, New Double() {X, Unten, 0})
                For z = 0 To Zeilen.Count - 1
                    ' Empty cells, including zeros blanked by AusgabeZeilen, create no text
                    ' object.
                    If Zeilen(z)(s) = "" Then Continue For
                    ' Row z of Zeilen fills drawing row z + 2, counting the title as row 1, so the
                    ' header (z = 0) has its baseline at P(1) − 10 + 1.25.
                    Ort(0, 0) = X + Schrifthöhe / 2 : Ort(0, 1) = P(1) - (z + 2) * ZH + Schrifthöhe / 2
                    CAD.AddText(Ort, 0, Zeilen(z)(s), CSng(Schrifthöhe), "")
                Next
                X += Breiten(s)
            Next
        End With
        CAD.ZurückEnde()
    End Sub

    ''' <summary>Stückliste als Tabelle in die Zeichnung: Titelzeile, Kopfzeile, eine Zeile je Position.</summary>
    Private Sub mnuTsTabelle_Click(sender As Object, e As EventArgs) Handles mnuTsTabelle.Click
        Dim P As Object = AusgabePunkt()
        If P Is Nothing Then Exit Sub
        Dim Zeilen = AusgabeZeilen()
        Dim Breiten = Spaltenbreiten(Zeilen)
        CAD.ZurückAnfang()
        Layer.NummerSeiteSetzen(6, "PN", False)
        ' One extra row holds the title. Every column starts with the first column's width, and
        ' the loop below corrects each one.
        Dim Tabelle As Object = CAD.Bereich.AddTable(New Double() {P(0), P(1), 0}, Zeilen.Count + 1, Breiten.Length, 2 * Schrifthöhe, Breiten(0))
        Tabelle.SetText(0, 0, AusgabeTitel)
        For s = 0 To Breiten.Length - 1
            Tabelle.SetColumnWidth(s, Breiten(s))
            For z = 0 To Zeilen.Count - 1
                ' Row z of Zeilen goes to table row z + 1, so the header is row 1, under the title
                ' in row 0.
                Tabelle.SetText(z + 1, s, Zeilen(z)(s))
            Next
        Next
        CAD.ZurückEnde()
    End Sub

    ''' <summary>Stückliste nach Excel: dieselben Zeilen wie die Tabelle in das erste Blatt einer neuen Mappe.</summary>
    Private Sub mnuTsExcel_Click(sender As Object, e As EventArgs) Handles mnuTsExcel.Click
        ' Only the empty list is checked here; no open drawing is needed because the output goes
        ' to Excel.
        If StkListe.Rows.Count = 0 Then
            MsgBox(Sp.PosSt(28), MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, Text)
            Exit Sub
        End If
        Dim Zeilen = AusgabeZeilen()
        Try
            ' Excel is started late-bound. If it cannot be created or filled, the Catch shows the
            ' message together with the exception text.
            Dim Excel As Object = CreateObject("Excel.Application")
            Dim Blatt As Object = Excel.Workbooks.Add().Worksheets(1)
            ' Excel cells count from 1: the title goes in A1, the header in row 2, row z of Zeilen
            ' in row z + 2, and column s in column s + 1.
            Blatt.Cells(1, 1).Value = AusgabeTitel()
            For z = 0 To Zeilen.Count - 1
                For s = 0 To Zeilen(z).Length - 1
                    Blatt.Cells(z + 2, s + 1).Value = Zeilen(z)(s)
                Next
            Next
            Excel.Visible = True
        Catch ex As Exception
            MsgBox(Sp.PosSt(22) & vbNewLine & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground, Text)
        End Try
    End Sub
#End Region

End Class
