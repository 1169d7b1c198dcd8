''' <summary>
''' Sizes the form to its MSG1 control and makes it visible on load, calling Anhalten(0.1) after
''' loading and after closing.
''' </summary>
Public Class HinweisBox
    Private Sub HinweisBox_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Height = Me.MSG1.Height
        Me.Width = Me.MSG1.Width
        Me.Visible = True
        Call Anhalten(0.1)
    End Sub
    Private Sub HinweisBox_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Call Anhalten(0.1)
    End Sub
End Class
