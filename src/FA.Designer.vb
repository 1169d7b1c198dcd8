<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FA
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FA))
        Me.INFO = New System.Windows.Forms.Label()
        Me.PB = New System.Windows.Forms.ProgressBar()
        Me.Bild = New System.Windows.Forms.PictureBox()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        CType(Me.Bild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'INFO
        '
        Me.INFO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.INFO.BackColor = System.Drawing.Color.Transparent
        Me.INFO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.INFO.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFO.Location = New System.Drawing.Point(118, 9)
        Me.INFO.Name = "INFO"
        Me.INFO.Size = New System.Drawing.Size(326, 65)
        Me.INFO.TabIndex = 0
        Me.INFO.Text = "INFO"
        Me.INFO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PB
        '
        Me.PB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PB.Location = New System.Drawing.Point(14, 87)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(430, 15)
        Me.PB.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PB.TabIndex = 1
        '
        'Bild
        '
        Me.Bild.BackgroundImage = My.Resources.Resources.PM_2D
        Me.Bild.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Bild.Location = New System.Drawing.Point(16, 7)
        Me.Bild.Name = "Bild"
        Me.Bild.Size = New System.Drawing.Size(82, 74)
        Me.Bild.TabIndex = 2
        Me.Bild.TabStop = False
        '
        'FA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(457, 111)
        Me.ControlBox = False
        Me.Controls.Add(Me.Bild)
        Me.Controls.Add(Me.INFO)
        Me.Controls.Add(Me.PB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FA"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Forschrittsanzeige"
        Me.TopMost = True
        CType(Me.Bild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents INFO As Label
    Friend WithEvents PB As ProgressBar
    Friend WithEvents Bild As PictureBox
    Friend WithEvents ColorDialog1 As ColorDialog
End Class
