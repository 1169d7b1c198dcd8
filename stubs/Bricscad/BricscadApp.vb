' Stand-in for BricsCAD's automation objects (the host program): the application, its drawings and
' preferences. It holds the drawings in memory, records what it receives and prints each as a
' "BricsCAD:" line on standard output. It is not BricsCAD.
Namespace BricscadApp

    ''' <summary>The running BricsCAD. All instances share one session (one running program).</summary>
    <Runtime.InteropServices.ProgId("BricscadApp.AcadApplication.21.0")>
    Public Class AcadApplication
        Public Sub New()
            Sitzung.Starten()
        End Sub
        Public ReadOnly Property Documents As AcadDocuments
            Get
                Return Sitzung.Dokumente
            End Get
        End Property
        Public ReadOnly Property ActiveDocument As AcadDocument
            Get
                Return Sitzung.Aktiv
            End Get
        End Property
        Public ReadOnly Property Caption As String
            Get
                If Sitzung.Aktiv Is Nothing Then Return "BricsCAD"
                Return "BricsCAD - [" & Sitzung.Aktiv.Name & "]"
            End Get
        End Property
        ''' <summary>
        ''' Fixed text in this stub; BricsCAD reports the version of the installed program.
        ''' </summary>
        Public ReadOnly Property Version As String = "21.2.07 (x64)"
        Public ReadOnly Property Preferences As New AcadPreferences
        ''' <summary>
        ''' Starts empty in this stub and holds only groups loaded through Load, whereas BricsCAD
        ''' lists the menu groups it has already loaded.
        ''' </summary>
        Public ReadOnly Property MenuGroups As New AcadMenuGroups
        ''' <summary>
        ''' Setting this only stores the value here; in BricsCAD it shows or hides the program
        ''' window.
        ''' </summary>
        Public Property Visible As Boolean = True
    End Class

    ''' <summary>The state of the running stand-in: open drawings, the answers of the user, the output.</summary>
    Friend Module Sitzung
        Friend Dokumente As AcadDocuments
        Friend Aktiv As AcadDocument
        Private Antworten As Queue(Of String)
        Private AntwortDatei As String

        Friend Sub Starten()
            If Dokumente IsNot Nothing Then Exit Sub
            Dokumente = New AcadDocuments
            Dokumente.Aufnehmen(NeueZeichnung("Drawing1.dwg", "", Environment.GetEnvironmentVariable("BRICSCAD_DRAWING")))
        End Sub

        ''' <summary>A drawing as it is before the program acts: its set-up and content are not reported.</summary>
        Friend Function NeueZeichnung(Name As String, Pfad As String, Datei As String) As AcadDocument
            Still = True
            Try
                Dim Doc As New AcadDocument(Name, Pfad)
                If Datei <> "" Then Zeichnungsdatei.Laden(Doc, Datei)
                Return Doc
            Finally
                Still = False
            End Try
        End Function
        Private Still As Boolean

        Friend Sub Melden(Text As String)
            If Not Still Then Console.WriteLine("BricsCAD: " & Text)
        End Sub

        ''' <summary>
        ''' Next line of the file BRICSCAD_INPUT (read again when the variable names another file); a
        ''' line ESC, or no line left, raises BricsCAD's cancel error.
        ''' </summary>
        Friend Function Antwort(Frage As String) As String
            Dim Datei As String = Environment.GetEnvironmentVariable("BRICSCAD_INPUT")
            If Antworten Is Nothing OrElse Datei <> AntwortDatei Then
                Antworten = New Queue(Of String)
                AntwortDatei = Datei
                If Datei <> "" AndAlso IO.File.Exists(Datei) Then
                    For Each Zeile In IO.File.ReadAllLines(Datei)
                        Antworten.Enqueue(Zeile)
                    Next
                End If
            End If
            If Antworten.Count = 0 OrElse Antworten.Peek.Trim.ToUpper = "ESC" Then
                If Antworten.Count > 0 Then Antworten.Dequeue()
                Melden(Frage & " *Cancel*")
                Throw New Runtime.InteropServices.COMException("Method '" & Frage & "' of object 'IAcadUtility' failed", &H80020009)
            End If
            Dim A As String = Antworten.Dequeue
            Melden(Frage & " <- " & A)
            Return A
        End Function

        ''' <summary>Reads "x,y[,z]" (decimal point) into a Double(2).</summary>
        Friend Function Punkt(Text As String) As Double()
            Dim T = Text.Split(","c)
            Dim P(2) As Double
            For i = 0 To Math.Min(2, T.Length - 1)
                P(i) = Double.Parse(T(i).Trim, Globalization.CultureInfo.InvariantCulture)
            Next
            Return P
        End Function

        Friend Function Darstellung(Wert As Object) As String
            If Wert Is Nothing Then Return "Nothing"
            If TypeOf Wert Is Array Then
                Dim L As New List(Of String)
                For Each W In CType(Wert, Array)
                    L.Add(Darstellung(W))
                Next
                Return "(" & String.Join(",", L) & ")"
            End If
            If TypeOf Wert Is BricscadDb.AcadObject Then Return CType(Wert, BricscadDb.AcadObject).Handle
            Return Convert.ToString(Wert, Globalization.CultureInfo.InvariantCulture)
        End Function
    End Module

    Public Class AcadDocuments
        Private ReadOnly Liste As New List(Of AcadDocument)
        Public ReadOnly Property Count As Integer
            Get
                Return Liste.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As AcadDocument
            Get
                ' In this stub, a name that is not open raises InvalidOperationException from
                ' First, while BricsCAD raises a COM error.
                If TypeOf Index Is String Then Return Liste.First(Function(D) D.Name.ToUpper = CStr(Index).ToUpper)
                Return Liste(CInt(Index))
            End Get
        End Property
        Friend Sub Aufnehmen(Doc As AcadDocument)
            Liste.Add(Doc)
            Sitzung.Aktiv = Doc
        End Sub
        Friend Sub Entfernen(Doc As AcadDocument)
            Liste.Remove(Doc)
            If Sitzung.Aktiv Is Doc Then Sitzung.Aktiv = Liste.LastOrDefault
        End Sub
        ''' <summary>Opens a drawing: its content comes from the file itself when it is a stand-in text file (see Zeichnungsdatei).</summary>
        Public Function Open(Name As String, Optional ReadOnly_ As Object = Nothing, Optional Password As Object = Nothing) As AcadDocument
            ' ReadOnly_ and Password are ignored in this stub; BricsCAD uses them when opening the
            ' drawing.
            Dim Voll As String = IO.Path.GetFullPath(Name)
            Sitzung.Melden("open " & Voll)
            Dim Doc = Sitzung.NeueZeichnung(IO.Path.GetFileName(Voll), IO.Path.GetDirectoryName(Voll) & IO.Path.DirectorySeparatorChar, Voll)
            Aufnehmen(Doc)
            Return Doc
        End Function
    End Class

    Public Class AcadPreferences
        Public ReadOnly Property OpenSave As New AcadPreferencesOpenSave
        Public ReadOnly Property Display As New AcadPreferencesDisplay
        Public ReadOnly Property Files As New AcadPreferencesFiles
    End Class

    ''' <summary>BricsCAD's folders: below the temporary folder in the stand-in.</summary>
    Public Class AcadPreferencesFiles
        Private Shared ReadOnly Basis As String = IO.Path.Combine(IO.Path.GetTempPath, "BricsCAD-Stand-in")
        Public Property TemplateDwgPath As String = IO.Path.Combine(Basis, "Templates")
        Public Property PrinterStyleSheetPath As String = IO.Path.Combine(Basis, "PlotStyles")
        Public Property SupportPath As String = IO.Path.Combine(Basis, "Support")
    End Class

    Public Class AcadMenuGroups
        Private ReadOnly Liste As New List(Of AcadMenuGroup)
        Public ReadOnly Property Count As Integer
            Get
                Return Liste.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As AcadMenuGroup
            Get
                If TypeOf Index Is String Then Return Liste.First(Function(G) G.Name.ToUpper = CStr(Index).ToUpper)
                Return Liste(CInt(Index))
            End Get
        End Property
        ''' <summary>Loads a menu file; its group name is taken from the line ***MENUGROUP=NAME.</summary>
        Public Function Load(MenuFileName As String, Optional BaseMenu As Object = Nothing) As AcadMenuGroup
            Dim Zeile = IO.File.ReadAllLines(MenuFileName, System.Text.Encoding.Default).FirstOrDefault(Function(Z) Z.ToUpper.StartsWith("***MENUGROUP="))
            Dim G As New AcadMenuGroup(Me) With {.Name = If(Zeile Is Nothing, IO.Path.GetFileNameWithoutExtension(MenuFileName), Zeile.Substring(13).Trim), .MenuFileName = MenuFileName}
            Liste.Add(G)
            Sitzung.Melden("menu load " & G.Name & " from " & MenuFileName)
            Return G
        End Function
        Friend Sub Entfernen(G As AcadMenuGroup)
            Liste.Remove(G)
            Sitzung.Melden("menu unload " & G.Name)
        End Sub
    End Class

    Public Class AcadMenuGroup
        Private ReadOnly Gruppen As AcadMenuGroups
        Friend Sub New(Gruppen As AcadMenuGroups)
            Me.Gruppen = Gruppen
        End Sub
        Public Property Name As String
        Public Property MenuFileName As String
        Public Sub Unload()
            Gruppen.Entfernen(Me)
        End Sub
    End Class

    Public Class AcadPreferencesOpenSave
        Public Property AutoSaveInterval As Integer = 10
        Public Property CreateBackup As Boolean = True
        Public Property SaveAsType As BricscadDb.AcSaveAsType = BricscadDb.AcSaveAsType.ac2018_dwg
    End Class

    Public Class AcadPreferencesDisplay
        Private Farbe As UInteger
        ''' <summary>Background of model space as OLE colour (&amp;HBBGGRR).</summary>
        Public Property GraphicsWinModelBackgrndColor As UInteger
            Get
                Return Farbe
            End Get
            Set(value As UInteger)
                Farbe = value
                Sitzung.Melden("model background " & value)
            End Set
        End Property
    End Class

End Namespace
