' Declares a Windows form with a fixed border, a tooltip, event-enabled labels, constant
' identifier strings and public fields that code outside the form can read or set.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class Einstellungen
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Public TT As ToolTip
    Friend WithEvents VaAbBemBemT As Label
    Friend WithEvents VaAbVollBemT As Label
    Friend WithEvents VaMlÜsT As Label

    Public Const Key As String = "Einstellungen"
    ''' <summary>
    ''' FixedSingle draws a single-line border that the user cannot drag to resize.
    ''' </summary>
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle

    Public aktuall As Boolean
    Public DownLoadName64 As String '64Bit Name'
    Public Const StartCode = "O_EI" 'Wenn eine Excelmakro gestartet werden soll'

End Class
