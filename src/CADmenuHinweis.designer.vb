<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CADmenuHinweis
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Ja = New System.Windows.Forms.Button()
        Me.MenuHinweis = New System.Windows.Forms.CheckBox()
        Me.Hinweis = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Nein = New System.Windows.Forms.Button()
        Me.mehrInfo = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Ja
        '
        Me.Ja.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ja.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ja.FlatAppearance.BorderSize = 0
        Me.Ja.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ja.Location = New System.Drawing.Point(289, 12)
        Me.Ja.Name = "Ja"
        Me.Ja.Size = New System.Drawing.Size(67, 23)
        Me.Ja.TabIndex = 0
        Me.Ja.Text = "JA"
        Me.Ja.UseVisualStyleBackColor = False
        '
        'MenuHinweis
        '
        Me.MenuHinweis.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MenuHinweis.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.MenuHinweis.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MenuHinweis.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuHinweis.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MenuHinweis.ForeColor = System.Drawing.Color.Black
        Me.MenuHinweis.Location = New System.Drawing.Point(0, 163)
        Me.MenuHinweis.Margin = New System.Windows.Forms.Padding(0)
        Me.MenuHinweis.Name = "MenuHinweis"
        Me.MenuHinweis.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.MenuHinweis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MenuHinweis.Size = New System.Drawing.Size(437, 20)
        Me.MenuHinweis.TabIndex = 150
        Me.MenuHinweis.TabStop = False
        Me.MenuHinweis.Text = "MenuHinweis"
        Me.MenuHinweis.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.MenuHinweis.UseVisualStyleBackColor = False
        '
        'Hinweis
        '
        Me.Hinweis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hinweis.Location = New System.Drawing.Point(51, 12)
        Me.Hinweis.Name = "Hinweis"
        Me.Hinweis.Padding = New System.Windows.Forms.Padding(5)
        Me.Hinweis.Size = New System.Drawing.Size(374, 79)
        Me.Hinweis.TabIndex = 151
        Me.Hinweis.Text = "Hinweis"
        Me.Hinweis.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Nein)
        Me.Panel1.Controls.Add(Me.mehrInfo)
        Me.Panel1.Controls.Add(Me.Ja)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 117)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(437, 46)
        Me.Panel1.TabIndex = 153
        '
        'Nein
        '
        Me.Nein.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Nein.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Nein.FlatAppearance.BorderSize = 0
        Me.Nein.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Nein.Location = New System.Drawing.Point(362, 12)
        Me.Nein.Name = "Nein"
        Me.Nein.Size = New System.Drawing.Size(67, 23)
        Me.Nein.TabIndex = 2
        Me.Nein.Text = "Nein"
        Me.Nein.UseVisualStyleBackColor = False
        '
        'mehrInfo
        '
        Me.mehrInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mehrInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mehrInfo.FlatAppearance.BorderSize = 0
        Me.mehrInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mehrInfo.Location = New System.Drawing.Point(7, 12)
        Me.mehrInfo.Name = "mehrInfo"
        Me.mehrInfo.Size = New System.Drawing.Size(246, 23)
        Me.mehrInfo.TabIndex = 1
        Me.mehrInfo.Text = "mehr Info"
        Me.mehrInfo.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.MSG_Frage
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(35, 35)
        Me.PictureBox1.TabIndex = 152
        Me.PictureBox1.TabStop = False
        '
        'CADmenuHinweis
        '
        Me.AcceptButton = Me.Ja
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(437, 183)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Hinweis)
        Me.Controls.Add(Me.MenuHinweis)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CADmenuHinweis"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CADmenuHinweis"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Ja As Button
    Public WithEvents MenuHinweis As CheckBox
    Friend WithEvents Hinweis As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Nein As Button
    Friend WithEvents mehrInfo As Button
End Class
