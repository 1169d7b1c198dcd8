Partial Class Einstellungen
    Inherits System.Windows.Forms.Form

    Friend WithEvents TAB As System.Windows.Forms.TabControl
    Friend WithEvents tabCAD As System.Windows.Forms.TabPage
    Friend WithEvents tabSprache As System.Windows.Forms.TabPage
    Friend WithEvents tabVariabeln As System.Windows.Forms.TabPage
    Friend WithEvents Sprache_E As System.Windows.Forms.RadioButton
    Friend WithEvents Sprache_D As System.Windows.Forms.RadioButton
    Friend WithEvents tabInfo As System.Windows.Forms.TabPage
    Public WithEvents InfoBeschreibung As System.Windows.Forms.TextBox
    Friend WithEvents VaAbBemBem As System.Windows.Forms.NumericUpDown
    Friend WithEvents VaAbVollBem As System.Windows.Forms.NumericUpDown
    Friend WithEvents VaMlÜs As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    Friend WithEvents TabSprach As Panel

    Friend WithEvents tabVar As Panel

    Friend WithEvents tabFen As Panel

    Public WithEvents FensterIO As System.Windows.Forms.CheckBox
    Friend WithEvents tabFenster As System.Windows.Forms.TabPage
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents VaDwgInfo As System.Windows.Forms.Button
    Friend WithEvents VaDwgInfoListe As DataGridView
    Friend WithEvents SP1 As DataGridViewTextBoxColumn
    Friend WithEvents SP2 As DataGridViewTextBoxColumn
    Friend WithEvents SP3 As DataGridViewTextBoxColumn
    Friend WithEvents FensterP_1 As RadioButton
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents FensterP_5 As RadioButton
    Friend WithEvents FensterP_4 As RadioButton
    Friend WithEvents FensterP_3 As RadioButton
    Friend WithEvents FensterP_2 As RadioButton
    Friend WithEvents FensterP_10 As RadioButton
    Friend WithEvents FensterP_9 As RadioButton
    Friend WithEvents FensterP_8 As RadioButton
    Friend WithEvents FensterP_7 As RadioButton
    Friend WithEvents FensterP_6 As RadioButton
    Friend WithEvents FensterPT As System.Windows.Forms.Label
    Friend WithEvents FensterP_0 As System.Windows.Forms.RadioButton
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Public WithEvents SC1 As SplitContainer
    Public WithEvents BeimStartPrüfen As CheckBox
    Friend WithEvents CAD_EinListe As DataGridView
    Public WithEvents CAD_EinstellungenStart As Button
    Friend WithEvents Hinweis As Label
    Friend WithEvents tabUpdate As TabPage
    Public WithEvents UpdateBeschreibung As TextBox
    Friend WithEvents Update64Bit As LinkLabel
End Class
