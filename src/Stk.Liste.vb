Partial Public Class Stk
    Inherits System.Windows.Forms.Form

    ''' <summary>Die hervorgehobene Positionsnummer der gewählten Zeile.</summary>
    Private PosObjAK As Object

#Region "Liste lesen"
    ''' <summary>Spalte der Zeile i (1 bis 22) der Positionsdaten (PosDatenSteuerung, PosListe).</summary>
    Private Function DatenSpalte(i As Integer) As DataGridViewColumn
        ' Element 0 is Nothing, so the row number i (1 to 22) maps directly to its column. For
        ' example, i = 1 gives PositionsNr, i = 5 gives Stückzahl and i = 22 gives Objekthöhe.
        ' Grid columns not in this array, such as TeileNr or Texthöhe, are never changed by
        ' SpaltenEinstellen.
        Dim Spalten() As DataGridViewColumn = {Nothing, PositionsNr, ZeichnungsNr, Bezeichnung1, Bezeichnung2, Stückzahl, Länge, Breite, Höhe,
            LängenEinheit, Gewicht, GewichtsEinheit, PreisStück, PreisStückEinheit, PreisLGF, PreisLGFEinheit, Bemerkung,
            Volumen, VolumenEinheit, Dichte, DichteEinheit, Material, Objekthöhe}
        Return Spalten(i)
    End Function

    ''' <summary>Kopf, Sichtbarkeit und Ausrichtung der Spalten nach PosDatenSteuerung; ein leerer Alias nimmt PosListe.</summary>
    Private Sub SpaltenEinstellen()
        ' The display column PositionsAnzeige is not among the 22 rows, so its header is set
        ' separately here.
        PositionsAnzeige.HeaderText = Sp.PosSt(31)
        For i = 1 To 22
            With PosDatenSteuerung.Zeile(i)
                DatenSpalte(i).HeaderText = If(.NamenAlias = "", Sp.PosListe(i), .NamenAlias)
                ' The Or keeps the position number column visible even when its row in
                ' PosDatenSteuerung is marked hidden.
                DatenSpalte(i).Visible = .Sichtbar Or i = 1
                DatenSpalte(i).DefaultCellStyle.Alignment = If(.Rechtsbündig, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft)
            End With
        Next
    End Sub

    ''' <summary>Füllt StkListe mit allen Positionsnummern der Zeichnung (ihre XData), sortiert nach Positionsnummer.</summary>
    Private Sub ListeLesen()
        ' aktuall is saved and cleared, so clearing and adding rows does not run the
        ' SelectionChanged and CellEndEdit handlers. At the end it is restored, which keeps it
        ' False when this runs from Stk_Shown.
        Dim akt As Boolean = aktuall
        aktuall = False
        Pos.LiWahlLesen()
        SpaltenEinstellen()
        StkListe.Rows.Clear()
        ZeileListe.Rows.Clear()
        PosObjAK = Nothing
        ' The drawing is read only when ObjektSuchen returns 2. Otherwise the list stays empty,
        ' but sorting and the duplicate check still run, which clears any old duplicate message.
        If CAD.ObjektSuchen() = 2 Then
            If O_SchriftkopfAK.Checked Then SchriftkopfLesen()
            ' Every object in the selection set is tried. Objects for which OBVAZA_PosNrLesen
            ' reports Fehler are skipped.
            Dim Satz = CAD.AuswahlsatzAlles("")
            For i = 0 To Satz.Count - 1
                TI = OBVAZA_PosNrLesen(Satz.Item(i))
                If TI.Fehler Then Continue For
                With TI
                    ' The values are passed in the grid's column order: the display text first,
                    ' then the fields. Rows.Add returns the new row's index, which is used to
                    ' store the drawing object in Tag for later editing and highlighting.
                    Dim Nr As Integer = StkListe.Rows.Add(Pos.PositionsTextErstellen(TI), .Positionsnummer, .ZeichnungNr, .Bezeichnung1, .Bezeichnung2,
                        .Stückzahl, .Länge, .Breite, .Höhe, .LängenEinheit, .Gewicht, .GewichtsEinheit, .PreisStück, .PreisStückEinheit, .PreisLGF,
                        .PreisLGFEinheit, .Bemerkung, .TeileNr, .TeileMaß, .Texthöhe, .WahlPositionsText, .TextPosition, .Symbol, .Trennzeichen,
                        .Umranden, .FarbeAnpassen, .UmrandungsArt, .Volumen, .VolumenEinheit, .Dichte, .DichteEinheit, .Material, .Objekthöhe)
                    StkListe.Rows(Nr).Tag = .Objekt
                End With
            Next
        End If
        ' Each reload goes back to ascending order, whatever direction a header click had set
        ' before.
        PosSortierrichtung = ComponentModel.ListSortDirection.Ascending
        Sortieren()
        DoppelteMelden()
        StkListe.ClearSelection()
        aktuall = akt
    End Sub
#End Region

#Region "Sortieren, doppelte Positionen"
    ''' <summary>Vergleicht die Positionsnummern zweier Zeilen: Zahlen nach ihrem Wert, sonst als Text.</summary>
    Private Class PosVergleich
        Implements IComparer
        ''' <summary>
        ''' Set to 1 or -1. Multiplying the result by it reverses the order without a second
        ''' comparison.
        ''' </summary>
        Public Richtung As Integer
        Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
            Dim A As String = CStr(CType(x, DataGridViewRow).Cells("PositionsNr").Value), B As String = CStr(CType(y, DataGridViewRow).Cells("PositionsNr").Value)
            Dim ZA, ZB As Double
            ' Numbers are compared only when both values parse; because And is used, both TryParse
            ' calls always run. For example, "9" sorts before "10", but "10a" against "9" is
            ' compared as text, so "10a" comes first.
            If Double.TryParse(A, ZA) And Double.TryParse(B, ZB) Then Return Richtung * ZA.CompareTo(ZB)
            Return Richtung * String.Compare(A, B, StringComparison.CurrentCultureIgnoreCase)
        End Function
    End Class

    Private Sub Sortieren()
        ' The sort uses the comparer instead of the grid's column sort, so the direction arrow on
        ' the header cell is set by hand.
        StkListe.Sort(New PosVergleich With {.Richtung = If(PosSortierrichtung = ComponentModel.ListSortDirection.Ascending, 1, -1)})
        PositionsNr.HeaderCell.SortGlyphDirection = If(PosSortierrichtung = ComponentModel.ListSortDirection.Ascending, SortOrder.Ascending, SortOrder.Descending)
    End Sub

    Private Sub StkListe_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles StkListe.ColumnHeaderMouseClick
        ' Only the position number header toggles the order. Clicks on any other header are
        ' ignored.
        If StkListe.Columns(e.ColumnIndex) IsNot PositionsNr Then Exit Sub
        PosSortierrichtung = If(PosSortierrichtung = ComponentModel.ListSortDirection.Ascending, ComponentModel.ListSortDirection.Descending, ComponentModel.ListSortDirection.Ascending)
        Sortieren()
    End Sub

    ''' <summary>Positionsnummern, die mehr als einmal vorkommen, werden rot und in mnuTsFehler genannt.</summary>
    Private Sub DoppelteMelden()
        ' Rows are grouped by the exact text of the position number, and only groups with more
        ' than one row are kept. For example, three rows numbered "3" form one group with the key
        ' "3".
        Dim Doppelte = StkListe.Rows.Cast(Of DataGridViewRow).GroupBy(Function(R) CStr(R.Cells("PositionsNr").Value)).Where(Function(G) G.Count > 1).ToList
        ' Every row is first reset to black, so rows that are no longer duplicated lose their red
        ' colour.
        For Each R As DataGridViewRow In StkListe.Rows
            R.DefaultCellStyle.ForeColor = Color.Black
        Next
        For Each G In Doppelte
            For Each R In G
                R.DefaultCellStyle.ForeColor = Color.Red
            Next
        Next
        ' The toolbar text lists each duplicated number once, for example "3, 7" after the
        ' PosSt(21) text, and is empty when there are no duplicates.
        mnuTsFehler.Text = If(Doppelte.Count = 0, "", Sp.PosSt(21) & " " & String.Join(", ", Doppelte.Select(Function(G) G.Key)))
        mnuTsPosDoppelteEntfernen.Enabled = Doppelte.Count > 0
    End Sub

    ''' <summary>Nimmt jede weitere Zeile einer schon gelisteten Positionsnummer aus der Liste; die Positionsnummern in der Zeichnung bleiben.</summary>
    Private Sub mnuTsPosDoppelteEntfernen_Click(sender As Object, e As EventArgs) Handles mnuTsPosDoppelteEntfernen.Click
        Dim Gesehen As New HashSet(Of String)
        ' The rows are copied into a list before the loop, so rows can be removed while iterating.
        ' HashSet.Add returns False for a number already seen, so in the current sort order the
        ' first row of each number is kept.
        For Each R In StkListe.Rows.Cast(Of DataGridViewRow).ToList
            If Not Gesehen.Add(CStr(R.Cells("PositionsNr").Value)) Then StkListe.Rows.Remove(R)
        Next
        DoppelteMelden()
    End Sub
#End Region

#Region "Zeile bearbeiten, zeigen"
    ''' <summary>Die Daten der Zeile (Spaltennamen wie in OBVAZA_PosNrSchreiben) als Positionssatz.</summary>
    Private Function ZeileNachTI(R As DataGridViewRow) As Definitionen.PosNrSatz
        ' W returns a cell's raw value, and Z converts it with StringInDouble. Whole-number fields
        ' such as Stückzahl and Symbol are narrowed from that result with CShort.
        Dim W = Function(Namen As String) R.Cells(Namen).Value
        Dim Z = Function(Namen As String) StringInDouble(R.Cells(Namen).Value)
        Dim Satz As New Definitionen.PosNrSatz
        With Satz
            .Positionsnummer = CStr(W("PositionsNr")) : .ZeichnungNr = CStr(W("ZeichnungsNr")) : .Bezeichnung1 = CStr(W("Bezeichnung1"))
            .Bezeichnung2 = CStr(W("Bezeichnung2")) : .Stückzahl = CShort(Z("Stückzahl")) : .Länge = Z("Länge") : .Breite = Z("Breite")
            .Höhe = Z("Höhe") : .LängenEinheit = CStr(W("LängenEinheit")) : .Gewicht = Z("Gewicht") : .GewichtsEinheit = CStr(W("GewichtsEinheit"))
            .PreisStück = Z("PreisStück") : .PreisStückEinheit = CStr(W("PreisStückEinheit")) : .PreisLGF = Z("PreisLGF")
            .PreisLGFEinheit = CStr(W("PreisLGFEinheit")) : .Bemerkung = CStr(W("Bemerkung")) : .TeileNr = CStr(W("TeileNr"))
            .TeileMaß = CStr(W("TeileMaß")) : .Texthöhe = Z("Texthöhe") : .WahlPositionsText = CStr(W("WahlPositionsText"))
            .TextPosition = CShort(Z("TextPosition")) : .Symbol = CShort(Z("Symbol")) : .Trennzeichen = CStr(W("Trennzeichen"))
            .Umranden = CBool(W("Umranden")) : .FarbeAnpassen = CBool(W("FarbeAnpassen")) : .UmrandungsArt = CShort(Z("UmrandungsArt"))
            .Volumen = Z("Volumen") : .VolumenEinheit = CStr(W("VolumenEinheit")) : .Dichte = Z("Dichte")
            .DichteEinheit = CStr(W("DichteEinheit")) : .Material = CStr(W("Material")) : .Objekthöhe = Z("Objekthöhe")
            ' The drawing object comes from the row's Tag, which ListeLesen filled.
            .Objekt = R.Tag
        End With
        Return Satz
    End Function

    ''' <summary>Schreibt die geänderte Zeile in ihre Positionsnummer (XData und Text).</summary>
    Private Sub StkListe_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles StkListe.CellEndEdit
        ' Edits are ignored while the list is being filled (aktuall is False) and for a RowIndex
        ' below 0.
        If Not aktuall Or e.RowIndex < 0 Then Exit Sub
        Dim R As DataGridViewRow = StkListe.Rows(e.RowIndex)
        ' A row whose Tag holds no drawing object is not written back, and nothing is written
        ' unless ObjektSuchen returns 2.
        If R.Tag Is Nothing Or CAD.ObjektSuchen() <> 2 Then Exit Sub
        TI = ZeileNachTI(R)
        With TI
            ' All fields are written to the object's data first, then the display text is rebuilt
            ' from the same record. That text is set both on the drawing object and in the
            ' PositionsAnzeige cell, so the drawing and the list show the same thing.
            OBVAZA_PosNrSchreiben(.Objekt, .Positionsnummer, .ZeichnungNr, .Bezeichnung1, .Bezeichnung2, .Stückzahl, .Länge, .Breite, .Höhe, .LängenEinheit, .Gewicht, .GewichtsEinheit, .PreisStück, .PreisStückEinheit, .PreisLGF, .PreisLGFEinheit, .Bemerkung, .TeileNr, .TeileMaß, .Texthöhe, .WahlPositionsText, .TextPosition, .Symbol, .Trennzeichen, .Umranden, .FarbeAnpassen, .UmrandungsArt, .Volumen, .VolumenEinheit, .Dichte, .DichteEinheit, .Material, .Objekthöhe)
            .PosAnzeige = Pos.PositionsTextErstellen(TI)
            .Objekt.TextString = .PosAnzeige
            R.Cells("PositionsAnzeige").Value = .PosAnzeige
        End With
        ' The edit may have changed a position number, so the duplicate colours and message are
        ' worked out again.
        DoppelteMelden()
    End Sub

    ''' <summary>Hebt die Positionsnummer der gewählten Zeile hervor und zeigt ihre Felder in ZeileListe.</summary>
    Private Sub StkListe_SelectionChanged(sender As Object, e As EventArgs) Handles StkListe.SelectionChanged
        If Not aktuall Then Exit Sub
        ZeileListe.Rows.Clear()
        Try
            ' The previous object is un-highlighted first, so at most one position number is
            ' highlighted at a time.
            If PosObjAK IsNot Nothing Then PosObjAK.Highlight(False)
        Catch ex As Exception   ' inzwischen gelöscht
        End Try
        PosObjAK = Nothing
        If StkListe.CurrentRow Is Nothing Then Exit Sub
        For Each Spalte As DataGridViewColumn In StkListe.Columns
            ' Only visible columns are listed, so ZeileListe follows the visibility that
            ' SpaltenEinstellen set. Each entry is the column header and the current row's value.
            If Spalte.Visible Then ZeileListe.Rows.Add(Spalte.HeaderText, StkListe.CurrentRow.Cells(Spalte.Index).Value)
        Next
        PosObjAK = StkListe.CurrentRow.Tag
        Try
            If PosObjAK IsNot Nothing Then PosObjAK.Highlight(True)
        Catch ex As Exception
            ' If highlighting fails, PosObjAK is cleared, so the next selection change and
            ' mnuTsPoszeigen skip this object.
            PosObjAK = Nothing
        End Try
    End Sub

    ''' <summary>Zeigt die Positionsnummer der gewählten Zeile in der Zeichnung (Zoom auf sie, hervorgehoben).</summary>
    Private Sub mnuTsPoszeigen_Click(sender As Object, e As EventArgs) Handles mnuTsPoszeigen.Click
        If PosObjAK Is Nothing OrElse CAD.ObjektSuchen() <> 2 Then Exit Sub
        ' Sends a LISP expression that zooms to the object found by its handle. The empty string
        ' ends the object selection, and vbCr submits the command.
        CAD.CommandSend("(command ""_.ZOOM"" ""_OB"" (handent """ & PosObjAK.Handle & """) """")" & vbCr, False, False)
        PosObjAK.Highlight(True)
    End Sub
#End Region

End Class
