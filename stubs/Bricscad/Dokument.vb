' Stand-in for BricsCAD's automation objects (the host program): a drawing, the user's input and
' selection sets. It records what it receives and prints each as a "BricsCAD:" line. It is not BricsCAD.
Namespace BricscadApp

    Public Class AcadDocument
        Public ReadOnly Property Name As String
        Public ReadOnly Property Path As String
        Public ReadOnly Property ModelSpace As AcadModelSpace
        Public ReadOnly Property PaperSpace As AcadPaperSpace
        Public ReadOnly Property Blocks As New AcadBlocks
        Public ReadOnly Property Layers As New AcadLayers(Me)
        Public ReadOnly Property Linetypes As New AcadLineTypes
        Public ReadOnly Property Groups As New AcadGroups
        Public ReadOnly Property Dictionaries As New AcadDictionaries
        Public ReadOnly Property RegisteredApplications As New AcadRegisteredApplications
        Public ReadOnly Property SelectionSets As New AcadSelectionSets(Me)
        Public ReadOnly Property SummaryInfo As New AcadSummaryInfo
        Public ReadOnly Property Utility As New AcadUtility
        Public ReadOnly Property TextStyles As New AcadTextStyles
        Public ReadOnly Property DimStyles As New AcadDimStyles
        Public Property ActiveDimStyle As AcadDimStyle = DimStyles.Add("Standard")
        Public Property ActiveTextStyle As AcadTextStyle = TextStyles.Add("Standard")
        Public ReadOnly Property ActiveLayout As New AcadLayout With {.Name = "Model"}
        Public Property ActiveSpace As AcActiveSpace = AcActiveSpace.acModelSpace
        ''' <summary>Commands and LISP received through SendCommand, in order.</summary>
        Public ReadOnly Property Befehle As New List(Of String)
        Friend NächsterHandle As Integer = &H20
        Private ReadOnly Variablen As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase) From {
            {"CLAYER", "0"}, {"CTAB", "Model"}, {"INSUNITS", 4S}, {"ATTREQ", 1S}, {"ATTDIA", 0S}, {"OSMODE", 0S},
            {"OSMODE3D", 0S}, {"SNAPMODE", 0S}, {"SNAPTYPE", 0S}, {"SNAPUNIT", New Double() {10, 10}}, {"UCSICON", 3S},
            {"FILEDIA", 1S}, {"TEXTSTYLE", "Standard"}, {"CMLEADERSTYLE", "Standard"}, {"QUADDISPLAY", 1S},
            {"DYNMODE", 3S}, {"ROLLOVERTIPS", 1S}, {"ORTHOMODE", 0S}, {"AUTOSNAP", 63S}, {"SELECTIONMODES", 3S},
            {"CECOLOR", "BYLAYER"}, {"CELTYPE", "ByLayer"}, {"CELWEIGHT", -1S}, {"CETRANSPARENCY", "ByLayer"},
            {"USERS1", ""}, {"USERS2", ""}, {"USERS3", ""}, {"USERS4", ""}, {"USERS5", ""},
            {"USERR1", 0.0}, {"USERR2", 0.0}, {"USERI1", 0S}, {"MTEXTED", ""}, {"UCSDETECT", 0S}, {"PDMODE", 0S},
            {"SAVETIME", 10S}, {"SAVEFILEPATH", IO.Path.GetTempPath}, {"LOGFILEMODE", 0S}, {"LOGFILEPATH", IO.Path.GetTempPath},
            {"ISAVEBAK", 1S}, {"ISAVEPERCENT", 50S}, {"TDINDWG", 0.0}, {"CMDECHO", 1S}, {"MODEMACRO", ""},
            {"VIEWDIR", New Double() {0, 0, 1}}, {"LASTPOINT", New Double() {0, 0, 0}}}

        Friend Sub New(Name As String, Pfad As String)
            Me.Name = Name
            Path = Pfad
            ModelSpace = New AcadModelSpace(Me)
            PaperSpace = New AcadPaperSpace(Me)
            Blocks.Doc = Me
            Layers.Add("0")
        End Sub

        Public ReadOnly Property FullName As String
            Get
                If Path = "" Then Return ""
                Return Path & Name
            End Get
        End Property
        Public ReadOnly Property WindowTitle As String
            Get
                Return Name
            End Get
        End Property

        Public Property ActiveLayer As AcadLayer
            Get
                Return Layers.Item(CStr(Variablen("CLAYER")))
            End Get
            Set(value As AcadLayer)
                SetVariable("CLAYER", value.Name)
            End Set
        End Property

        Public Function GetVariable(Name As String) As Object
            ' This stub knows only the names in the fixed table above and raises an error for any
            ' other system variable, though BricsCAD knows many more.
            If Not Variablen.ContainsKey(Name) Then Throw New Runtime.InteropServices.COMException("Error getting system variable " & Name, &H80020009)
            Return Variablen(Name)
        End Function

        Public Sub SetVariable(Name As String, Value As Object)
            If Name.ToUpper = "CLAYER" Then Value = Layers.Item(CStr(Value)).Name
            ' This stub stores any name and value without checks, whereas BricsCAD rejects unknown
            ' or read-only variables and values of the wrong type.
            Variablen(Name) = Value
            Sitzung.Melden("setvar " & Name.ToUpper & " = " & Sitzung.Darstellung(Value))
        End Sub

        ''' <summary>Takes a command or LISP text as typed on the command line; recorded, not interpreted.</summary>
        Public Sub SendCommand(Command As String)
            Befehle.Add(Command)
            Sitzung.Melden("command " & Command.Replace(vbCr, "\r").Replace(vbLf, "\n").Replace(Chr(3), "^C"))
        End Sub

        Public Sub Regen(WhichViewports As AcRegenType)
            ' In this stub, Regen and the undo marks only print a line; nothing is redrawn and no
            ' undo group is made.
            Sitzung.Melden("regen " & WhichViewports.ToString)
        End Sub
        Public Sub StartUndoMark()
            Sitzung.Melden("undo mark start")
        End Sub
        Public Sub EndUndoMark()
            Sitzung.Melden("undo mark end")
        End Sub

        Public Sub Activate()
            Sitzung.Aktiv = Me
            Sitzung.Melden("activate " & Name)
        End Sub

        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional FileName As Object = Nothing)
            ' SaveChanges and FileName are ignored and nothing is saved in this stub; BricsCAD can
            ' save the drawing on close.
            Sitzung.Melden("close " & Name)
            Sitzung.Dokumente.Entfernen(Me)
        End Sub

        ''' <summary>Copies the objects into Owner (a block); returns the copies.</summary>
        Public Function CopyObjects(Objects As Object, Optional Owner As Object = Nothing, Optional IdPairs As Object = Nothing) As Object
            ' IdPairs is ignored in this stub, while BricsCAD fills it with the pairs of source
            ' object and copy.
            Dim Ziel As AcadBlock = If(Owner, ModelSpace)
            Dim Kopien As New List(Of Object)
            For Each O As AcadEntity In CType(Objects, Array)
                Kopien.Add(Ziel.Aufnehmen(O.Kopie))
            Next
            Return Kopien.ToArray
        End Function

        Friend Function Objekt(Handle As String) As AcadEntity
            For Each Raum In New AcadBlock() {ModelSpace, PaperSpace}
                For Each E In Raum.Elemente
                    If E.Handle.ToUpper = Handle.Trim.ToUpper Then Return E
                Next
            Next
            Throw New Runtime.InteropServices.COMException("No object with handle " & Handle, &H80020009)
        End Function
    End Class

    Public Class AcadLayout
        Public Property Name As String
    End Class

    ''' <summary>The user's picks and typing, answered from the file BRICSCAD_INPUT (one answer a line).</summary>
    Public Class AcadUtility
        Public Function GetPoint(Optional Point As Object = Nothing, Optional Prompt As Object = Nothing) As Object
            ' The base point is ignored here, so no rubber-band line is drawn from it as in
            ' BricsCAD.
            Return Sitzung.Punkt(Sitzung.Antwort("GetPoint " & Prompt))
        End Function

        Public Function GetDistance(Optional Point As Object = Nothing, Optional Prompt As Object = Nothing) As Object
            Return Double.Parse(Sitzung.Antwort("GetDistance " & Prompt), Globalization.CultureInfo.InvariantCulture)
        End Function

        ''' <summary>Answer: the entity's handle, optionally followed by a blank and the picked point.</summary>
        Public Sub GetEntity(ByRef Object_ As Object, ByRef PickedPoint As Object, Optional Prompt As Object = Nothing)
            Dim A = Sitzung.Antwort("GetEntity " & Prompt).Trim.Split(New Char() {" "c}, 2)
            Object_ = Sitzung.Aktiv.Objekt(A(0))
            PickedPoint = If(A.Length > 1, Sitzung.Punkt(A(1)), New Double(2) {})
        End Sub

        ''' <summary>No view is turned in the stand-in: every coordinate system is the world's.</summary>
        Public Function TranslateCoordinates(Point As Object, FromCoordSystem As AcCoordinateSystem, ToCoordSystem As AcCoordinateSystem, Displacement As Integer, Optional OCSNormal As Object = Nothing) As Object
            Return CType(Point, Array).Clone
        End Function

        Public Sub Prompt(Message As String)
            Sitzung.Melden("prompt " & Message.Replace(vbCr, "\r").Replace(vbLf, "\n"))
        End Sub
    End Class

    Public Class AcadSelectionSets
        Private ReadOnly Doc As AcadDocument
        Private ReadOnly Sätze As New List(Of AcadSelectionSet)
        Friend Sub New(Doc As AcadDocument)
            Me.Doc = Doc
        End Sub
        Default Public ReadOnly Property Item(Index As Object) As AcadSelectionSet
            Get
                If TypeOf Index Is String Then Return Sätze.First(Function(S) S.Name.ToUpper = CStr(Index).ToUpper)
                Return Sätze(CInt(Index))
            End Get
        End Property
        ''' <summary>Raises an error when a set of that name exists, as BricsCAD does.</summary>
        Public Function Add(Name As String) As AcadSelectionSet
            If Sätze.Any(Function(S) S.Name.ToUpper = Name.ToUpper) Then Throw New Runtime.InteropServices.COMException("Duplicate record name", &H80200058)
            Dim Satz As New AcadSelectionSet(Doc, Name, Me)
            Sätze.Add(Satz)
            Return Satz
        End Function
        Friend Sub Entfernen(Satz As AcadSelectionSet)
            Sätze.Remove(Satz)
        End Sub
    End Class

    Public Class AcadSelectionSet
        Private ReadOnly Doc As AcadDocument
        Private ReadOnly Besitzer As AcadSelectionSets
        Private ReadOnly Liste As New List(Of AcadEntity)
        Public ReadOnly Property Name As String
        Friend Sub New(Doc As AcadDocument, Name As String, Besitzer As AcadSelectionSets)
            Me.Doc = Doc
            Me.Name = Name
            Me.Besitzer = Besitzer
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return Liste.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As AcadEntity
            Get
                Return Liste(CInt(Index))
            End Get
        End Property

        ''' <summary>Items: an array of entities, as BricsCAD takes it; a single entity raises an error.</summary>
        Public Sub AddItems(Items As Object)
            If Not TypeOf Items Is Array Then Throw New ArgumentException("Invalid argument Items in AddItems")
            For Each E In Einzeln(Items)
                If Not Liste.Contains(E) Then Liste.Add(E)
            Next
        End Sub
        Public Sub RemoveItems(Objects As Object)
            For Each E In Einzeln(Objects)
                Liste.Remove(E)
            Next
        End Sub
        Public Sub Delete()
            Besitzer.Entfernen(Me)
        End Sub

        ''' <summary>Mode acSelectionSetAll takes every entity of the drawing that passes the filter.</summary>
        Public Sub [Select](Mode As AcSelect, Optional Point1 As Object = Nothing, Optional Point2 As Object = Nothing, Optional FilterType As Object = Nothing, Optional FilterData As Object = Nothing)
            ' BricsCAD also selects by window, crossing, fence, last and previous; this stub
            ' accepts only the mode that takes everything.
            If Mode <> AcSelect.acSelectionSetAll Then Throw New NotSupportedException("stand-in: only acSelectionSetAll")
            For Each Raum In New AcadBlock() {Doc.ModelSpace, Doc.PaperSpace}
                AddItems(Raum.Elemente.Where(Function(E) E.Passt(FilterType, FilterData)).ToArray)
            Next
            Sitzung.Melden("select all " & Name & ": " & Count)
        End Sub

        ''' <summary>Answer: the handles of the chosen entities, separated by blanks.</summary>
        Public Sub SelectOnScreen(Optional FilterType As Object = Nothing, Optional FilterData As Object = Nothing)
            For Each H In Sitzung.Antwort("SelectOnScreen " & Name).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                Dim E = Doc.Objekt(H)
                If E.Passt(FilterType, FilterData) Then AddItems({E})
            Next
        End Sub

        ''' <summary>The entities whose geometry passes within 0.001 of the point.</summary>
        Public Sub SelectAtPoint(Point As Object, Optional FilterType As Object = Nothing, Optional FilterData As Object = Nothing)
            Dim Raum As AcadBlock = If(Doc.ActiveSpace = AcActiveSpace.acModelSpace, CType(Doc.ModelSpace, AcadBlock), Doc.PaperSpace)
            AddItems(Raum.Elemente.Where(Function(E) E.Abstand(CType(Point, Double())) <= 0.001 AndAlso E.Passt(FilterType, FilterData)).ToArray)
            Sitzung.Melden("select at point " & Sitzung.Darstellung(Point) & ": " & Count)
        End Sub

        Private Shared Function Einzeln(Items As Object) As IEnumerable(Of AcadEntity)
            If TypeOf Items Is AcadEntity Then Return {CType(Items, AcadEntity)}
            Return CType(Items, IEnumerable).Cast(Of AcadEntity)()
        End Function
    End Class

End Namespace
