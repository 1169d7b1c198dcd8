' Stand-in for BricsCAD's automation objects (the host program): the drawing's tables (layers,
' linetypes, groups, dictionaries, registered applications), its summary information and the
' enumerations the program names. Changes are printed as "BricsCAD:" lines. It is not BricsCAD.
Namespace BricscadDb

    Public Class AcadLayers
        Implements IEnumerable
        Private ReadOnly Doc As AcadDocument
        Private ReadOnly Liste As New List(Of AcadLayer)
        Friend Sub New(Doc As AcadDocument)
            Me.Doc = Doc
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return Liste.Count
            End Get
        End Property
        ''' <summary>By position or by name (any case); an unknown name raises an error.</summary>
        Default Public ReadOnly Property Item(Index As Object) As AcadLayer
            Get
                If TypeOf Index Is String Then
                    Dim L = Liste.FirstOrDefault(Function(x) x.Name.ToUpper = CStr(Index).ToUpper)
                    If L Is Nothing Then Throw New Runtime.InteropServices.COMException("Key not found: " & CStr(Index), &H80020009)
                    Return L
                End If
                Return Liste(CInt(Index))
            End Get
        End Property
        ''' <summary>Returns the existing layer when the name is taken.</summary>
        Public Function Add(Name As String) As AcadLayer
            Dim L = Liste.FirstOrDefault(Function(x) x.Name.ToUpper = Name.ToUpper)
            If L Is Nothing Then
                L = New AcadLayer(Name)
                Liste.Add(L)
                Sitzung.Melden("layer add " & Name)
            End If
            Return L
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Liste.GetEnumerator
        End Function
    End Class

    Public Class AcadLayer
        Inherits AcadObject
        Private ReadOnly Werte As New Dictionary(Of String, Object)
        Friend Sub New(Name As String)
            Me.Name = Name
        End Sub
        Public ReadOnly Property Name As String
        Private Function Lesen(Of T)(Was As String, Vorgabe As T) As T
            Return If(Werte.ContainsKey(Was), CType(Werte(Was), T), Vorgabe)
        End Function
        Private Sub Setzen(Was As String, Wert As Object)
            Werte(Was) = Wert
            Sitzung.Melden("layer " & Name & " " & Was & " = " & Sitzung.Darstellung(Wert))
        End Sub
        Public Property Lock As Boolean
            Get
                Return Lesen("Lock", False)
            End Get
            Set(value As Boolean)
                Setzen("Lock", value)
            End Set
        End Property
        Public Property LayerOn As Boolean
            Get
                Return Lesen("LayerOn", True)
            End Get
            Set(value As Boolean)
                Setzen("LayerOn", value)
            End Set
        End Property
        Public Property Freeze As Boolean
            Get
                Return Lesen("Freeze", False)
            End Get
            Set(value As Boolean)
                Setzen("Freeze", value)
            End Set
        End Property
        Public Property color As AcColor
            Get
                Return Lesen("color", AcColor.acWhite)
            End Get
            Set(value As AcColor)
                Setzen("color", CInt(value))
            End Set
        End Property
        Public Property Linetype As String
            Get
                Return Lesen("Linetype", "Continuous")
            End Get
            Set(value As String)
                Setzen("Linetype", value)
            End Set
        End Property
        Public Property Lineweight As AcLineWeight
            Get
                Return Lesen("Lineweight", AcLineWeight.acLnWtByLwDefault)
            End Get
            Set(value As AcLineWeight)
                Setzen("Lineweight", CInt(value))
            End Set
        End Property
        Public Property Plottable As Boolean
            Get
                Return Lesen("Plottable", True)
            End Get
            Set(value As Boolean)
                Setzen("Plottable", value)
            End Set
        End Property
        Public Property Description As String
            Get
                Return Lesen("Description", "")
            End Get
            Set(value As String)
                Setzen("Description", value)
            End Set
        End Property
    End Class

    Public Class AcadLineTypes
        Private ReadOnly Liste As New List(Of AcadLineType) From {New AcadLineType("ByBlock"), New AcadLineType("ByLayer"), New AcadLineType("Continuous")}
        Public ReadOnly Property Count As Integer
            Get
                Return Liste.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As AcadLineType
            Get
                ' An unknown name makes First throw an InvalidOperationException, unlike BricsCAD,
                ' which raises a COM "Key not found" error.
                If TypeOf Index Is String Then Return Liste.First(Function(L) L.Name.ToUpper = CStr(Index).ToUpper)
                Return Liste(CInt(Index))
            End Get
        End Property
        ''' <summary>Loads a linetype that the .lin file defines ("*NAME," line); raises an error otherwise.</summary>
        Public Sub Load(Name As String, FileName As String)
            If Liste.Any(Function(L) L.Name.ToUpper = Name.ToUpper) Then Throw New Runtime.InteropServices.COMException("Duplicate record name", &H80200058)
            If Not IO.File.Exists(FileName) OrElse Not IO.File.ReadAllLines(FileName).Any(Function(Z) Z.ToUpper.StartsWith("*" & Name.ToUpper & ",")) Then
                Throw New Runtime.InteropServices.COMException("Linetype " & Name & " not found in " & FileName, &H80020009)
            End If
            Liste.Add(New AcadLineType(Name))
            Sitzung.Melden("linetype load " & Name & " from " & FileName)
        End Sub
    End Class
    Public Class AcadLineType
        Friend Sub New(Name As String)
            Me.Name = Name
        End Sub
        Public ReadOnly Property Name As String
    End Class

    ''' <summary>The style tables (text and dimension styles): by position or by name (any case).</summary>
    Public Class AcadStile(Of T As {AcadStil, New})
        Private ReadOnly Liste As New List(Of T)
        Private ReadOnly Art As String
        Friend Sub New(Art As String)
            Me.Art = Art
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return Liste.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As T
            Get
                ' An unknown name makes First throw an InvalidOperationException, unlike BricsCAD,
                ' which raises a COM "Key not found" error.
                If TypeOf Index Is String Then Return Liste.First(Function(S) S.Name.ToUpper = CStr(Index).ToUpper)
                Return Liste(CInt(Index))
            End Get
        End Property
        ''' <summary>Returns the existing style when the name is taken.</summary>
        Public Function Add(Name As String) As T
            Dim S = Liste.FirstOrDefault(Function(x) x.Name.ToUpper = Name.ToUpper)
            If S Is Nothing Then
                S = New T With {.Name = Name}
                Liste.Add(S)
                Sitzung.Melden(Art & " add " & Name)
            End If
            Return S
        End Function
    End Class
    Public Class AcadStil
        Inherits AcadObject
        Public Property Name As String
    End Class

    Public Class AcadTextStyles
        Inherits AcadStile(Of AcadTextStyle)
        Public Sub New()
            MyBase.New("text style")
        End Sub
    End Class
    Public Class AcadTextStyle
        Inherits AcadStil
        Public Property fontFile As String = "txt.shx"
        Public Property Height As Double
    End Class

    Public Class AcadDimStyles
        Inherits AcadStile(Of AcadDimStyle)
        Public Sub New()
            MyBase.New("dim style")
        End Sub
    End Class
    Public Class AcadDimStyle
        Inherits AcadStil
        ''' <summary>Takes the drawing's current dimension variables into the style.</summary>
        Public Sub CopyFrom(StyleSource As Object)
            ' Only reports: no dimension variables are taken into the style, unlike BricsCAD,
            ' which copies them from the source.
            Sitzung.Melden("dim style " & Name & " copy from drawing")
        End Sub
    End Class

    Public Class AcadGroups
        Private ReadOnly Liste As New List(Of AcadGroup)
        Public Function Add(Name As String) As AcadGroup
            Dim G As New AcadGroup With {.Name = Name}
            Liste.Add(G)
            Sitzung.Melden("group add " & Name)
            Return G
        End Function
    End Class
    Public Class AcadGroup
        Inherits AcadObject
        Private ReadOnly Liste As New List(Of AcadEntity)
        Public Property Name As String
        Public Sub AppendItems(Objects As Object)
            For Each E As AcadEntity In CType(Objects, Array)
                Liste.Add(E)
                Sitzung.Melden("group " & Name & " append " & E.Handle)
            Next
        End Sub
    End Class

    Public Class AcadRegisteredApplications
        Private ReadOnly Namen As New List(Of String)
        ''' <summary>
        ''' Returns the name string itself, unlike BricsCAD, which returns the registered
        ''' application object.
        ''' </summary>
        Public Function Add(Name As String) As Object
            If Not Namen.Contains(Name.ToUpper) Then Namen.Add(Name.ToUpper)
            Return Name
        End Function
    End Class

    Public Class AcadDictionaries
        Private ReadOnly Liste As New List(Of AcadDictionary) From {New AcadDictionary("ACAD_MLEADERSTYLE")}
        Sub New()
            Liste(0).AddObject("Standard", "AcDbMLeaderStyle")
        End Sub
        Default Public ReadOnly Property Item(Index As Object) As AcadDictionary
            Get
                If TypeOf Index Is String Then
                    Dim D = Liste.FirstOrDefault(Function(x) x.Name.ToUpper = CStr(Index).ToUpper)
                    If D Is Nothing Then Throw New Runtime.InteropServices.COMException("Key not found: " & CStr(Index), &H80020009)
                    Return D
                End If
                Return Liste(CInt(Index))
            End Get
        End Property
    End Class

    Public Class AcadDictionary
        Inherits AcadObject
        Private ReadOnly Einträge As New Dictionary(Of String, AcadObject)(StringComparer.OrdinalIgnoreCase)
        Friend Sub New(Name As String)
            Me.Name = Name
        End Sub
        Public ReadOnly Property Name As String
        ''' <summary>An unknown key raises an error.</summary>
        Public Function Item(Name As String) As AcadObject
            If Not Einträge.ContainsKey(Name) Then Throw New Runtime.InteropServices.COMException("Key not found: " & Name, &H80020009)
            Return Einträge(Name)
        End Function
        ''' <summary>The stand-in knows the class AcDbMLeaderStyle.</summary>
        Public Function AddObject(Keyword As String, ObjectName As String) As AcadObject
            If ObjectName <> "AcDbMLeaderStyle" Then Throw New NotSupportedException("stand-in: " & ObjectName)
            Dim S As New AcadMLeaderStyle With {.Name = Keyword}
            Einträge(Keyword) = S
            Sitzung.Melden("dictionary " & Me.Name & " add " & Keyword)
            Return S
        End Function
    End Class

    Public Class AcadMLeaderStyle
        Inherits AcadObject
        Public Property Name As String
        Public Property TextHeight As Double = 2.5
        Public Property ArrowSize As Double = 2.5
        Public Overrides ReadOnly Property ObjectName As String = "AcDbMLeaderStyle"
    End Class

    Public Class AcadSummaryInfo
        Private ReadOnly Eigene As New List(Of KeyValuePair(Of String, String))
        Private T, S, C, A As String
        Public Property Title As String
            Get
                Return T
            End Get
            Set(value As String)
                T = value : Sitzung.Melden("summary Title = " & value)
            End Set
        End Property
        Public Property Subject As String
            Get
                Return S
            End Get
            Set(value As String)
                S = value : Sitzung.Melden("summary Subject = " & value)
            End Set
        End Property
        Public Property Comments As String
            Get
                Return C
            End Get
            Set(value As String)
                C = value : Sitzung.Melden("summary Comments = " & value)
            End Set
        End Property
        Public Property Author As String
            Get
                Return A
            End Get
            Set(value As String)
                A = value : Sitzung.Melden("summary Author = " & value)
            End Set
        End Property
        ''' <summary>Raises an error for a key that is not there.</summary>
        Public Sub GetCustomByKey(key As String, ByRef Value As String)
            Value = Eigene(Stelle(key)).Value
        End Sub
        Public Sub RemoveCustomByKey(key As String)
            Eigene.RemoveAt(Stelle(key))
            Sitzung.Melden("summary remove " & key)
        End Sub
        ''' <summary>Raises an error when the key is taken.</summary>
        Public Sub AddCustomInfo(key As String, Value As String)
            If Eigene.Any(Function(E) E.Key.ToUpper = key.ToUpper) Then Throw New Runtime.InteropServices.COMException("Duplicate key " & key, &H80020009)
            Eigene.Add(New KeyValuePair(Of String, String)(key, Value))
            Sitzung.Melden("summary custom " & key & " = " & Value)
        End Sub
        Private Function Stelle(key As String) As Integer
            Dim i = Eigene.FindIndex(Function(E) E.Key.ToUpper = key.ToUpper)
            If i < 0 Then Throw New Runtime.InteropServices.COMException("Key not found: " & key, &H80020009)
            Return i
        End Function
    End Class

    Public Enum AcLineWeight
        acLnWtByLwDefault = -3
        acLnWt009 = 9
        acLnWt013 = 13
        acLnWt018 = 18
        acLnWt025 = 25
        acLnWt035 = 35
        acLnWt050 = 50
        acLnWt070 = 70
        acLnWt100 = 100
        acLnWt140 = 140
        acLnWt200 = 200
    End Enum

    ''' <summary>Colour index 1 ... 255; 256 is ByLayer.</summary>
    Public Enum AcColor
        acWhite = 7
        acByLayer = 256
    End Enum

    Public Enum AcRegenType
        acActiveViewport = 0
    End Enum

    Public Enum AcCoordinateSystem
        acWorld = 0
        acDisplayDCS = 2
    End Enum

    Public Enum AcActiveSpace
        acPaperSpace = 0
        acModelSpace = 1
    End Enum

    Public Enum AcSelect
        acSelectionSetAll = 5
    End Enum

    Public Enum AcBooleanType
        acUnion = 0
        acSubtraction = 2
    End Enum

    Public Enum AcAlignment
        acAlignmentLeft = 0
        acAlignmentMiddleCenter = 10
    End Enum

    Public Enum AcTextAttachmentType
        acAttachmentTopOfTop = 0
        acAttachmentMiddle = 4
        acAttachmentBottomOfBottom = 6
    End Enum

    ''' <summary>Arrowhead kinds 0 ... 20 (0 closed filled).</summary>
    Public Enum AcDimArrowheadType
        acArrowDefault = 0
    End Enum

    Public Enum AcSaveAsType
        ac2018_dwg = 64
    End Enum

End Namespace
