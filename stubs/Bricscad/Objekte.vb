' Stand-in for BricsCAD's automation objects (the host program): entities and the blocks that hold
' them (model space, paper space, block definitions). Each addition or change is printed as a
' "BricsCAD:" line. It is not BricsCAD and computes no geometry beyond what the program reads back.
Namespace BricscadDb

    Public Class AcadObject
        Friend Doc As BricscadApp.AcadDocument
        Private ReadOnly XDaten As New List(Of KeyValuePair(Of String, Object()))
        Public Property Handle As String = ""
        Public Overridable ReadOnly Property ObjectName As String = "AcDbObject"

        ''' <summary>XDataType/XDataValue arrays; each group starts with code 1001 and the application name.</summary>
        Public Sub SetXData(XDataType As Object, XDataValue As Object)
            Dim Typen = CType(XDataType, Array), Werte = CType(XDataValue, Array)
            Dim i As Integer = 0
            While i < Typen.Length
                Dim Von As Integer = i
                i += 1
                While i < Typen.Length AndAlso CInt(Typen.GetValue(i)) <> 1001
                    i += 1
                End While
                Dim App As String = CStr(Werte.GetValue(Von))
                Dim Gruppe(2 * (i - Von) - 1) As Object
                For k = Von To i - 1
                    Gruppe(k - Von) = CShort(Typen.GetValue(k))
                    Gruppe(i - Von + k - Von) = Werte.GetValue(k)
                Next
                XDaten.RemoveAll(Function(G) G.Key.ToUpper = App.ToUpper)
                XDaten.Add(New KeyValuePair(Of String, Object())(App, Gruppe))
                Sitzung.Melden("xdata " & Handle & " " & App & " = " & Sitzung.Darstellung(Werte))
            End While
        End Sub

        ''' <summary>AppName "" gives all groups; an application without data leaves both outputs Nothing.</summary>
        Public Sub GetXData(AppName As String, ByRef XDataType As Object, ByRef XDataValue As Object)
            Dim Typen As New List(Of Short), Werte As New List(Of Object)
            For Each G In XDaten
                If AppName <> "" AndAlso G.Key.ToUpper <> AppName.ToUpper Then Continue For
                Dim n = G.Value.Length \ 2
                For k = 0 To n - 1
                    Typen.Add(CShort(G.Value(k)))
                    Werte.Add(G.Value(n + k))
                Next
            Next
            If Typen.Count = 0 Then
                XDataType = Nothing : XDataValue = Nothing
            Else
                XDataType = Typen.ToArray : XDataValue = Werte.ToArray
            End If
        End Sub

        ''' <summary>
        ''' Only reports the deletion: the object stays in its table or dictionary, unlike BricsCAD,
        ''' where Delete removes it from the drawing.
        ''' </summary>
        Public Overridable Sub Delete()
            Sitzung.Melden("delete " & ObjectName & " " & Handle)
        End Sub

        Friend Function HatXData(App As String) As Boolean
            Return XDaten.Any(Function(G) G.Key.ToUpper = App.ToUpper)
        End Function
        Friend Sub XDataKopieren(Ziel As AcadObject)
            Ziel.XDaten.AddRange(XDaten)
        End Sub
    End Class

    Public Class AcadEntity
        Inherits AcadObject
        Private Name_ As String
        Private Ebene As String = "0"
        Private Farbe As AcColor = AcColor.acByLayer
        Private Sichtbar As Boolean = True
        Friend Raum As AcadBlock
        ''' <summary>The point the entity stands at (insertion point, centre ...).</summary>
        Friend Ort As Double() = New Double(2) {}

        Public Sub New(ObjectName As String)
            Name_ = ObjectName
        End Sub
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return Name_
            End Get
        End Property
        Public ReadOnly Property EntityName As String
            Get
                Return Name_
            End Get
        End Property
        Public Property Layer As String
            Get
                Return Ebene
            End Get
            Set(value As String)
                If Doc IsNot Nothing Then value = Doc.Layers.Item(value).Name
                Ebene = value
                Melden("layer", value)
            End Set
        End Property
        Public Property color As AcColor
            Get
                Return Farbe
            End Get
            Set(value As AcColor)
                Farbe = value
                Melden("color", CInt(value))
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return Sichtbar
            End Get
            Set(value As Boolean)
                Sichtbar = value
                Melden("visible", value)
            End Set
        End Property
        Public ReadOnly Property Hyperlinks As New AcadHyperlinks

        Public Sub Highlight(HighlightFlag As Boolean)
            Melden("highlight", HighlightFlag)
        End Sub
        ''' <summary>
        ''' Empty body in this stub, unlike BricsCAD, where Update redraws the entity on screen.
        ''' </summary>
        Public Sub Update()
        End Sub
        Public Overrides Sub Delete()
            Raum.Elemente.Remove(Me)
            Sitzung.Melden("delete " & Handle)
        End Sub
        Public Function Copy() As Object
            Return Raum.Aufnehmen(Kopie)
        End Function

        Friend Overridable Function Kopie() As AcadEntity
            Dim K = CType(MemberwiseClone(), AcadEntity)
            K.Handle = ""
            K.Ort = CType(Ort.Clone, Double())
            Return K
        End Function

        Friend Sub Melden(Was As String, Wert As Object)
            If Raum IsNot Nothing Then Sitzung.Melden("change " & Handle & " " & Name_ & " " & Was & " = " & Sitzung.Darstellung(Wert))
        End Sub

        ''' <summary>Distance of a point to the entity; entities without own geometry measure from Ort.</summary>
        Friend Overridable Function Abstand(P As Double()) As Double
            Return Math.Sqrt((P(0) - Ort(0)) ^ 2 + (P(1) - Ort(1)) ^ 2 + (P(2) - Ort(2)) ^ 2)
        End Function

        ''' <summary>Selection filter of group codes 0 (type), 2 (name), 8 (layer) and -3 (XData application).</summary>
        Friend Function Passt(FilterType As Object, FilterData As Object) As Boolean
            If FilterType Is Nothing Then Return True
            Dim Typen = CType(FilterType, Array), Werte = CType(FilterData, Array)
            For i = 0 To Typen.Length - 1
                Dim W As String = CStr(Werte.GetValue(i)).ToUpper
                Select Case CInt(Typen.GetValue(i))
                    Case 0 : If Not W.Split(","c).Contains(DxfName) Then Return False
                    Case 2 : If Not (TypeOf Me Is AcadBlockReference AndAlso CType(Me, AcadBlockReference).Name.ToUpper Like W) Then Return False
                    Case 8 : If Not Ebene.ToUpper Like W Then Return False
                    Case 1001 : If Not HatXData(W) Then Return False
                End Select
            Next
            Return True
        End Function

        Friend ReadOnly Property DxfName As String
            Get
                Select Case Name_
                    Case "AcDbBlockReference" : Return "INSERT"
                    Case "AcDbPolyline" : Return "LWPOLYLINE"
                    Case "AcDb2dPolyline" : Return "POLYLINE"
                    Case "AcDb3dSolid" : Return "3DSOLID"
                    Case "AcDbTable" : Return "ACAD_TABLE"
                    Case "AcDbAttribute" : Return "ATTRIB"
                    Case Else : Return Name_.Substring(4).ToUpper
                End Select
            End Get
        End Property
    End Class

    Public Class AcadHyperlinks
        Private ReadOnly Liste As New List(Of AcadHyperlink)
        Default Public ReadOnly Property Item(Index As Object) As AcadHyperlink
            Get
                Return Liste(CInt(Index))
            End Get
        End Property
        ''' <summary>
        ''' Description and NamedLocation are ignored here, so URLDescription and URLNamedLocation
        ''' stay Nothing, unlike BricsCAD, which stores both on the new hyperlink.
        ''' </summary>
        Public Function Add(Name As String, Optional Description As Object = Nothing, Optional NamedLocation As Object = Nothing) As AcadHyperlink
            Dim H As New AcadHyperlink With {.URL = Name}
            Liste.Add(H)
            Return H
        End Function
    End Class
    Public Class AcadHyperlink
        Public Property URL As String
        Public Property URLDescription As String
        Public Property URLNamedLocation As String
    End Class

    ''' <summary>Entities with a thickness (lines, arcs, circles, points, polylines, texts).</summary>
    Public Class AcadFlachElement
        Inherits AcadEntity
        Private Dicke As Double
        Public Sub New(ObjectName As String)
            MyBase.New(ObjectName)
        End Sub
        Public Property Thickness As Double
            Get
                Return Dicke
            End Get
            Set(value As Double)
                Dicke = value
                Melden("thickness", value)
            End Set
        End Property
    End Class

    Public Class AcadLine
        Inherits AcadFlachElement
        Friend Ende As Double() = New Double(2) {}
        Public Sub New()
            MyBase.New("AcDbLine")
        End Sub
        Friend Overrides Function Abstand(P As Double()) As Double
            Return Strecke(P, Ort, Ende)
        End Function
        Friend Shared Function Strecke(P As Double(), A As Double(), B As Double()) As Double
            Dim L2 As Double = 0, t As Double = 0
            For i = 0 To 2
                L2 += (B(i) - A(i)) ^ 2
                t += (P(i) - A(i)) * (B(i) - A(i))
            Next
            t = If(L2 = 0, 0, Math.Max(0, Math.Min(1, t / L2)))
            Dim S As Double = 0
            For i = 0 To 2
                S += (P(i) - A(i) - t * (B(i) - A(i))) ^ 2
            Next
            Return Math.Sqrt(S)
        End Function
    End Class

    Public Class AcadCircle
        Inherits AcadFlachElement
        Public Sub New()
            MyBase.New("AcDbCircle")
        End Sub
        Public Property Radius As Double
        Friend Overrides Function Abstand(P As Double()) As Double
            Return Math.Abs(MyBase.Abstand(P) - Radius)
        End Function
    End Class

    Public Class AcadPoint
        Inherits AcadFlachElement
        Public Sub New()
            MyBase.New("AcDbPoint")
        End Sub
    End Class

    Public Class AcadText
        Inherits AcadFlachElement
        Private Inhalt As String = ""
        Public Sub New(Optional ObjectName As String = "AcDbText")
            MyBase.New(ObjectName)
        End Sub
        Public Property TextString As String
            Get
                Return Inhalt
            End Get
            Set(value As String)
                Inhalt = value
                Melden("text", value)
            End Set
        End Property
        Public Property Height As Double
        Public Property Alignment As AcAlignment
        Public Property TextAlignmentPoint As Object
    End Class

    Public Class AcadAttributeReference
        Inherits AcadText
        Public Sub New()
            MyBase.New("AcDbAttribute")
        End Sub
        Public Property TagString As String = ""
    End Class

    ''' <summary>Lightweight (AcDbPolyline) or old-style (AcDb2dPolyline) polyline through its points.</summary>
    Public Class AcadPolyline
        Inherits AcadFlachElement
        Friend Punkte As New List(Of Double())
        Public Sub New(Optional ObjectName As String = "AcDbPolyline")
            MyBase.New(ObjectName)
        End Sub
        Public Property Closed As Boolean
        Friend Overrides Function Kopie() As AcadEntity
            Dim K = CType(MyBase.Kopie, AcadPolyline)
            K.Punkte = New List(Of Double())(Punkte)
            Return K
        End Function
        ''' <summary>Lines along the segments, added beside the polyline, which stays.</summary>
        Public Function Explode() As Object
            Dim Teile As New List(Of Object)
            Dim n = If(Closed, Punkte.Count, Punkte.Count - 1)
            For i = 0 To n - 1
                Dim L As New AcadLine With {.Ort = Punkte(i), .Ende = Punkte((i + 1) Mod Punkte.Count)}
                L.Layer = Layer
                Teile.Add(Raum.Aufnehmen(L))
            Next
            Return Teile.ToArray
        End Function
        Friend Overrides Function Abstand(P As Double()) As Double
            Dim Kleinst = Double.MaxValue
            Dim n = If(Closed, Punkte.Count, Punkte.Count - 1)
            For i = 0 To n - 1
                Kleinst = Math.Min(Kleinst, AcadLine.Strecke(P, Punkte(i), Punkte((i + 1) Mod Punkte.Count)))
            Next
            Return Kleinst
        End Function
    End Class

    Public Class AcadRegion
        Inherits AcadEntity
        Public Sub New()
            MyBase.New("AcDbRegion")
        End Sub
    End Class

    Public Class Acad3DSolid
        Inherits AcadEntity
        Public Sub New()
            MyBase.New("AcDb3dSolid")
        End Sub
        ''' <summary>Union, intersection or subtraction with another solid; the other one is deleted.</summary>
        Public Sub [Boolean](Operation As AcBooleanType, SolidObject As Object)
            Sitzung.Melden("boolean " & Handle & " " & Operation.ToString & " " & CType(SolidObject, AcadEntity).Handle)
            CType(SolidObject, AcadEntity).Delete()
        End Sub
    End Class

    Public Class AcadTable
        Inherits AcadEntity
        Private ReadOnly Zellen As New Dictionary(Of String, String)
        Private ReadOnly Breiten As New Dictionary(Of Integer, Double)
        Public Sub New()
            MyBase.New("AcDbTable")
        End Sub
        Public Property Columns As Integer
        Public Property Rows As Integer
        Public Sub SetText(nRow As Integer, nCol As Integer, pStr As String)
            Zellen(nRow & "," & nCol) = pStr
            Melden("cell " & nRow & "," & nCol, pStr)
        End Sub
        Public Function GetText(nRow As Integer, nCol As Integer) As String
            Dim T As String = ""
            Zellen.TryGetValue(nRow & "," & nCol, T)
            Return T
        End Function
        Public Sub SetColumnWidth(col As Integer, Width As Double)
            Breiten(col) = Width
            Melden("column width " & col, Width)
        End Sub
        Public Function GetColumnWidth(col As Integer) As Double
            Dim B As Double
            Breiten.TryGetValue(col, B)
            Return B
        End Function
    End Class

    Public Class AcadMLeader
        Inherits AcadEntity
        Private Inhalt As String = ""
        Friend Punkte As Double()
        Public Sub New()
            MyBase.New("AcDbMLeader")
        End Sub
        Public Property TextString As String
            Get
                Return Inhalt
            End Get
            Set(value As String)
                Inhalt = value
                Melden("text", value)
            End Set
        End Property
        Public Property TextHeight As Double
        Public Property ArrowheadSize As Double
        Public Property ArrowheadType As AcDimArrowheadType
        Public Property TextFrameDisplay As Boolean
        Public Property TextLeftAttachmentType As AcTextAttachmentType
        Public Property TextRightAttachmentType As AcTextAttachmentType
        Friend Overrides Function Abstand(P As Double()) As Double
            Dim Kleinst = MyBase.Abstand(P)
            For i = 0 To Punkte.Length \ 3 - 2
                Kleinst = Math.Min(Kleinst, AcadLine.Strecke(P, {Punkte(3 * i), Punkte(3 * i + 1), Punkte(3 * i + 2)}, {Punkte(3 * i + 3), Punkte(3 * i + 4), Punkte(3 * i + 5)}))
            Next
            Return Kleinst
        End Function
    End Class

    Public Class AcadBlockReference
        Inherits AcadEntity
        Friend Attribute As New List(Of AcadAttributeReference)
        Public Sub New()
            MyBase.New("AcDbBlockReference")
        End Sub
        Public Property Name As String = ""
        Public ReadOnly Property HasAttributes As Boolean
            Get
                Return Attribute.Count > 0
            End Get
        End Property
        Public Function GetAttributes() As Object
            Return Attribute.Cast(Of Object).ToArray
        End Function
        Friend Overrides Function Kopie() As AcadEntity
            Dim K = CType(MyBase.Kopie, AcadBlockReference)
            K.Attribute = New List(Of AcadAttributeReference)
            For Each A In Attribute
                K.Attribute.Add(CType(A.Kopie, AcadAttributeReference))
            Next
            Return K
        End Function
        ''' <summary>Copies of the block definition's entities (when the drawing holds it), added beside the reference, which stays.</summary>
        Public Function Explode() As Object
            Dim Teile As New List(Of Object)
            If Doc.Blocks.Hat(Name) Then
                For Each E In Doc.Blocks.Item(Name).Elemente
                    Teile.Add(Raum.Aufnehmen(E.Kopie))
                Next
            End If
            Return Teile.ToArray
        End Function
    End Class

    ''' <summary>A block: model space, paper space or a block definition, holding entities in creation order.</summary>
    Public Class AcadBlock
        Inherits AcadObject
        Friend Elemente As New List(Of AcadEntity)
        Public ReadOnly Property Name As String
        Friend Sub New(Doc As BricscadApp.AcadDocument, Name As String)
            Me.Doc = Doc
            Me.Name = Name
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return Elemente.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As AcadEntity
            Get
                Return Elemente(CInt(Index))
            End Get
        End Property

        Friend Function Aufnehmen(Of T As AcadEntity)(E As T) As T
            E.Doc = Doc
            E.Raum = Me
            E.Handle = Hex(Doc.NächsterHandle)
            Doc.NächsterHandle += 1
            Elemente.Add(E)
            Sitzung.Melden("add " & E.ObjectName & " " & E.Handle & " to " & Name & " layer " & E.Layer & " at " & Sitzung.Darstellung(E.Ort) &
                           If(TypeOf E Is AcadBlockReference, " block " & CType(CType(E, AcadEntity), AcadBlockReference).Name, ""))
            Return E
        End Function
        Private Function Neu(Of T As AcadEntity)(E As T, Punkt As Object) As T
            If Punkt IsNot Nothing Then E.Ort = CType(CType(Punkt, Array).Clone, Double())
            E.Layer = CStr(Doc.GetVariable("CLAYER"))
            Return Aufnehmen(E)
        End Function

        Public Function AddPoint(Point As Object) As AcadPoint
            Return Neu(New AcadPoint, Point)
        End Function
        Public Function AddCircle(Center As Object, Radius As Double) As AcadCircle
            Return Neu(New AcadCircle With {.Radius = Radius}, Center)
        End Function
        Public Function AddLine(StartPoint As Object, EndPoint As Object) As AcadLine
            Return Neu(New AcadLine With {.Ende = CType(CType(EndPoint, Array).Clone, Double())}, StartPoint)
        End Function
        ''' <summary>
        ''' RowHeight and ColWidth are ignored, so GetColumnWidth gives 0 for any column not set
        ''' through SetColumnWidth, unlike BricsCAD, where each column starts at ColWidth.
        ''' </summary>
        Public Function AddTable(InsertionPoint As Object, NumRows As Integer, NumColumns As Integer, RowHeight As Double, ColWidth As Double) As AcadTable
            Return Neu(New AcadTable With {.Rows = NumRows, .Columns = NumColumns}, InsertionPoint)
        End Function
        Public Function AddText(TextString As String, InsertionPoint As Object, Height As Double) As AcadText
            Return Neu(New AcadText With {.TextString = TextString, .Height = Height}, InsertionPoint)
        End Function
        ''' <summary>One region per closed loop: the stand-in takes all curves given as one loop.</summary>
        Public Function AddRegion(ObjectList As Object) As Object
            Dim Erstes = CType(CType(ObjectList, Array).GetValue(0), AcadEntity)
            Return New Object() {Neu(New AcadRegion, Erstes.Ort)}
        End Function
        ''' <summary>
        ''' Height and TaperAngle are ignored and the solid only takes the profile's Ort, unlike
        ''' BricsCAD, which builds the extruded body from them.
        ''' </summary>
        Public Function AddExtrudedSolid(Profile As Object, Height As Double, TaperAngle As Double) As Acad3DSolid
            Return Neu(New Acad3DSolid, CType(Profile, AcadEntity).Ort)
        End Function
        ''' <summary>PointsArray: x, y, z of each leader vertex; the text sits at the last one.</summary>
        Public Function AddMLeader(PointsArray As Object, ByRef LeaderLineIndex As Integer) As AcadMLeader
            Dim P = CType(CType(PointsArray, Array).Clone, Double())
            LeaderLineIndex = 0
            Return Neu(New AcadMLeader With {.Punkte = P}, New Double() {P(0), P(1), P(2)})
        End Function
        ''' <summary>
        ''' Xscale, Yscale, ZScale and Rotation are ignored, and the name is not checked against the
        ''' drawing's blocks, unlike BricsCAD, which applies the scales and rotation and raises an
        ''' error for an unknown block.
        ''' </summary>
        Public Function InsertBlock(InsertionPoint As Object, Name As String, Xscale As Double, Yscale As Double, ZScale As Double, Rotation As Double, Optional Password As Object = Nothing) As AcadBlockReference
            Return Neu(New AcadBlockReference With {.Name = Name}, InsertionPoint)
        End Function
    End Class

    Public Class AcadModelSpace
        Inherits AcadBlock
        Friend Sub New(Doc As BricscadApp.AcadDocument)
            MyBase.New(Doc, "*Model_Space")
        End Sub
    End Class

    Public Class AcadPaperSpace
        Inherits AcadBlock
        Friend Sub New(Doc As BricscadApp.AcadDocument)
            MyBase.New(Doc, "*Paper_Space")
        End Sub
    End Class

    Public Class AcadBlocks
        Private ReadOnly Liste As New List(Of AcadBlock)
        Friend Doc As BricscadApp.AcadDocument
        Public ReadOnly Property Count As Integer
            Get
                Return Liste.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As AcadBlock
            Get
                If TypeOf Index Is String Then
                    If Not Hat(CStr(Index)) Then Throw New Runtime.InteropServices.COMException("Key not found", &H80020009)
                    Return Liste.First(Function(B) B.Name.ToUpper = CStr(Index).ToUpper)
                End If
                Return Liste(CInt(Index))
            End Get
        End Property
        Friend Function Hat(Name As String) As Boolean
            Return Liste.Any(Function(B) B.Name.ToUpper = Name.ToUpper)
        End Function
        Public Function Add(InsertionPoint As Object, Name As String) As AcadBlock
            If Hat(Name) Then Return Item(Name)
            Dim B As New AcadBlock(Doc, Name)
            Liste.Add(B)
            Sitzung.Melden("block definition " & Name)
            Return B
        End Function
    End Class

End Namespace
