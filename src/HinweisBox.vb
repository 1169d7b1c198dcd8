Public Class HinweisBox
    Private Sub HinweisBox_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Height = Me.MSG1.Height
        Me.Width = Me.MSG1.Width
        ' Shows the form right away, so the message is already on screen before Anhalten runs.
        Me.Visible = True
        Dim warten As Double = 0.1
        Call Anhalten(warten)
    End Sub
    Private Sub HinweisBox_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Dim warten As Double = 0.1
        Call Anhalten(warten)
    End Sub
End Class
