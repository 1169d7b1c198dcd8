' Shows a hint that no CAD menu exists yet in BricsCAD, offers to create it, and keeps the "show
' this hint" choice in the registry under the key "CAD". Load fills all captions from Sp and reads
' the stored checkbox state. Only after that does it set aktuell, so CheckedChanged writes back
' changes made by the user and ignores the one made during Load. Ja creates the menu, stores the
' flag as True, closes the form and confirms with a message.
Imports System.Windows.Forms
Imports System.Environment

Imports Microsoft.Office.Interop
Imports Excel = Microsoft.Office.Interop.Excel

Public Class CADmenuHinweis
    ''' <summary>
    ''' Stays False while Load runs and becomes True only at its end. This keeps the registry write
    ''' in MenuHinweis_CheckedChanged from firing for the initial value.
    ''' </summary>
    Private aktuell As Boolean
    Public Const Key As String = "CAD"

    Private Sub CADmenuHinweis_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = Sp.CAD(19) & " - " & Sp.Fe(2)

        Ja.Text = Sp.Alle(36)
        Nein.Text = Sp.Alle(37)
        mehrInfo.Text = Sp.CAD(20)

        Hinweis.Text = "Es wurde noch kein CAD-Menü im BricsCAD erstellt." & vbCrLf & vbCrLf &
                       Sp.CAD(22)
        MenuHinweis.Text = Sp.Alle(43)

        ' Setting Checked here raises CheckedChanged, but aktuell is still False, so nothing is
        ' written back and Pos.OpInfoNicht is left unchanged.
        MenuHinweis.Checked = CBool(Reg.Lesen(Key, "MenuHinweis"))

        aktuell = True
    End Sub

    Private Sub CADmenuHinweis_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Activate()
    End Sub

    Private Sub mehrInfo_Click(sender As Object, e As EventArgs) Handles mehrInfo.Click
        HilfeDateiStart("cad-menu.htm")
    End Sub

    Private Sub Ja_Click(sender As Object, e As EventArgs) Handles Ja.Click
        '-------------------------------------------------Ja
        CAD.MenüErstellen()

        ' Stores the same value name that the checkbox writes, so after a menu has been created
        ' the flag reads as set.
        Reg.Schreiben(Key, "MenuHinweis", True)

        Close()
        ' Runs after Close and still uses Me.Text as caption. SystemModal and MsgBoxSetForeground
        ' bring the confirmation to the front even though the form is closing.
        MsgBox(Sp.CAD(23), MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.Information, Me.Text)
    End Sub

    Private Sub Nein_Click(sender As Object, e As EventArgs) Handles Nein.Click
        '------------------------------------------------------------------Nein
        Close()
    End Sub

    Private Sub MenuHinweis_CheckedChanged(sender As Object, e As EventArgs) Handles MenuHinweis.CheckedChanged
        '-----------------------------------------------------------------------
        If aktuell = True Then
            Reg.Schreiben(Key, "MenuHinweis", MenuHinweis.Checked)

            ' Mirrors the choice into Pos.OpInfoNicht so both checkboxes show the same setting.
            Pos.OpInfoNicht.Checked = MenuHinweis.Checked
        End If
        '------------------------------------------------oo
    End Sub
End Class
