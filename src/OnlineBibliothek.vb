''' <summary>
''' Lädt Bibliotheken vom Server (Strato): für das Programm in OB/Programm ("BS" Blöcke und Symbole,
''' "BB" Bohrbilder, "PM" Projektbeispiele) die Ordner unter Bibliothek/&lt;Programm&gt;/.
''' </summary>
Public Class OnlineBibliothek
    ''' <summary>
    ''' Read once when the form loads, and used afterwards to build both the server path and the
    ''' local target path.
    ''' </summary>
    Private Programm As String

    Private Sub OnlineBibliothek_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Appending "" turns a missing registry value into an empty string.
        Programm = Reg.Lesen("OB", "Programm") & ""
        Text = Sp.OB(0) : Laden.Text = Sp.OB(1) : Schließen.Text = Sp.OB(2)
        Liste.Items.Clear()
        Dim Ordner = Strato.VerzeichnisLesen(ServerPfad())
        If Ordner Is Nothing Then
            Status.Text = Sp.OB(3) : Laden.Enabled = False : Exit Sub
        End If
        For Each Eintrag In Ordner
            ' Only subfolders whose names do not start with "." are offered for download.
            If Eintrag.IsDirectory AndAlso Not Eintrag.Name.StartsWith(".") Then Liste.Items.Add(Eintrag.Name)
        Next
        Status.Text = "" : Laden.Enabled = True
    End Sub

    Private Function ServerPfad() As String
        Return "Bibliothek/" & Programm
    End Function

    ''' <summary>Der lokale Ordner, in den das Programm seine Bibliotheken legt.</summary>
    Private Function ZielPfad() As String
        Select Case Programm
            Case "BS" : Return Reg.Lesen("Pfad", "Block") & ""
            Case "BB" : Return Reg.Lesen("Pfad", "DWG3D") & ""
            ' Any other key, including an empty one, downloads into the project path.
            Case Else : Return Reg.Lesen("ProVer1", "ProjektPfad") & ""
        End Select
    End Function

    Private Sub Laden_Click(sender As Object, e As EventArgs) Handles Laden.Click
        Dim Fehler As Boolean = False
        For Each Name As String In Liste.CheckedItems
            Status.Text = Sp.OB(4) & " " & Name : Status.Refresh()
            ' Bohrbilder liegen ohne Unterordner in Pfad/DWG3D.
            Dim Nach As String = ZielPfad() & If(Programm = "BB", "", Name & "\")
            If OrdnerLaden(ServerPfad() & "/" & Name, Nach) Then
                ' Only "BS" registers the downloaded folder, passed without its trailing
                ' backslash.
                If Programm = "BS" Then BuS.SVL_Hinzu(Nach.TrimEnd("\"c))
            Else
                ' A failed folder does not stop the loop; the remaining checked folders are still
                ' tried.
                Fehler = True
            End If
        Next
        Strato.Schliesen()
        Status.Text = If(Fehler, Sp.OB(3), Sp.OB(5))
    End Sub

    ''' <summary>
    ''' Recurses into subfolders. Nach must end with "\" because names are appended directly. The
    ''' first failure returns False at once, and files already written stay on disk.
    ''' </summary>
    Private Function OrdnerLaden(Von As String, Nach As String) As Boolean
        Dim Einträge = Strato.VerzeichnisLesen(Von)
        If Einträge Is Nothing Then Return False
        ' Creates any missing parent folders and does nothing if the folder exists.
        Directory.CreateDirectory(Nach)
        For Each Eintrag In Einträge
            If Eintrag.Name.StartsWith(".") Then Continue For
            If Eintrag.IsDirectory Then
                If Not OrdnerLaden(Von & "/" & Eintrag.Name, Nach & Eintrag.Name & "\") Then Return False
            ElseIf Not Strato.DownloadFile(Von & "/" & Eintrag.Name, Nach & Eintrag.Name) Then
                Return False
            End If
        Next
        Return True
    End Function
End Class
