<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Übersicht
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.Werkzeuge = New System.Windows.Forms.FlowLayoutPanel()
        Me.UePos = New System.Windows.Forms.Button()
        Me.UeStk = New System.Windows.Forms.Button()
        Me.UeBuS = New System.Windows.Forms.Button()
        Me.UeBohrbild3D = New System.Windows.Forms.Button()
        Me.UeDwgDatenEditor = New System.Windows.Forms.Button()
        Me.UeProjektVerwaltung = New System.Windows.Forms.Button()
        Me.UeEinstellungen = New System.Windows.Forms.Button()
        Me.UeAus = New System.Windows.Forms.Button()
        Me.Werkzeuge.SuspendLayout()
        Me.SuspendLayout()
        '
        'Werkzeuge
        '
        Me.Werkzeuge.AutoSize = True
        Me.Werkzeuge.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Werkzeuge.Controls.Add(Me.UePos)
        Me.Werkzeuge.Controls.Add(Me.UeStk)
        Me.Werkzeuge.Controls.Add(Me.UeBuS)
        Me.Werkzeuge.Controls.Add(Me.UeBohrbild3D)
        Me.Werkzeuge.Controls.Add(Me.UeDwgDatenEditor)
        Me.Werkzeuge.Controls.Add(Me.UeProjektVerwaltung)
        Me.Werkzeuge.Controls.Add(Me.UeEinstellungen)
        Me.Werkzeuge.Controls.Add(Me.UeAus)
        Me.Werkzeuge.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.Werkzeuge.Location = New System.Drawing.Point(6, 6)
        Me.Werkzeuge.Name = "Werkzeuge"
        Me.Werkzeuge.TabIndex = 0
        '
        'UePos
        '
        Me.UePos.Margin = New System.Windows.Forms.Padding(3)
        Me.UePos.Name = "UePos"
        Me.UePos.Size = New System.Drawing.Size(220, 30)
        Me.UePos.TabIndex = 0
        Me.UePos.Tag = "V_PO"
        Me.UePos.Text = "Pos"
        Me.UePos.UseVisualStyleBackColor = True
        '
        'UeStk
        '
        Me.UeStk.Margin = New System.Windows.Forms.Padding(3)
        Me.UeStk.Name = "UeStk"
        Me.UeStk.Size = New System.Drawing.Size(220, 30)
        Me.UeStk.TabIndex = 1
        Me.UeStk.Tag = "V_ST"
        Me.UeStk.Text = "Stk"
        Me.UeStk.UseVisualStyleBackColor = True
        '
        'UeBuS
        '
        Me.UeBuS.Margin = New System.Windows.Forms.Padding(3)
        Me.UeBuS.Name = "UeBuS"
        Me.UeBuS.Size = New System.Drawing.Size(220, 30)
        Me.UeBuS.TabIndex = 2
        Me.UeBuS.Tag = "P_BS"
        Me.UeBuS.Text = "BuS"
        Me.UeBuS.UseVisualStyleBackColor = True
        '
        'UeBohrbild3D
        '
        Me.UeBohrbild3D.Margin = New System.Windows.Forms.Padding(3)
        Me.UeBohrbild3D.Name = "UeBohrbild3D"
        Me.UeBohrbild3D.Size = New System.Drawing.Size(220, 30)
        Me.UeBohrbild3D.TabIndex = 3
        Me.UeBohrbild3D.Tag = "3_BB"
        Me.UeBohrbild3D.Text = "Bohrbild3D"
        Me.UeBohrbild3D.UseVisualStyleBackColor = True
        '
        'UeDwgDatenEditor
        '
        Me.UeDwgDatenEditor.Margin = New System.Windows.Forms.Padding(3)
        Me.UeDwgDatenEditor.Name = "UeDwgDatenEditor"
        Me.UeDwgDatenEditor.Size = New System.Drawing.Size(220, 30)
        Me.UeDwgDatenEditor.TabIndex = 4
        Me.UeDwgDatenEditor.Tag = "V_DE"
        Me.UeDwgDatenEditor.Text = "DwgDatenEditor"
        Me.UeDwgDatenEditor.UseVisualStyleBackColor = True
        '
        'UeProjektVerwaltung
        '
        Me.UeProjektVerwaltung.Margin = New System.Windows.Forms.Padding(3)
        Me.UeProjektVerwaltung.Name = "UeProjektVerwaltung"
        Me.UeProjektVerwaltung.Size = New System.Drawing.Size(220, 30)
        Me.UeProjektVerwaltung.TabIndex = 5
        Me.UeProjektVerwaltung.Tag = "V_OE"
        Me.UeProjektVerwaltung.Text = "ProjektVerwaltung"
        Me.UeProjektVerwaltung.UseVisualStyleBackColor = True
        '
        'UeEinstellungen
        '
        Me.UeEinstellungen.Margin = New System.Windows.Forms.Padding(3)
        Me.UeEinstellungen.Name = "UeEinstellungen"
        Me.UeEinstellungen.Size = New System.Drawing.Size(220, 30)
        Me.UeEinstellungen.TabIndex = 6
        Me.UeEinstellungen.Tag = "O_EI"
        Me.UeEinstellungen.Text = "Einstellungen"
        Me.UeEinstellungen.UseVisualStyleBackColor = True
        '
        'UeAus
        '
        Me.UeAus.Margin = New System.Windows.Forms.Padding(3)
        Me.UeAus.Name = "UeAus"
        Me.UeAus.Size = New System.Drawing.Size(220, 30)
        Me.UeAus.TabIndex = 7
        Me.UeAus.Tag = ""
        Me.UeAus.Text = "Beenden"
        Me.UeAus.UseVisualStyleBackColor = True
        '
        'Übersicht
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.Werkzeuge)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Übersicht"
        Me.Padding = New System.Windows.Forms.Padding(6)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Übersicht"
        Me.Werkzeuge.ResumeLayout(False)
        Me.Werkzeuge.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TT As System.Windows.Forms.ToolTip
    Friend WithEvents Werkzeuge As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents UePos As System.Windows.Forms.Button
    Friend WithEvents UeStk As System.Windows.Forms.Button
    Friend WithEvents UeBuS As System.Windows.Forms.Button
    Friend WithEvents UeBohrbild3D As System.Windows.Forms.Button
    Friend WithEvents UeDwgDatenEditor As System.Windows.Forms.Button
    Friend WithEvents UeProjektVerwaltung As System.Windows.Forms.Button
    Friend WithEvents UeEinstellungen As System.Windows.Forms.Button
    Friend WithEvents UeAus As System.Windows.Forms.Button
End Class
