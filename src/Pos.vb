' Partial Windows Forms form whose designer half declares labels, panels and a numeric up-down
' control, next to constants and public state fields; no methods are defined here.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Pos
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive the events of these controls.
    ''' </summary>
    Friend WithEvents C_3 As Label
    Friend WithEvents CT_3 As Label
    Friend WithEvents PanelC2 As Panel
    Friend WithEvents C_2 As Label
    Friend WithEvents CT_2 As Label
    Friend WithEvents PanelC1 As Panel
    Friend WithEvents C_1 As Label
    Friend WithEvents CT_1 As Label
    Friend WithEvents E_1a As Windows.Forms.NumericUpDown

    Public Const Key As String = "PosEr"
    Public aktuall As Boolean
    Dim LeaderObjAK As Object
    Public LeaderObjWahl As Object
    Dim TI As Definitionen.PosNrSatz
    Public Const StartCode As String = "V_PO"
    ''' <summary>
    ''' FixedSingle draws a thin border that the user cannot drag to resize.
    ''' </summary>
    Private Const FensterArt As System.Windows.Forms.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Public mnuTsErwVor As Boolean
End Class
