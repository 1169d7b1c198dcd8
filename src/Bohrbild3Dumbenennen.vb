''' <summary>
''' Benennt das in Bohrbild3D gewählte Bohrbild um: .DWG, .WMF und .TXT im Ordner Pfad/DWG3D.
''' </summary>
Public Class Bohrbild3Dumbenennen
    ''' <summary>
    ''' Name selected in Bohrbild3D's list at load; appending "" turns no selection into an empty
    ''' string.
    ''' </summary>
    Private AlterName As String

    Private Sub Bohrbild3Dumbenennen_Load(sender As Object, e As EventArgs) Handles Me.Load
        AlterName = Bohrbild3D.ListeErstellen.SelectedItem & ""
        Text = AlterName : NeuerName.Text = AlterName
        OK.Text = Sp.Alle(36) : Abbrechen.Text = Sp.Alle(37)
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        Dim Pfad As String = Reg.Lesen("Pfad", "DWG3D") & ""
        Dim Neu As String = Fu.SonderZeichenEntfernenErsetzen(NeuerName.Text, "").Trim
        ' An empty old or new name, or an unchanged one, closes the dialog without renaming
        ' anything.
        If AlterName = "" OrElse Neu = "" OrElse Neu = AlterName Then Close() : Exit Sub
        ' An existing .DWG with the new name stops the rename and keeps the dialog open.
        If File.Exists(Pfad & Neu & ".DWG") Then
            MsgBox(Neu & ".DWG", MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground, Text)
            Exit Sub
        End If
        For Each Endung In {".DWG", ".WMF", ".TXT"}
            ' Only files that exist are moved, so a drawing without a preview or text is still
            ' renamed.
            If File.Exists(Pfad & AlterName & Endung) Then File.Move(Pfad & AlterName & Endung, Pfad & Neu & Endung)
        Next
        ' Setting DialogResult closes the modal dialog and reports the rename to the caller.
        DialogResult = DialogResult.OK
    End Sub
End Class
