' Stand-in for Excel's automation object (ProgId "Excel.Application"), with only the members the
' program calls: Workbooks.Add, Worksheets(n), Cells(row, column).Value, Visible. It is not Excel.
' The cells of each sheet are written, whenever one is set, to a text file: one row a line, the
' cells separated by TAB. The file is named by the environment variable EXCEL_OUTPUT, else it is
' Excel.txt in the temporary folder; a second workbook or sheet writes beside it with its number
' added (Excel_2.txt ...).
Namespace Microsoft.Office.Interop.Excel

    <System.Runtime.InteropServices.ProgId("Excel.Application")>
    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks
    End Class

    Public Class Workbooks
        Friend Shared Anzahl As Integer
        Public Function Add(Optional Template As Object = Nothing) As Workbook
            Return New Workbook
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly Blätter As New List(Of Worksheet)
        ''' <summary>Sheets count from 1, as in Excel; a new workbook holds one.</summary>
        Public ReadOnly Property Worksheets(Index As Object) As Worksheet
            Get
                Return Blätter(CInt(Index) - 1)
            End Get
        End Property
        Friend Sub New()
            Workbooks.Anzahl += 1
            Blätter.Add(New Worksheet(Workbooks.Anzahl))
        End Sub
    End Class

    Public Class Worksheet
        Private ReadOnly Datei As String
        Friend ReadOnly Zellen As New SortedDictionary(Of Integer, SortedDictionary(Of Integer, Object))
        Friend Sub New(Nr As Integer)
            Datei = If(Environment.GetEnvironmentVariable("EXCEL_OUTPUT"), IO.Path.Combine(IO.Path.GetTempPath, "Excel.txt"))
            If Nr > 1 Then Datei = IO.Path.ChangeExtension(Datei, Nothing) & "_" & Nr & IO.Path.GetExtension(Datei)
        End Sub
        ''' <summary>Rows and columns count from 1.</summary>
        Public ReadOnly Property Cells(RowIndex As Object, ColumnIndex As Object) As Range
            Get
                Return New Range(Me, CInt(RowIndex), CInt(ColumnIndex))
            End Get
        End Property
        Friend Sub Schreiben()
            Dim Zeilen As New List(Of String)
            Dim Letzte As Integer = Zellen.Keys.Max
            For z = 1 To Letzte
                Dim Zeile As SortedDictionary(Of Integer, Object) = Nothing
                If Not Zellen.TryGetValue(z, Zeile) Then Zeilen.Add("") : Continue For
                Zeilen.Add(String.Join(vbTab, Enumerable.Range(1, Zeile.Keys.Max).Select(Function(s) If(Zeile.ContainsKey(s), CStr(Zeile(s)), ""))))
            Next
            IO.File.WriteAllLines(Datei, Zeilen)
        End Sub
    End Class

    Public Class Range
        Private ReadOnly Blatt As Worksheet
        Private ReadOnly Zeile, Spalte As Integer
        Friend Sub New(Blatt As Worksheet, Zeile As Integer, Spalte As Integer)
            Me.Blatt = Blatt : Me.Zeile = Zeile : Me.Spalte = Spalte
        End Sub
        Public WriteOnly Property Value As Object
            Set(value As Object)
                If Not Blatt.Zellen.ContainsKey(Zeile) Then Blatt.Zellen(Zeile) = New SortedDictionary(Of Integer, Object)
                Blatt.Zellen(Zeile)(Spalte) = value
                Blatt.Schreiben()
            End Set
        End Property
    End Class

End Namespace
