Partial Class Einstellungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Text des Registers Info: Programm, Version, Werkzeuge mit ihren StartCodes, BricsCAD und die
    ''' Verzeichnisse des Programms.
    ''' </summary>
    Private Function InfomationsText() As String
        Dim T As New System.Text.StringBuilder
        T.AppendLine(My.Application.Info.AssemblyName & " " & Application.ProductVersion)
        T.AppendLine("Programm zu BricsCAD für Projekte und Zeichnungen, Positionsnummern, Stücklisten,")
        T.AppendLine("Blöcke und Symbole, 3D-Bohrbilder und Schriftkopfdaten.")
        T.AppendLine()
        T.AppendLine("Werkzeuge (StartCode):")
        ' Each row of the tool list holds the StartCode in column 0 and its description in column
        ' 1.
        Dim Werkzeuge(,) As String = Fu.WerkzeugListe()
        ' GetUpperBound(0) is the last row index, so a list with no rows (bound -1) adds no tool
        ' lines.
        For i = 0 To Werkzeuge.GetUpperBound(0)
            ' PadRight(6) lines up descriptions only for codes of up to six characters, since
            ' longer codes are not cut: "AB" becomes "AB" plus four spaces.
            T.AppendLine("    " & Werkzeuge(i, 0).PadRight(6) & Werkzeuge(i, 1))
        Next
        T.AppendLine()
        T.AppendLine("BricsCAD: " & BcadSchlüsselNamen)
        T.AppendLine("Programmverzeichnis: " & Reg.Lesen("Pfad", "App"))
        T.AppendLine("Programmdaten: " & Reg.Lesen("Pfad", "ProgrammDaten"))
        T.AppendLine()
        T.AppendLine("Hilfe: " & UrlHilfe)
        ' Append rather than AppendLine leaves no line break after the last line of the returned
        ' text.
        T.Append("Homepage: " & UrlHomepage)
        Return T.ToString
    End Function

End Class
