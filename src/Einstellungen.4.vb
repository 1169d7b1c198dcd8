Partial Class Einstellungen
    Inherits System.Windows.Forms.Form

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fu.FensterAnpassen(Me, Key, 1, StartCode, "E")
        End If
    End Sub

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
        Dim Werkzeuge(,) As String = Fu.WerkzeugListe()
        For i = 0 To Werkzeuge.GetUpperBound(0)
            T.AppendLine("    " & Werkzeuge(i, 0).PadRight(6) & Werkzeuge(i, 1))
        Next
        T.AppendLine()
        T.AppendLine("BricsCAD: " & BcadSchlüsselNamen)
        T.AppendLine("Programmverzeichnis: " & Reg.Lesen("Pfad", "App"))
        T.AppendLine("Programmdaten: " & Reg.Lesen("Pfad", "ProgrammDaten"))
        T.AppendLine()
        T.AppendLine("Hilfe: " & UrlHilfe)
        T.Append("Homepage: " & UrlHomepage)
        Return T.ToString
    End Function

    ''' <summary>
    ''' Farben der Fensterschemata: HD(0) dunkel (wie BricsCADs dunkles COLORTHEME), HD(1) hell (die
    ''' Farben der Fenster).
    ''' </summary>
    Private Sub FarbschemaFüllen()
        ReDim CoTe.HD(1)
        CoTe.HD(0).BC1 = Color.FromArgb(44, 52, 63)
        CoTe.HD(0).BC2 = Color.FromArgb(59, 68, 83)
        CoTe.HD(0).BC3 = Color.FromArgb(33, 40, 48)
        CoTe.HD(0).FC1 = Color.FromArgb(230, 230, 230)
        CoTe.HD(1).BC1 = Color.FromArgb(230, 230, 230)
        CoTe.HD(1).BC2 = Color.FromArgb(230, 230, 230)
        CoTe.HD(1).BC3 = Color.FromArgb(224, 224, 224)
        CoTe.HD(1).FC1 = SystemColors.ControlText
    End Sub

End Class
