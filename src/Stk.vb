' Partial, designer-generated Windows Form class that declares two grid text columns, public
' identifier constants, an update flag, current part indexes, a fixed sizable border style and a
' sort direction.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Stk
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Material As DataGridViewTextBoxColumn
    Friend WithEvents Objekthöhe As DataGridViewTextBoxColumn

    Public Const Key As String = "STK"
    Public aktuall As Boolean
    Private TI As Definitionen.PosNrSatz 'Aktuelle TeileIndexe
    Public Const StartCode As String = "V_ST"

    ''' <summary>
    ''' A Const with no access modifier in a class is Private, so only this class can use this
    ''' border style.
    ''' </summary>
    Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable

    'Definition der Sortierung
    Private PosSortierrichtung As System.ComponentModel.ListSortDirection

End Class
