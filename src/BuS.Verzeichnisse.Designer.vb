Partial Class BuS
    Inherits System.Windows.Forms.Form

    Friend WithEvents PB8 As PictureBox
    Friend WithEvents PB7 As PictureBox
    Friend WithEvents PB6 As PictureBox
    Friend WithEvents PB5 As PictureBox
    Friend WithEvents PB4 As PictureBox
    Friend WithEvents PB3 As PictureBox
    Friend WithEvents PB2 As PictureBox
    Friend WithEvents mnuTsOK As ToolStripButton
    Friend WithEvents mnuTsSVL As ToolStripComboBox
    Friend WithEvents mnuTsSNL As ToolStripComboBox
    Public WithEvents mDIA As ToolStrip
    Friend WithEvents mDIA_Einfügen As ToolStripButton
    Friend WithEvents mDIA_Öffnen As ToolStripButton
    Friend WithEvents mDIA_Erstellen As ToolStripButton
    Friend WithEvents mDIA_Löschen As ToolStripButton
    Friend WithEvents mDIA_Zoom As ToolStripButton
    Friend WithEvents mDIA_Hilfe As ToolStripButton
    Friend WithEvents mDIA_VerschiebenEin As ToolStripButton
    Friend WithEvents mDIA_TooltipsEin As ToolStripButton
    Public WithEvents TT As ToolTip
    Friend WithEvents tabOp As TabControl
    Friend WithEvents tabOp_Listen As TabPage
    Friend WithEvents SC2 As SplitContainer
    Public WithEvents SVL As DataGridView
    Public WithEvents mSVL As ToolStrip
    Friend WithEvents mSVL_BibLad As ToolStripButton
    Friend WithEvents mSVL_Hinzu As ToolStripButton
    Friend WithEvents mSVL_Löschen As ToolStripButton
    Friend WithEvents mSVL_Aktuell As ToolStripButton
    Friend WithEvents mSVL_PfadZeigen As ToolStripButton
    Friend WithEvents mSVL_Hilfe As ToolStripButton
    Friend WithEvents mSVL_Öffnen As ToolStripButton
    Friend WithEvents SNL_Eingabe As Panel
    Friend WithEvents SP8 As NumericUpDown
    Friend WithEvents SP6 As NumericUpDown
    Friend WithEvents SP6_T As Label
End Class
