' Stand-in for BricsCAD (the host program): reads a drawing's content from a plain text file, one
' entity a line, as BricsCAD would hold it before the program acts. It is not a DWG reader.
'
' Format: a line is a type and key=value fields, all separated by TAB characters; empty lines,
' lines starting with # and lines whose type is not made of A-Z, 0-9 and _ are skipped.
'   types: INSERT, MLEADER, TEXT, MTEXT, CIRCLE, POINT, LINE, LWPOLYLINE, POLYLINE, REGION, 3DSOLID,
'          ACAD_TABLE; any other name (ARC, HATCH ...) gives a plain entity "AcDb" + name;
'          LAYER (Name=), VAR (Name=, Value=), INFO (Title=, Subject=, Comments=, Author=, Custom.KEY=),
'          DRAWING (XData.APP= on the model space object, for data of the whole drawing)
'   keys:  Layer=, Space=Paper, At=x,y,z, Name= (block), Text=, Radius=, To=x,y,z (line end),
'          Points=x,y;x,y;... and Closed=1 (polylines), Columns= (table),
'          Att.TAG=value (attributes, in order), XData.APP=v1;v2;... (strings after the application name)
Friend Module Zeichnungsdatei

    Friend Sub Laden(Doc As AcadDocument, Datei As String)
        If Not IO.File.Exists(Datei) Then Throw New Runtime.InteropServices.COMException("Cannot open " & Datei, &H80020009)
        For Each Zeile In IO.File.ReadAllLines(Datei)
            If Zeile.Trim = "" OrElse Zeile.StartsWith("#") Then Continue For
            Dim Teile = Zeile.Split(ControlChars.Tab)
            Dim Felder As New List(Of KeyValuePair(Of String, String))
            For Each T In Teile.Skip(1)
                Dim i = T.IndexOf("="c)
                If i > 0 Then Felder.Add(New KeyValuePair(Of String, String)(T.Substring(0, i), T.Substring(i + 1)))
            Next
            Dim Wert = Function(K As String) As String
                           Return Felder.Where(Function(F) F.Key.ToUpper = K.ToUpper).Select(Function(F) F.Value).FirstOrDefault
                       End Function
            Dim Typ = Teile(0).Trim.ToUpper
            If Not Text.RegularExpressions.Regex.IsMatch(Typ, "^[A-Z0-9_]+$") Then Continue For
            Select Case Typ
                Case "LAYER" : Doc.Layers.Add(Wert("Name"))
                Case "VAR" : Doc.SetVariable(Wert("Name"), Wert("Value"))
                Case "INFO"
                    With Doc.SummaryInfo
                        If Wert("Title") IsNot Nothing Then .Title = Wert("Title")
                        If Wert("Subject") IsNot Nothing Then .Subject = Wert("Subject")
                        If Wert("Comments") IsNot Nothing Then .Comments = Wert("Comments")
                        If Wert("Author") IsNot Nothing Then .Author = Wert("Author")
                        For Each F In Felder.Where(Function(x) x.Key.StartsWith("Custom."))
                            .AddCustomInfo(F.Key.Substring(7), F.Value)
                        Next
                    End With
                Case "DRAWING" : XDataSetzen(Doc.ModelSpace, Felder)
                Case Else
                    Dim E = Element(Typ, Wert)
                    If E Is Nothing Then Continue For
                    If Wert("Layer") IsNot Nothing Then Doc.Layers.Add(Wert("Layer"))
                    For Each F In Felder.Where(Function(x) x.Key.StartsWith("Att."))
                        CType(E, AcadBlockReference).Attribute.Add(New AcadAttributeReference With {.TagString = F.Key.Substring(4), .TextString = F.Value})
                    Next
                    Dim Raum As AcadBlock = If(UCase(Wert("Space")) = "PAPER", CType(Doc.PaperSpace, AcadBlock), Doc.ModelSpace)
                    Raum.Aufnehmen(E)
                    E.Layer = If(Wert("Layer"), "0")
                    XDataSetzen(E, Felder)
            End Select
        Next
    End Sub

    Private Function Element(Typ As String, Wert As Func(Of String, String)) As AcadEntity
        Dim E As AcadEntity
        Select Case Typ
            Case "INSERT" : E = New AcadBlockReference With {.Name = Wert("Name")}
            Case "MLEADER" : E = New AcadMLeader With {.TextString = If(Wert("Text"), "")}
            Case "TEXT" : E = New AcadText With {.TextString = If(Wert("Text"), "")}
            Case "MTEXT" : E = New AcadText("AcDbMText") With {.TextString = If(Wert("Text"), "")}
            Case "CIRCLE" : E = New AcadCircle With {.Radius = Zahl(If(Wert("Radius"), "0"))}
            Case "POINT" : E = New AcadPoint
            Case "LINE" : E = New AcadLine With {.Ende = Sitzung.Punkt(If(Wert("To"), "0,0"))}
            Case "LWPOLYLINE", "POLYLINE"
                Dim P As New AcadPolyline(If(Typ = "POLYLINE", "AcDb2dPolyline", "AcDbPolyline")) With {.Closed = Wert("Closed") = "1"}
                For Each Pkt In If(Wert("Points"), "").Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
                    P.Punkte.Add(Sitzung.Punkt(Pkt))
                Next
                E = P
            Case "REGION" : E = New AcadRegion
            Case "3DSOLID" : E = New Acad3DSolid
            Case "ACAD_TABLE" : E = New AcadTable With {.Columns = CInt(If(Wert("Columns"), "0"))}
            Case Else : E = New AcadEntity("AcDb" & Typ.Substring(0, 1) & Typ.Substring(1).ToLower)
        End Select
        If Wert("At") IsNot Nothing Then E.Ort = Sitzung.Punkt(Wert("At"))
        If TypeOf E Is AcadMLeader Then CType(E, AcadMLeader).Punkte = CType(E.Ort.Clone, Double())
        Return E
    End Function

    Private Sub XDataSetzen(O As AcadObject, Felder As List(Of KeyValuePair(Of String, String)))
        For Each F In Felder.Where(Function(x) x.Key.StartsWith("XData."))
            Dim Typen As New List(Of Short) From {1001S}
            Dim Werte As New List(Of Object) From {F.Key.Substring(6)}
            For Each W In F.Value.Split(";"c)
                Typen.Add(1000S) : Werte.Add(W)
            Next
            O.SetXData(Typen.ToArray, Werte.ToArray)
        Next
    End Sub

    Private Function Zahl(T As String) As Double
        Return Double.Parse(T, Globalization.CultureInfo.InvariantCulture)
    End Function
End Module
