' Designer-generated partial Windows form that declares two public string constants, one private
' border-style constant and two public Boolean flags.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ProjektVerwaltung
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public Const Key As String = "ProVer1"
    Public Const StartCode As String = "V_OE"

    ''' <summary>
    ''' As a Boolean field, it starts as False until some code sets it.
    ''' </summary>
    Public aktuall As Boolean

    ''' <summary>
    ''' Being private and Const, this value is fixed at compile time and cannot be read outside this
    ''' class.
    ''' </summary>
    Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable

#Region "Vareiablen"

    Public DBL_Event_Ausführen As Boolean

#End Region

End Class
