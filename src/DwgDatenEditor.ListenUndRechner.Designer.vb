Partial Class DwgDatenEditor
    Inherits System.Windows.Forms.Form

    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Friend WithEvents L1 As System.Windows.Forms.DataGridView
    Friend WithEvents L1_Ts_ListeAktuallisieren As System.Windows.Forms.ToolStripButton
    Friend WithEvents L2 As System.Windows.Forms.TreeView
    Public WithEvents mnuTsSichern As System.Windows.Forms.ToolStripButton
    Friend WithEvents L2TsIndex As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuL2 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuL2Weiter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuL2LöschenWeiter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuL2Kopieren As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuL2Öffnen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabBe As System.Windows.Forms.TabControl
    Friend WithEvents TabBeRu As System.Windows.Forms.TabPage
    Friend WithEvents TabImageList As System.Windows.Forms.ImageList
    Friend WithEvents TabBeRo As System.Windows.Forms.TabPage
    Friend WithEvents TabBeVk As System.Windows.Forms.TabPage
    Friend WithEvents TabBeSk As System.Windows.Forms.TabPage
    Friend WithEvents TabBerKopie As System.Windows.Forms.Button
    Friend WithEvents E_Rd_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabBeFl As System.Windows.Forms.TabPage
    Friend WithEvents E_Rd_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents E_Ro_4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents E_Ro_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents E_Ro_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents E_Fl_3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents E_Fl_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents E_Fl_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents E_Vk_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents E_Vk_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents E_Sk_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents E_Sk_2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents E_Ro_3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents BerechnungPanel As System.Windows.Forms.Panel
    Friend WithEvents L2_Info As System.Windows.Forms.LinkLabel
End Class
