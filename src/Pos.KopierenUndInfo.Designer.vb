Partial Class Pos
    Inherits System.Windows.Forms.Form

    Friend WithEvents E_20 As System.Windows.Forms.ComboBox
    Friend WithEvents ET_19 As System.Windows.Forms.Label
    Friend WithEvents mnuTsPosWählen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsPosDatenKopieren As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsPosAlleInhalteLöschen As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsRef As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsPosStkEig As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsStK As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsPosSort As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsPos As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsPos3D As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl As System.Windows.Forms.ToolStrip
    Friend WithEvents Wahl1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl2 As System.Windows.Forms.ToolStripButton

    Friend WithEvents PanelInfo As System.Windows.Forms.Panel

    Public WithEvents InfoNicht As System.Windows.Forms.CheckBox
    Friend WithEvents Info As System.Windows.Forms.TextBox
    Friend WithEvents InfoOK As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    Friend WithEvents PanelCopy As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents C_Ja As System.Windows.Forms.Button
    Friend WithEvents C_Abbruch As System.Windows.Forms.Button

    Friend WithEvents PanelC16 As Panel
    Friend WithEvents C_16 As Label
    Friend WithEvents CT_16 As Label
    Friend WithEvents PanelC22 As Panel
    Friend WithEvents C_22 As Label
    Friend WithEvents CT_22 As Label
    Friend WithEvents PanelC21 As Panel
    Friend WithEvents C_21 As Label
    Friend WithEvents CT_21 As Label
    Friend WithEvents PanelC19 As Panel
    Friend WithEvents C_20 As Label
    Friend WithEvents C_19 As Label
    Friend WithEvents CT_19 As Label
    Friend WithEvents PanelC17 As Panel
    Friend WithEvents C_18 As Label
    Friend WithEvents C_17 As Label
    Friend WithEvents CT_17 As Label
    Friend WithEvents PanelC14 As Panel
    Friend WithEvents C_15 As Label
    Friend WithEvents C_14 As Label
    Friend WithEvents CT_14 As Label
    Friend WithEvents PanelC12 As Panel
    Friend WithEvents C_13 As Label
    Friend WithEvents C_12 As Label
    Friend WithEvents CT_12 As Label
    Friend WithEvents PanelC10 As Panel
    Friend WithEvents C_11 As Label
    Friend WithEvents C_10 As Label
    Friend WithEvents CT_10 As Label
    Friend WithEvents PanelC8 As Panel
    Friend WithEvents C_8 As Label
    Friend WithEvents C_9b As Label
    Friend WithEvents CT_8 As Label
    Friend WithEvents PanelC7 As Panel
    Friend WithEvents C_7 As Label
    Friend WithEvents C_9a As Label
    Friend WithEvents CT_7 As Label
    Friend WithEvents PanelC6 As Panel
    Friend WithEvents C_6 As Label
    Friend WithEvents C_9 As Label
    Friend WithEvents CT_6 As Label
    Friend WithEvents PanelC5 As Panel
    Friend WithEvents C_5 As Label
    Friend WithEvents CT_5 As Label
    Friend WithEvents PanelC4 As Panel
    Friend WithEvents C_4 As Label
    Friend WithEvents CT_4 As Label
    Friend WithEvents PanelC3 As Panel
End Class
