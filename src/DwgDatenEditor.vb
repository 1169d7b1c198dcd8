' Windows Forms editor form that disposes its designer component container on close, holds grid,
' toolbar and info-panel controls as event-bound fields, and keeps fields for menu selection,
' change index and save state.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DwgDatenEditor
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees the base form is disposed even if disposing the component container
        ' throws.
        Try
            ' Components are released only on an explicit Dispose(True); during finalization other
            ' managed objects may already be gone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses on methods receive these controls' events, and rebinds them
    ''' whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents L2TsPfad As ToolStripButton
    Friend WithEvents mnuTsInfo As ToolStripLabel
    Friend WithEvents Wert As DataGridViewTextBoxColumn
    Friend WithEvents ATT As DataGridViewTextBoxColumn
    Friend WithEvents DWG As DataGridViewTextBoxColumn
    Friend WithEvents DBF As DataGridViewTextBoxColumn
    Friend WithEvents ATT_BEZ As DataGridViewTextBoxColumn
    Friend WithEvents TT As ToolTip
    Friend WithEvents PanelInfo As Panel
    Friend WithEvents InfoOK As Button
    Friend WithEvents Info As TextBox
    Friend WithEvents PictureBox1 As PictureBox

    Public aktuall As Boolean '  Form ist mal neu aufgebaut worden und noch aktuell

    Dim DBD As Definitionen.DB

    Public LetztegewählteMenüZeile As Short

    Public ÄnderungsIndex As Short
    Dim DatenMüssenGesichernWerden As Boolean
    Private L2_Info_URL As String
    Private AltFix As Boolean ' 2.7.21 damit versteckte Daten in L1 bleibend unsichtbar sind

    Public Const StartCode As String = "V_DE"   '  7.6.21
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable '  7.6.21

    Private EditWertVorher As String
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
