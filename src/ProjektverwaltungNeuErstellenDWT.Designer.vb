<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProjektverwaltungNeuErstellenDWT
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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.FL = New System.Windows.Forms.DataGridView()
        Me.SP1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.T1 = New System.Windows.Forms.Label()
        CType(Me.FL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OK_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.Location = New System.Drawing.Point(48, 220)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Cancel_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Location = New System.Drawing.Point(121, 220)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'FL
        '
        Me.FL.AllowUserToAddRows = False
        Me.FL.AllowUserToDeleteRows = False
        Me.FL.AllowUserToResizeColumns = False
        Me.FL.AllowUserToResizeRows = False
        Me.FL.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.FL.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.FL.BackgroundColor = System.Drawing.Color.White
        Me.FL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FL.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.FL.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.FL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FL.ColumnHeadersVisible = False
        Me.FL.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SP1})
        Me.FL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FL.Dock = System.Windows.Forms.DockStyle.Top
        Me.FL.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.FL.GridColor = System.Drawing.Color.LightGray
        Me.FL.Location = New System.Drawing.Point(0, 0)
        Me.FL.MultiSelect = False
        Me.FL.Name = "FL"
        Me.FL.ReadOnly = True
        Me.FL.RowHeadersVisible = False
        Me.FL.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.FL.ShowCellErrors = False
        Me.FL.ShowEditingIcon = False
        Me.FL.ShowRowErrors = False
        Me.FL.Size = New System.Drawing.Size(236, 165)
        Me.FL.TabIndex = 46
        '
        'SP1
        '
        Me.SP1.HeaderText = "SP1"
        Me.SP1.Name = "SP1"
        Me.SP1.ReadOnly = True
        Me.SP1.Width = 5
        '
        'T1
        '
        Me.T1.Dock = System.Windows.Forms.DockStyle.Top
        Me.T1.Location = New System.Drawing.Point(0, 165)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(236, 38)
        Me.T1.TabIndex = 47
        Me.T1.Text = "T1"
        Me.T1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProjektverwaltungNeuErstellenDWT
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(236, 257)
        Me.ControlBox = False
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.FL)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ProjektverwaltungNeuErstellenDWT"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ProjektverwaltungNeuErstellenDWT"
        Me.TopMost = True
        CType(Me.FL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents FL As DataGridView
    Friend WithEvents SP1 As DataGridViewTextBoxColumn
    Friend WithEvents T1 As Label
End Class
