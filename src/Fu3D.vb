Module Fu3D
    '###################################################################
    ' Hilfen für die 3D-Werkzeuge (Bohrbild3D) ...
    '###################################################################

    ''' <summary>Schaltet die Layer der Hilfslinien in der Zeichnung ein oder aus.</summary>
    Public Sub HilfslinieEinAus(Schalter As CheckBox)
        LayerEinAus("-HILFSLINIE", Schalter.Checked)
    End Sub

    ''' <summary>Schaltet die Layer der Mittellinien in der Zeichnung ein oder aus.</summary>
    Public Sub MittellinieEinAus(Schalter As CheckBox)
        LayerEinAus("-MITTELLINIE", Schalter.Checked)
    End Sub

    Private Sub LayerEinAus(NamensTeil As String, Ein As Boolean)
        If CAD.ObjektSuchen() <> 2 Then Exit Sub
        For Each Layer As BricscadDb.AcadLayer In BCadObj.ActiveDocument.Layers
            If Layer.Name.ToUpper.Contains(NamensTeil) Then Layer.LayerOn = Ein
        Next
    End Sub

    ''' <summary>
    ''' Ein Datensatz der 3D-Daten, Felder durch "|" getrennt: Programm, Art, Name, Text, dann je
    ''' Bezeichnung und Wert (Wert -1 = leer; "_" statt des Dezimaltrennzeichens, wie XdatenInfoAk es anzeigt).
    ''' </summary>
    Public Function StrXdata(Programm As String, Art As String, Name As String, Text As String, ParamArray BezeichnungWert() As Object) As String
        Dim Felder As New List(Of String) From {Programm, Art, Name, Text}
        For i = 0 To BezeichnungWert.Length - 2 Step 2
            If CDbl(BezeichnungWert(i + 1)) = -1 Then Continue For
            If BezeichnungWert(i) <> "" Then Felder.Add(BezeichnungWert(i))
            Felder.Add(CDbl(BezeichnungWert(i + 1)).ToString(Globalization.CultureInfo.InvariantCulture).Replace(".", "_"))
        Next
        Return String.Join("|", Felder)
    End Function
End Module
