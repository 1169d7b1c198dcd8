''' <summary>
''' Start window with one button per tool. On load it labels the buttons from the Sp text tables,
''' and a click passes the button's Tag as the command code to StarteBefehl. Tooltips and the close
''' box follow the mTT setting read through Reg, and closing the window calls SchließePmKomplett.
''' </summary>
Public Class Übersicht
    '###################################################################
    ' Übersicht: ein Knopf je Werkzeug dieses Programms (Tag = StartCode).
    '###################################################################
    Public Const StartCode As String = "UE"

    Private Sub Übersicht_Load(sender As Object, e As EventArgs) Handles Me.Load
        Text = Application.ProductName & " " & My.Application.Info.Version.ToString(3)
        UePos.Text = Sp.PosER(0)
        UeStk.Text = Sp.PosSt(0)
        UeBuS.Text = Sp.BuS(0)
        UeBohrbild3D.Text = Sp.BB3(0)
        UeDwgDatenEditor.Text = Sp.DE(0)
        UeProjektVerwaltung.Text = Sp.ZPv(0)
        UeEinstellungen.Text = Sp.Einstell(0)
        UeAus.Text = Sp.Alle(29)
        ÜbersichtEinstellen()
    End Sub

    ''' <summary>Tooltips und ControlBox nach Einstellungen/mTT, wie in den Werkzeugen.</summary>
    Public Sub ÜbersichtEinstellen()
        If CBool(Reg.Lesen("Einstellungen", "mTT")) Then
            ControlBox = True : TT.Active = True
            ' Werkzeuge must hold only buttons, because the loop casts each of its controls to
            ' Button.
            For Each Knopf As Button In Werkzeuge.Controls
                ' The tooltip is the button text followed by its Tag in parentheses; an empty Tag
                ' adds nothing.
                TT.SetToolTip(Knopf, Knopf.Text & If(Knopf.Tag = "", "", " (" & Knopf.Tag & ")"))
            Next
        Else
            ControlBox = False : TT.Active = False
        End If
    End Sub

    Private Sub Werkzeug_Click(sender As Object, e As EventArgs) Handles UePos.Click, UeStk.Click, UeBuS.Click, UeBohrbild3D.Click,
            UeDwgDatenEditor.Click, UeProjektVerwaltung.Click, UeEinstellungen.Click
        ' UeAus is not in this handler; its own handler closes the window instead.
        StarteBefehl(Me, sender.Tag)
    End Sub

    Private Sub UeAus_Click(sender As Object, e As EventArgs) Handles UeAus.Click
        Close()
    End Sub

    Private Sub Übersicht_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        SchließePmKomplett()
    End Sub
End Class
