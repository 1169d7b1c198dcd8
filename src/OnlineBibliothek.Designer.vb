<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OnlineBibliothek
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Liste = New System.Windows.Forms.CheckedListBox()
        Me.Laden = New System.Windows.Forms.Button()
        Me.Schließen = New System.Windows.Forms.Button()
        Me.Status = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Liste
        '
        Me.Liste.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Liste.CheckOnClick = True
        Me.Liste.Location = New System.Drawing.Point(12, 12)
        Me.Liste.Name = "Liste"
        Me.Liste.Size = New System.Drawing.Size(360, 244)
        Me.Liste.TabIndex = 0
        '
        'Status
        '
        Me.Status.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Status.Location = New System.Drawing.Point(12, 262)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(360, 20)
        Me.Status.TabIndex = 1
        '
        'Laden
        '
        Me.Laden.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Laden.Location = New System.Drawing.Point(216, 288)
        Me.Laden.Name = "Laden"
        Me.Laden.Size = New System.Drawing.Size(75, 25)
        Me.Laden.TabIndex = 2
        '
        'Schließen
        '
        Me.Schließen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Schließen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Schließen.Location = New System.Drawing.Point(297, 288)
        Me.Schließen.Name = "Schließen"
        Me.Schließen.Size = New System.Drawing.Size(75, 25)
        Me.Schließen.TabIndex = 3
        '
        'OnlineBibliothek
        '
        Me.CancelButton = Me.Schließen
        Me.ClientSize = New System.Drawing.Size(384, 325)
        Me.Controls.Add(Me.Liste)
        Me.Controls.Add(Me.Status)
        Me.Controls.Add(Me.Laden)
        Me.Controls.Add(Me.Schließen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OnlineBibliothek"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Liste As System.Windows.Forms.CheckedListBox
    Friend WithEvents Laden As System.Windows.Forms.Button
    Friend WithEvents Schließen As System.Windows.Forms.Button
    Friend WithEvents Status As System.Windows.Forms.Label
End Class
