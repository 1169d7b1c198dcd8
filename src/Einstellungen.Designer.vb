Partial Class Einstellungen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Einstellungen))
        Me.tabFenster = New System.Windows.Forms.TabPage()
        Me.tabFen = New System.Windows.Forms.Panel()
        Me.FensterDunkel = New System.Windows.Forms.CheckBox()
        Me.FensterÜberblendung = New System.Windows.Forms.TrackBar()
        Me.FensterÜberblendungT = New System.Windows.Forms.Label()
        Me.FensterMagnet = New System.Windows.Forms.CheckBox()
        Me.FensterRand = New System.Windows.Forms.NumericUpDown()
        Me.FensterRand_T = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.FensterP_0 = New System.Windows.Forms.RadioButton()
        Me.FensterP_10 = New System.Windows.Forms.RadioButton()
        Me.FensterP_9 = New System.Windows.Forms.RadioButton()
        Me.FensterP_8 = New System.Windows.Forms.RadioButton()
        Me.FensterP_7 = New System.Windows.Forms.RadioButton()
        Me.FensterP_6 = New System.Windows.Forms.RadioButton()
        Me.FensterP_5 = New System.Windows.Forms.RadioButton()
        Me.FensterP_4 = New System.Windows.Forms.RadioButton()
        Me.FensterP_3 = New System.Windows.Forms.RadioButton()
        Me.FensterP_2 = New System.Windows.Forms.RadioButton()
        Me.FensterP_1 = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.FensterIO = New System.Windows.Forms.CheckBox()
        Me.FensterPT = New System.Windows.Forms.Label()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.VaAbBemBemT = New System.Windows.Forms.Label()
        Me.VaAbVollBemT = New System.Windows.Forms.Label()
        Me.VaMlÜsT = New System.Windows.Forms.Label()
        Me.TAB = New System.Windows.Forms.TabControl()
        Me.tabInfo = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.InfoBeschreibung = New System.Windows.Forms.TextBox()
        Me.tabSprache = New System.Windows.Forms.TabPage()
        Me.TabSprach = New System.Windows.Forms.Panel()
        Me.Sprache_TT = New System.Windows.Forms.CheckBox()
        Me.Sprache_D = New System.Windows.Forms.RadioButton()
        Me.Sprache_E = New System.Windows.Forms.RadioButton()
        Me.tabCAD = New System.Windows.Forms.TabPage()
        Me.CAD_EinstellungenMenüWerkzeug = New System.Windows.Forms.CheckBox()
        Me.CAD_EinstellungenMenüEinlesen = New System.Windows.Forms.Button()
        Me.CAD_TS = New System.Windows.Forms.GroupBox()
        Me.CAD_TS_H = New System.Windows.Forms.NumericUpDown()
        Me.CAD_FontfileListe = New System.Windows.Forms.ComboBox()
        Me.CAD_TS_Font = New System.Windows.Forms.Label()
        Me.CAD_TS_SH = New System.Windows.Forms.Label()
        Me.CAD_LS = New System.Windows.Forms.GroupBox()
        Me.CAD_LSN_SY_L = New System.Windows.Forms.ComboBox()
        Me.CAD_LSN_SY_T = New System.Windows.Forms.Label()
        Me.CAD_LSN_NZ_L = New System.Windows.Forms.ComboBox()
        Me.CAD_LSN_ZE_L = New System.Windows.Forms.ComboBox()
        Me.CAD_LSN_ME_L = New System.Windows.Forms.ComboBox()
        Me.CAD_LSN_NZ_T = New System.Windows.Forms.Label()
        Me.CAD_LSN_RS_L = New System.Windows.Forms.ComboBox()
        Me.CAD_LSN_RS_T = New System.Windows.Forms.Label()
        Me.CAD_LSN_ZE_T = New System.Windows.Forms.Label()
        Me.CAD_LSN_PN_L = New System.Windows.Forms.ComboBox()
        Me.CAD_LSN_PN_T = New System.Windows.Forms.Label()
        Me.CAD_LSN_ME_T = New System.Windows.Forms.Label()
        Me.CAD_LSN_3E_L = New System.Windows.Forms.ComboBox()
        Me.CAD_LSN_3E_T = New System.Windows.Forms.Label()
        Me.CAD_Error_setzen = New System.Windows.Forms.Button()
        Me.CAD_BemEinst = New System.Windows.Forms.CheckBox()
        Me.CAD_EinListe = New System.Windows.Forms.DataGridView()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CAD_EinstellungenStart = New System.Windows.Forms.Button()
        Me.tabVariabeln = New System.Windows.Forms.TabPage()
        Me.tabVar = New System.Windows.Forms.Panel()
        Me.VaRegZurück = New System.Windows.Forms.Button()
        Me.BeimStartPrüfen = New System.Windows.Forms.CheckBox()
        Me.VaDwgInfoListe = New System.Windows.Forms.DataGridView()
        Me.SP1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SP2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SP3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VaDwgInfo = New System.Windows.Forms.Button()
        Me.VaMlÜs = New System.Windows.Forms.NumericUpDown()
        Me.VaAbBemBem = New System.Windows.Forms.NumericUpDown()
        Me.VaAbVollBem = New System.Windows.Forms.NumericUpDown()
        Me.tabUpdate = New System.Windows.Forms.TabPage()
        Me.UpdatePrüfenEinmal = New System.Windows.Forms.Button()
        Me.UpdatePrüfen = New System.Windows.Forms.CheckBox()
        Me.UpdateBeschreibung = New System.Windows.Forms.TextBox()
        Me.UpdateVV = New System.Windows.Forms.TextBox()
        Me.UpdateIV = New System.Windows.Forms.TextBox()
        Me.UpdateVVT = New System.Windows.Forms.Label()
        Me.UpdateIVT = New System.Windows.Forms.Label()
        Me.Update64Bit = New System.Windows.Forms.LinkLabel()
        Me.tabShape = New System.Windows.Forms.TabPage()
        Me.ShapeInfo = New System.Windows.Forms.Label()
        Me.ShapePanel_BKG = New System.Windows.Forms.Panel()
        Me.ShapeBKG_3 = New System.Windows.Forms.RadioButton()
        Me.ShapeBKG_4 = New System.Windows.Forms.RadioButton()
        Me.ShapeBKG_2 = New System.Windows.Forms.RadioButton()
        Me.ShapeBKG_1 = New System.Windows.Forms.RadioButton()
        Me.ShapeStart = New System.Windows.Forms.Button()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuOnlineAnzeige = New System.Windows.Forms.ToolStripButton()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.Hinweis = New System.Windows.Forms.Label()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog2 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog3 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog4 = New System.Windows.Forms.ColorDialog()
        Me.tabFenster.SuspendLayout()
        Me.tabFen.SuspendLayout()
        CType(Me.FensterÜberblendung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FensterRand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TAB.SuspendLayout()
        Me.tabInfo.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tabSprache.SuspendLayout()
        Me.TabSprach.SuspendLayout()
        Me.tabCAD.SuspendLayout()
        Me.CAD_TS.SuspendLayout()
        CType(Me.CAD_TS_H, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CAD_LS.SuspendLayout()
        CType(Me.CAD_EinListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabVariabeln.SuspendLayout()
        Me.tabVar.SuspendLayout()
        CType(Me.VaDwgInfoListe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VaMlÜs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VaAbBemBem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VaAbVollBem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabUpdate.SuspendLayout()
        Me.tabShape.SuspendLayout()
        Me.ShapePanel_BKG.SuspendLayout()
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabFenster
        '
        Me.tabFenster.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tabFenster.Controls.Add(Me.tabFen)
        Me.tabFenster.Location = New System.Drawing.Point(4, 22)
        Me.tabFenster.Name = "tabFenster"
        Me.tabFenster.Size = New System.Drawing.Size(526, 376)
        Me.tabFenster.TabIndex = 3
        Me.tabFenster.Text = "tabFenster"
        '
        'tabFen
        '
        Me.tabFen.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tabFen.Controls.Add(Me.FensterDunkel)
        Me.tabFen.Controls.Add(Me.FensterÜberblendung)
        Me.tabFen.Controls.Add(Me.FensterÜberblendungT)
        Me.tabFen.Controls.Add(Me.FensterMagnet)
        Me.tabFen.Controls.Add(Me.FensterRand)
        Me.tabFen.Controls.Add(Me.FensterRand_T)
        Me.tabFen.Controls.Add(Me.Panel6)
        Me.tabFen.Controls.Add(Me.FensterIO)
        Me.tabFen.Controls.Add(Me.FensterPT)
        Me.tabFen.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.tabFen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabFen.Location = New System.Drawing.Point(0, 0)
        Me.tabFen.Name = "tabFen"
        Me.tabFen.Size = New System.Drawing.Size(526, 376)
        Me.tabFen.TabIndex = 5
        '
        'FensterDunkel
        '
        Me.FensterDunkel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FensterDunkel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterDunkel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterDunkel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterDunkel.Location = New System.Drawing.Point(6, 343)
        Me.FensterDunkel.Name = "FensterDunkel"
        Me.FensterDunkel.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.FensterDunkel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FensterDunkel.Size = New System.Drawing.Size(512, 20)
        Me.FensterDunkel.TabIndex = 45
        Me.FensterDunkel.Text = "FensterDunkel"
        Me.FensterDunkel.UseVisualStyleBackColor = False
        '
        'FensterÜberblendung
        '
        Me.FensterÜberblendung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FensterÜberblendung.AutoSize = False
        Me.FensterÜberblendung.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterÜberblendung.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterÜberblendung.LargeChange = 1
        Me.FensterÜberblendung.Location = New System.Drawing.Point(6, 300)
        Me.FensterÜberblendung.Margin = New System.Windows.Forms.Padding(0)
        Me.FensterÜberblendung.Name = "FensterÜberblendung"
        Me.FensterÜberblendung.Size = New System.Drawing.Size(512, 20)
        Me.FensterÜberblendung.TabIndex = 43
        Me.FensterÜberblendung.TickStyle = System.Windows.Forms.TickStyle.None
        Me.FensterÜberblendung.Value = 5
        '
        'FensterÜberblendungT
        '
        Me.FensterÜberblendungT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FensterÜberblendungT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterÜberblendungT.Cursor = System.Windows.Forms.Cursors.Default
        Me.FensterÜberblendungT.Location = New System.Drawing.Point(6, 280)
        Me.FensterÜberblendungT.Name = "FensterÜberblendungT"
        Me.FensterÜberblendungT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.FensterÜberblendungT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FensterÜberblendungT.Size = New System.Drawing.Size(512, 20)
        Me.FensterÜberblendungT.TabIndex = 44
        Me.FensterÜberblendungT.Text = "FensterÜberblendungT"
        '
        'FensterMagnet
        '
        Me.FensterMagnet.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterMagnet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterMagnet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterMagnet.Location = New System.Drawing.Point(6, 243)
        Me.FensterMagnet.Name = "FensterMagnet"
        Me.FensterMagnet.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.FensterMagnet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FensterMagnet.Size = New System.Drawing.Size(213, 20)
        Me.FensterMagnet.TabIndex = 42
        Me.FensterMagnet.Text = "FensterMagnet"
        Me.FensterMagnet.UseVisualStyleBackColor = False
        '
        'FensterRand
        '
        Me.FensterRand.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FensterRand.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FensterRand.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterRand.Location = New System.Drawing.Point(472, 247)
        Me.FensterRand.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.FensterRand.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.FensterRand.Name = "FensterRand"
        Me.FensterRand.Size = New System.Drawing.Size(46, 16)
        Me.FensterRand.TabIndex = 41
        '
        'FensterRand_T
        '
        Me.FensterRand_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FensterRand_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterRand_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.FensterRand_T.Location = New System.Drawing.Point(239, 243)
        Me.FensterRand_T.Name = "FensterRand_T"
        Me.FensterRand_T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.FensterRand_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FensterRand_T.Size = New System.Drawing.Size(279, 20)
        Me.FensterRand_T.TabIndex = 40
        Me.FensterRand_T.Text = "FensterRand_T"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.FensterP_0)
        Me.Panel6.Controls.Add(Me.FensterP_10)
        Me.Panel6.Controls.Add(Me.FensterP_9)
        Me.Panel6.Controls.Add(Me.FensterP_8)
        Me.Panel6.Controls.Add(Me.FensterP_7)
        Me.Panel6.Controls.Add(Me.FensterP_6)
        Me.Panel6.Controls.Add(Me.FensterP_5)
        Me.Panel6.Controls.Add(Me.FensterP_4)
        Me.Panel6.Controls.Add(Me.FensterP_3)
        Me.Panel6.Controls.Add(Me.FensterP_2)
        Me.Panel6.Controls.Add(Me.FensterP_1)
        Me.Panel6.Controls.Add(Me.PictureBox1)
        Me.Panel6.Location = New System.Drawing.Point(69, 46)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(388, 150)
        Me.Panel6.TabIndex = 38
        '
        'FensterP_0
        '
        Me.FensterP_0.Appearance = System.Windows.Forms.Appearance.Button
        Me.FensterP_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterP_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterP_0.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FensterP_0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.FensterP_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterP_0.Location = New System.Drawing.Point(172, 49)
        Me.FensterP_0.Name = "FensterP_0"
        Me.FensterP_0.Size = New System.Drawing.Size(39, 27)
        Me.FensterP_0.TabIndex = 52
        Me.FensterP_0.TabStop = True
        Me.FensterP_0.UseVisualStyleBackColor = False
        '
        'FensterP_10
        '
        Me.FensterP_10.Appearance = System.Windows.Forms.Appearance.Button
        Me.FensterP_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterP_10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterP_10.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FensterP_10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.FensterP_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterP_10.Location = New System.Drawing.Point(338, 84)
        Me.FensterP_10.Name = "FensterP_10"
        Me.FensterP_10.Size = New System.Drawing.Size(39, 27)
        Me.FensterP_10.TabIndex = 51
        Me.FensterP_10.TabStop = True
        Me.FensterP_10.UseVisualStyleBackColor = False
        '
        'FensterP_9
        '
        Me.FensterP_9.Appearance = System.Windows.Forms.Appearance.Button
        Me.FensterP_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterP_9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterP_9.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FensterP_9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.FensterP_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterP_9.Location = New System.Drawing.Point(215, 84)
        Me.FensterP_9.Name = "FensterP_9"
        Me.FensterP_9.Size = New System.Drawing.Size(39, 27)
        Me.FensterP_9.TabIndex = 50
        Me.FensterP_9.TabStop = True
        Me.FensterP_9.UseVisualStyleBackColor = False
        '
        'FensterP_8
        '
        Me.FensterP_8.Appearance = System.Windows.Forms.Appearance.Button
        Me.FensterP_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterP_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterP_8.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FensterP_8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.FensterP_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterP_8.Location = New System.Drawing.Point(279, 46)
        Me.FensterP_8.Name = "FensterP_8"
        Me.FensterP_8.Size = New System.Drawing.Size(39, 27)
        Me.FensterP_8.TabIndex = 49
        Me.FensterP_8.TabStop = True
        Me.FensterP_8.UseVisualStyleBackColor = False
        '
        'FensterP_7
        '
        Me.FensterP_7.Appearance = System.Windows.Forms.Appearance.Button
        Me.FensterP_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterP_7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterP_7.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FensterP_7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.FensterP_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterP_7.Location = New System.Drawing.Point(338, 12)
        Me.FensterP_7.Name = "FensterP_7"
        Me.FensterP_7.Size = New System.Drawing.Size(39, 27)
        Me.FensterP_7.TabIndex = 48
        Me.FensterP_7.TabStop = True
        Me.FensterP_7.UseVisualStyleBackColor = False
        '
        'FensterP_6
        '
        Me.FensterP_6.Appearance = System.Windows.Forms.Appearance.Button
        Me.FensterP_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterP_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterP_6.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FensterP_6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.FensterP_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterP_6.Location = New System.Drawing.Point(215, 12)
        Me.FensterP_6.Name = "FensterP_6"
        Me.FensterP_6.Size = New System.Drawing.Size(39, 27)
        Me.FensterP_6.TabIndex = 47
        Me.FensterP_6.TabStop = True
        Me.FensterP_6.UseVisualStyleBackColor = False
        '
        'FensterP_5
        '
        Me.FensterP_5.Appearance = System.Windows.Forms.Appearance.Button
        Me.FensterP_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterP_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterP_5.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FensterP_5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.FensterP_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterP_5.Location = New System.Drawing.Point(131, 84)
        Me.FensterP_5.Name = "FensterP_5"
        Me.FensterP_5.Size = New System.Drawing.Size(39, 27)
        Me.FensterP_5.TabIndex = 46
        Me.FensterP_5.TabStop = True
        Me.FensterP_5.UseVisualStyleBackColor = False
        '
        'FensterP_4
        '
        Me.FensterP_4.Appearance = System.Windows.Forms.Appearance.Button
        Me.FensterP_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterP_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterP_4.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FensterP_4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.FensterP_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterP_4.Location = New System.Drawing.Point(10, 84)
        Me.FensterP_4.Name = "FensterP_4"
        Me.FensterP_4.Size = New System.Drawing.Size(39, 27)
        Me.FensterP_4.TabIndex = 45
        Me.FensterP_4.TabStop = True
        Me.FensterP_4.UseVisualStyleBackColor = False
        '
        'FensterP_3
        '
        Me.FensterP_3.Appearance = System.Windows.Forms.Appearance.Button
        Me.FensterP_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterP_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterP_3.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FensterP_3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.FensterP_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterP_3.Location = New System.Drawing.Point(74, 46)
        Me.FensterP_3.Name = "FensterP_3"
        Me.FensterP_3.Size = New System.Drawing.Size(39, 27)
        Me.FensterP_3.TabIndex = 44
        Me.FensterP_3.TabStop = True
        Me.FensterP_3.UseVisualStyleBackColor = False
        '
        'FensterP_2
        '
        Me.FensterP_2.Appearance = System.Windows.Forms.Appearance.Button
        Me.FensterP_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterP_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterP_2.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FensterP_2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.FensterP_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterP_2.Location = New System.Drawing.Point(131, 12)
        Me.FensterP_2.Name = "FensterP_2"
        Me.FensterP_2.Size = New System.Drawing.Size(39, 27)
        Me.FensterP_2.TabIndex = 43
        Me.FensterP_2.TabStop = True
        Me.FensterP_2.UseVisualStyleBackColor = False
        '
        'FensterP_1
        '
        Me.FensterP_1.Appearance = System.Windows.Forms.Appearance.Button
        Me.FensterP_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterP_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterP_1.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FensterP_1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.FensterP_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterP_1.Location = New System.Drawing.Point(10, 12)
        Me.FensterP_1.Name = "FensterP_1"
        Me.FensterP_1.Size = New System.Drawing.Size(39, 27)
        Me.FensterP_1.TabIndex = 6
        Me.FensterP_1.TabStop = True
        Me.FensterP_1.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.Einstellugen_Monitor
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(388, 150)
        Me.PictureBox1.TabIndex = 42
        Me.PictureBox1.TabStop = False
        '
        'FensterIO
        '
        Me.FensterIO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FensterIO.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterIO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterIO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterIO.Location = New System.Drawing.Point(6, 217)
        Me.FensterIO.Name = "FensterIO"
        Me.FensterIO.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.FensterIO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FensterIO.Size = New System.Drawing.Size(512, 20)
        Me.FensterIO.TabIndex = 9
        Me.FensterIO.Text = "FensterIO"
        Me.FensterIO.UseVisualStyleBackColor = False
        '
        'FensterPT
        '
        Me.FensterPT.BackColor = System.Drawing.Color.Transparent
        Me.FensterPT.Dock = System.Windows.Forms.DockStyle.Top
        Me.FensterPT.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FensterPT.Location = New System.Drawing.Point(0, 0)
        Me.FensterPT.Margin = New System.Windows.Forms.Padding(0)
        Me.FensterPT.Name = "FensterPT"
        Me.FensterPT.Padding = New System.Windows.Forms.Padding(0, 15, 0, 0)
        Me.FensterPT.Size = New System.Drawing.Size(526, 198)
        Me.FensterPT.TabIndex = 39
        Me.FensterPT.Text = "FensterPT"
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'VaAbBemBemT
        '
        Me.VaAbBemBemT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VaAbBemBemT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.VaAbBemBemT.Cursor = System.Windows.Forms.Cursors.Default
        Me.VaAbBemBemT.Location = New System.Drawing.Point(5, 61)
        Me.VaAbBemBemT.Name = "VaAbBemBemT"
        Me.VaAbBemBemT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.VaAbBemBemT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VaAbBemBemT.Size = New System.Drawing.Size(516, 20)
        Me.VaAbBemBemT.TabIndex = 12
        Me.VaAbBemBemT.Text = "VaAbBemBemT"
        '
        'VaAbVollBemT
        '
        Me.VaAbVollBemT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VaAbVollBemT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.VaAbVollBemT.Cursor = System.Windows.Forms.Cursors.Default
        Me.VaAbVollBemT.Location = New System.Drawing.Point(5, 35)
        Me.VaAbVollBemT.Name = "VaAbVollBemT"
        Me.VaAbVollBemT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.VaAbVollBemT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VaAbVollBemT.Size = New System.Drawing.Size(516, 20)
        Me.VaAbVollBemT.TabIndex = 11
        Me.VaAbVollBemT.Text = "VaAbVollBemT"
        '
        'VaMlÜsT
        '
        Me.VaMlÜsT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VaMlÜsT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.VaMlÜsT.Cursor = System.Windows.Forms.Cursors.Default
        Me.VaMlÜsT.Location = New System.Drawing.Point(5, 9)
        Me.VaMlÜsT.Name = "VaMlÜsT"
        Me.VaMlÜsT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.VaMlÜsT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VaMlÜsT.Size = New System.Drawing.Size(516, 20)
        Me.VaMlÜsT.TabIndex = 10
        Me.VaMlÜsT.Text = "VaMlÜsT"
        '
        'TAB
        '
        Me.TAB.Controls.Add(Me.tabInfo)
        Me.TAB.Controls.Add(Me.tabSprache)
        Me.TAB.Controls.Add(Me.tabCAD)
        Me.TAB.Controls.Add(Me.tabVariabeln)
        Me.TAB.Controls.Add(Me.tabFenster)
        Me.TAB.Controls.Add(Me.tabUpdate)
        Me.TAB.Controls.Add(Me.tabShape)
        Me.TAB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TAB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TAB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TAB.HotTrack = True
        Me.TAB.Location = New System.Drawing.Point(0, 0)
        Me.TAB.Margin = New System.Windows.Forms.Padding(0)
        Me.TAB.Name = "TAB"
        Me.TAB.Padding = New System.Drawing.Point(0, 0)
        Me.TAB.SelectedIndex = 0
        Me.TAB.Size = New System.Drawing.Size(534, 402)
        Me.TAB.TabIndex = 20
        '
        'tabInfo
        '
        Me.tabInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.tabInfo.Controls.Add(Me.Panel1)
        Me.tabInfo.Location = New System.Drawing.Point(4, 22)
        Me.tabInfo.Name = "tabInfo"
        Me.tabInfo.Size = New System.Drawing.Size(526, 376)
        Me.tabInfo.TabIndex = 5
        Me.tabInfo.Text = "tabInfo"
        Me.tabInfo.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.InfoBeschreibung)
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(526, 376)
        Me.Panel1.TabIndex = 37
        '
        'InfoBeschreibung
        '
        Me.InfoBeschreibung.AcceptsReturn = True
        Me.InfoBeschreibung.BackColor = System.Drawing.Color.White
        Me.InfoBeschreibung.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.InfoBeschreibung.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.InfoBeschreibung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoBeschreibung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoBeschreibung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.InfoBeschreibung.Location = New System.Drawing.Point(0, 0)
        Me.InfoBeschreibung.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoBeschreibung.MaxLength = 0
        Me.InfoBeschreibung.Multiline = True
        Me.InfoBeschreibung.Name = "InfoBeschreibung"
        Me.InfoBeschreibung.ReadOnly = True
        Me.InfoBeschreibung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoBeschreibung.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.InfoBeschreibung.Size = New System.Drawing.Size(526, 376)
        Me.InfoBeschreibung.TabIndex = 35
        Me.InfoBeschreibung.Text = "InfoBeschreibung"
        '
        'tabSprache
        '
        Me.tabSprache.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.tabSprache.Controls.Add(Me.TabSprach)
        Me.tabSprache.Location = New System.Drawing.Point(4, 22)
        Me.tabSprache.Name = "tabSprache"
        Me.tabSprache.Size = New System.Drawing.Size(526, 376)
        Me.tabSprache.TabIndex = 1
        Me.tabSprache.Text = "tabSprache"
        '
        'TabSprach
        '
        Me.TabSprach.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TabSprach.Controls.Add(Me.Sprache_TT)
        Me.TabSprach.Controls.Add(Me.Sprache_D)
        Me.TabSprach.Controls.Add(Me.Sprache_E)
        Me.TabSprach.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TabSprach.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabSprach.Location = New System.Drawing.Point(0, 0)
        Me.TabSprach.Name = "TabSprach"
        Me.TabSprach.Size = New System.Drawing.Size(526, 376)
        Me.TabSprach.TabIndex = 58
        '
        'Sprache_TT
        '
        Me.Sprache_TT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Sprache_TT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Sprache_TT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sprache_TT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sprache_TT.Location = New System.Drawing.Point(8, 342)
        Me.Sprache_TT.Name = "Sprache_TT"
        Me.Sprache_TT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Sprache_TT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Sprache_TT.Size = New System.Drawing.Size(510, 25)
        Me.Sprache_TT.TabIndex = 60
        Me.Sprache_TT.Text = "Sprache_TT"
        Me.Sprache_TT.UseVisualStyleBackColor = False
        '
        'Sprache_D
        '
        Me.Sprache_D.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Sprache_D.Checked = True
        Me.Sprache_D.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sprache_D.FlatAppearance.BorderSize = 0
        Me.Sprache_D.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sprache_D.Image = My.Resources.Resources.EINST_SP_deu
        Me.Sprache_D.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Sprache_D.Location = New System.Drawing.Point(142, 161)
        Me.Sprache_D.Name = "Sprache_D"
        Me.Sprache_D.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Sprache_D.Size = New System.Drawing.Size(95, 50)
        Me.Sprache_D.TabIndex = 56
        Me.Sprache_D.TabStop = True
        Me.Sprache_D.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Sprache_D.UseMnemonic = False
        Me.Sprache_D.UseVisualStyleBackColor = False
        '
        'Sprache_E
        '
        Me.Sprache_E.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Sprache_E.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sprache_E.FlatAppearance.BorderSize = 0
        Me.Sprache_E.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sprache_E.Image = My.Resources.Resources.EINST_SP_EngUsa
        Me.Sprache_E.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Sprache_E.Location = New System.Drawing.Point(290, 161)
        Me.Sprache_E.Name = "Sprache_E"
        Me.Sprache_E.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Sprache_E.Size = New System.Drawing.Size(95, 50)
        Me.Sprache_E.TabIndex = 57
        Me.Sprache_E.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Sprache_E.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Sprache_E.UseMnemonic = False
        Me.Sprache_E.UseVisualStyleBackColor = False
        '
        'tabCAD
        '
        Me.tabCAD.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tabCAD.Controls.Add(Me.CAD_EinstellungenMenüWerkzeug)
        Me.tabCAD.Controls.Add(Me.CAD_EinstellungenMenüEinlesen)
        Me.tabCAD.Controls.Add(Me.CAD_TS)
        Me.tabCAD.Controls.Add(Me.CAD_LS)
        Me.tabCAD.Controls.Add(Me.CAD_Error_setzen)
        Me.tabCAD.Controls.Add(Me.CAD_BemEinst)
        Me.tabCAD.Controls.Add(Me.CAD_EinListe)
        Me.tabCAD.Controls.Add(Me.CAD_EinstellungenStart)
        Me.tabCAD.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.tabCAD.Location = New System.Drawing.Point(4, 22)
        Me.tabCAD.Name = "tabCAD"
        Me.tabCAD.Size = New System.Drawing.Size(526, 376)
        Me.tabCAD.TabIndex = 0
        Me.tabCAD.Text = "tabCAD"
        '
        'CAD_EinstellungenMenüWerkzeug
        '
        Me.CAD_EinstellungenMenüWerkzeug.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_EinstellungenMenüWerkzeug.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_EinstellungenMenüWerkzeug.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_EinstellungenMenüWerkzeug.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_EinstellungenMenüWerkzeug.Location = New System.Drawing.Point(292, 7)
        Me.CAD_EinstellungenMenüWerkzeug.Name = "CAD_EinstellungenMenüWerkzeug"
        Me.CAD_EinstellungenMenüWerkzeug.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.CAD_EinstellungenMenüWerkzeug.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CAD_EinstellungenMenüWerkzeug.Size = New System.Drawing.Size(226, 25)
        Me.CAD_EinstellungenMenüWerkzeug.TabIndex = 77
        Me.CAD_EinstellungenMenüWerkzeug.Text = "CAD_EinstellungenMenüWerkzeug"
        Me.CAD_EinstellungenMenüWerkzeug.UseVisualStyleBackColor = False
        '
        'CAD_EinstellungenMenüEinlesen
        '
        Me.CAD_EinstellungenMenüEinlesen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_EinstellungenMenüEinlesen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_EinstellungenMenüEinlesen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_EinstellungenMenüEinlesen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_EinstellungenMenüEinlesen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAD_EinstellungenMenüEinlesen.Location = New System.Drawing.Point(9, 8)
        Me.CAD_EinstellungenMenüEinlesen.Name = "CAD_EinstellungenMenüEinlesen"
        Me.CAD_EinstellungenMenüEinlesen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CAD_EinstellungenMenüEinlesen.Size = New System.Drawing.Size(277, 24)
        Me.CAD_EinstellungenMenüEinlesen.TabIndex = 76
        Me.CAD_EinstellungenMenüEinlesen.Text = "CAD_EinstellungenMenü"
        Me.CAD_EinstellungenMenüEinlesen.UseVisualStyleBackColor = False
        '
        'CAD_TS
        '
        Me.CAD_TS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_TS.Controls.Add(Me.CAD_TS_H)
        Me.CAD_TS.Controls.Add(Me.CAD_FontfileListe)
        Me.CAD_TS.Controls.Add(Me.CAD_TS_Font)
        Me.CAD_TS.Controls.Add(Me.CAD_TS_SH)
        Me.CAD_TS.Location = New System.Drawing.Point(9, 129)
        Me.CAD_TS.Name = "CAD_TS"
        Me.CAD_TS.Size = New System.Drawing.Size(509, 52)
        Me.CAD_TS.TabIndex = 75
        Me.CAD_TS.TabStop = False
        Me.CAD_TS.Text = "CAD_TS"
        '
        'CAD_TS_H
        '
        Me.CAD_TS_H.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_TS_H.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CAD_TS_H.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_TS_H.DecimalPlaces = 1
        Me.CAD_TS_H.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAD_TS_H.Location = New System.Drawing.Point(446, 23)
        Me.CAD_TS_H.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.CAD_TS_H.Name = "CAD_TS_H"
        Me.CAD_TS_H.Size = New System.Drawing.Size(57, 20)
        Me.CAD_TS_H.TabIndex = 66
        '
        'CAD_FontfileListe
        '
        Me.CAD_FontfileListe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_FontfileListe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_FontfileListe.DropDownWidth = 200
        Me.CAD_FontfileListe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_FontfileListe.FormattingEnabled = True
        Me.CAD_FontfileListe.Location = New System.Drawing.Point(141, 21)
        Me.CAD_FontfileListe.Name = "CAD_FontfileListe"
        Me.CAD_FontfileListe.Size = New System.Drawing.Size(195, 21)
        Me.CAD_FontfileListe.TabIndex = 63
        Me.CAD_FontfileListe.TabStop = False
        '
        'CAD_TS_Font
        '
        Me.CAD_TS_Font.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CAD_TS_Font.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_TS_Font.Location = New System.Drawing.Point(21, 21)
        Me.CAD_TS_Font.Name = "CAD_TS_Font"
        Me.CAD_TS_Font.Size = New System.Drawing.Size(121, 21)
        Me.CAD_TS_Font.TabIndex = 64
        Me.CAD_TS_Font.Text = "CAD_TS_Font"
        Me.CAD_TS_Font.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAD_TS_SH
        '
        Me.CAD_TS_SH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_TS_SH.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_TS_SH.Location = New System.Drawing.Point(359, 21)
        Me.CAD_TS_SH.Name = "CAD_TS_SH"
        Me.CAD_TS_SH.Size = New System.Drawing.Size(97, 21)
        Me.CAD_TS_SH.TabIndex = 65
        Me.CAD_TS_SH.Text = "CAD_TS_SH"
        Me.CAD_TS_SH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAD_LS
        '
        Me.CAD_LS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_SY_L)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_SY_T)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_NZ_L)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_ZE_L)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_ME_L)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_NZ_T)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_RS_L)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_RS_T)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_ZE_T)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_PN_L)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_PN_T)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_ME_T)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_3E_L)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_3E_T)
        Me.CAD_LS.Location = New System.Drawing.Point(7, 187)
        Me.CAD_LS.Name = "CAD_LS"
        Me.CAD_LS.Size = New System.Drawing.Size(512, 121)
        Me.CAD_LS.TabIndex = 74
        Me.CAD_LS.TabStop = False
        Me.CAD_LS.Text = "CAD_LS"
        '
        'CAD_LSN_SY_L
        '
        Me.CAD_LSN_SY_L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_LSN_SY_L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CAD_LSN_SY_L.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_LSN_SY_L.FormattingEnabled = True
        Me.CAD_LSN_SY_L.Location = New System.Drawing.Point(168, 72)
        Me.CAD_LSN_SY_L.Name = "CAD_LSN_SY_L"
        Me.CAD_LSN_SY_L.Size = New System.Drawing.Size(45, 21)
        Me.CAD_LSN_SY_L.TabIndex = 74
        Me.CAD_LSN_SY_L.TabStop = False
        '
        'CAD_LSN_SY_T
        '
        Me.CAD_LSN_SY_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_LSN_SY_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_LSN_SY_T.Location = New System.Drawing.Point(23, 72)
        Me.CAD_LSN_SY_T.Name = "CAD_LSN_SY_T"
        Me.CAD_LSN_SY_T.Size = New System.Drawing.Size(267, 21)
        Me.CAD_LSN_SY_T.TabIndex = 75
        Me.CAD_LSN_SY_T.Text = "CAD_LSN_SY_T"
        Me.CAD_LSN_SY_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAD_LSN_NZ_L
        '
        Me.CAD_LSN_NZ_L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_LSN_NZ_L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CAD_LSN_NZ_L.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_LSN_NZ_L.FormattingEnabled = True
        Me.CAD_LSN_NZ_L.Location = New System.Drawing.Point(168, 23)
        Me.CAD_LSN_NZ_L.Name = "CAD_LSN_NZ_L"
        Me.CAD_LSN_NZ_L.Size = New System.Drawing.Size(45, 21)
        Me.CAD_LSN_NZ_L.TabIndex = 62
        Me.CAD_LSN_NZ_L.TabStop = False
        '
        'CAD_LSN_ZE_L
        '
        Me.CAD_LSN_ZE_L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_LSN_ZE_L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CAD_LSN_ZE_L.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_LSN_ZE_L.FormattingEnabled = True
        Me.CAD_LSN_ZE_L.Location = New System.Drawing.Point(168, 48)
        Me.CAD_LSN_ZE_L.Name = "CAD_LSN_ZE_L"
        Me.CAD_LSN_ZE_L.Size = New System.Drawing.Size(45, 21)
        Me.CAD_LSN_ZE_L.TabIndex = 64
        Me.CAD_LSN_ZE_L.TabStop = False
        '
        'CAD_LSN_ME_L
        '
        Me.CAD_LSN_ME_L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_LSN_ME_L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CAD_LSN_ME_L.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_LSN_ME_L.FormattingEnabled = True
        Me.CAD_LSN_ME_L.Location = New System.Drawing.Point(168, 96)
        Me.CAD_LSN_ME_L.Name = "CAD_LSN_ME_L"
        Me.CAD_LSN_ME_L.Size = New System.Drawing.Size(45, 21)
        Me.CAD_LSN_ME_L.TabIndex = 66
        Me.CAD_LSN_ME_L.TabStop = False
        '
        'CAD_LSN_NZ_T
        '
        Me.CAD_LSN_NZ_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_LSN_NZ_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_LSN_NZ_T.Location = New System.Drawing.Point(22, 24)
        Me.CAD_LSN_NZ_T.Name = "CAD_LSN_NZ_T"
        Me.CAD_LSN_NZ_T.Size = New System.Drawing.Size(267, 21)
        Me.CAD_LSN_NZ_T.TabIndex = 63
        Me.CAD_LSN_NZ_T.Text = "CAD_LSN_NZ_T"
        Me.CAD_LSN_NZ_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAD_LSN_RS_L
        '
        Me.CAD_LSN_RS_L.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_LSN_RS_L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_LSN_RS_L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CAD_LSN_RS_L.Enabled = False
        Me.CAD_LSN_RS_L.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_LSN_RS_L.FormattingEnabled = True
        Me.CAD_LSN_RS_L.Location = New System.Drawing.Point(460, 73)
        Me.CAD_LSN_RS_L.Name = "CAD_LSN_RS_L"
        Me.CAD_LSN_RS_L.Size = New System.Drawing.Size(45, 21)
        Me.CAD_LSN_RS_L.TabIndex = 72
        Me.CAD_LSN_RS_L.TabStop = False
        '
        'CAD_LSN_RS_T
        '
        Me.CAD_LSN_RS_T.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_LSN_RS_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_LSN_RS_T.Enabled = False
        Me.CAD_LSN_RS_T.Location = New System.Drawing.Point(320, 72)
        Me.CAD_LSN_RS_T.Name = "CAD_LSN_RS_T"
        Me.CAD_LSN_RS_T.Size = New System.Drawing.Size(185, 21)
        Me.CAD_LSN_RS_T.TabIndex = 73
        Me.CAD_LSN_RS_T.Text = "CAD_LSN_RS_T"
        Me.CAD_LSN_RS_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAD_LSN_ZE_T
        '
        Me.CAD_LSN_ZE_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_LSN_ZE_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_LSN_ZE_T.Location = New System.Drawing.Point(22, 48)
        Me.CAD_LSN_ZE_T.Name = "CAD_LSN_ZE_T"
        Me.CAD_LSN_ZE_T.Size = New System.Drawing.Size(267, 21)
        Me.CAD_LSN_ZE_T.TabIndex = 65
        Me.CAD_LSN_ZE_T.Text = "CAD_LSN_ZE_T"
        Me.CAD_LSN_ZE_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAD_LSN_PN_L
        '
        Me.CAD_LSN_PN_L.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_LSN_PN_L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_LSN_PN_L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CAD_LSN_PN_L.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_LSN_PN_L.FormattingEnabled = True
        Me.CAD_LSN_PN_L.Location = New System.Drawing.Point(460, 49)
        Me.CAD_LSN_PN_L.Name = "CAD_LSN_PN_L"
        Me.CAD_LSN_PN_L.Size = New System.Drawing.Size(45, 21)
        Me.CAD_LSN_PN_L.TabIndex = 70
        Me.CAD_LSN_PN_L.TabStop = False
        '
        'CAD_LSN_PN_T
        '
        Me.CAD_LSN_PN_T.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_LSN_PN_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_LSN_PN_T.Location = New System.Drawing.Point(320, 48)
        Me.CAD_LSN_PN_T.Name = "CAD_LSN_PN_T"
        Me.CAD_LSN_PN_T.Size = New System.Drawing.Size(185, 21)
        Me.CAD_LSN_PN_T.TabIndex = 71
        Me.CAD_LSN_PN_T.Text = "CAD_LSN_PN_T"
        Me.CAD_LSN_PN_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAD_LSN_ME_T
        '
        Me.CAD_LSN_ME_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_LSN_ME_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_LSN_ME_T.Location = New System.Drawing.Point(22, 96)
        Me.CAD_LSN_ME_T.Name = "CAD_LSN_ME_T"
        Me.CAD_LSN_ME_T.Size = New System.Drawing.Size(267, 21)
        Me.CAD_LSN_ME_T.TabIndex = 67
        Me.CAD_LSN_ME_T.Text = "CAD_LSN_ME_T"
        Me.CAD_LSN_ME_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAD_LSN_3E_L
        '
        Me.CAD_LSN_3E_L.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_LSN_3E_L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_LSN_3E_L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CAD_LSN_3E_L.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_LSN_3E_L.FormattingEnabled = True
        Me.CAD_LSN_3E_L.Location = New System.Drawing.Point(460, 24)
        Me.CAD_LSN_3E_L.Name = "CAD_LSN_3E_L"
        Me.CAD_LSN_3E_L.Size = New System.Drawing.Size(45, 21)
        Me.CAD_LSN_3E_L.TabIndex = 68
        Me.CAD_LSN_3E_L.TabStop = False
        '
        'CAD_LSN_3E_T
        '
        Me.CAD_LSN_3E_T.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_LSN_3E_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_LSN_3E_T.Location = New System.Drawing.Point(320, 23)
        Me.CAD_LSN_3E_T.Name = "CAD_LSN_3E_T"
        Me.CAD_LSN_3E_T.Size = New System.Drawing.Size(185, 21)
        Me.CAD_LSN_3E_T.TabIndex = 69
        Me.CAD_LSN_3E_T.Text = "CAD_LSN_3E_T"
        Me.CAD_LSN_3E_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAD_Error_setzen
        '
        Me.CAD_Error_setzen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_Error_setzen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_Error_setzen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_Error_setzen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_Error_setzen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAD_Error_setzen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAD_Error_setzen.Location = New System.Drawing.Point(9, 315)
        Me.CAD_Error_setzen.Name = "CAD_Error_setzen"
        Me.CAD_Error_setzen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CAD_Error_setzen.Size = New System.Drawing.Size(510, 24)
        Me.CAD_Error_setzen.TabIndex = 61
        Me.CAD_Error_setzen.Text = "CAD_Error_setzen"
        Me.CAD_Error_setzen.UseVisualStyleBackColor = False
        '
        'CAD_BemEinst
        '
        Me.CAD_BemEinst.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_BemEinst.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_BemEinst.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_BemEinst.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_BemEinst.Location = New System.Drawing.Point(8, 344)
        Me.CAD_BemEinst.Name = "CAD_BemEinst"
        Me.CAD_BemEinst.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.CAD_BemEinst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CAD_BemEinst.Size = New System.Drawing.Size(510, 25)
        Me.CAD_BemEinst.TabIndex = 59
        Me.CAD_BemEinst.Text = "CAD_BemEinst"
        Me.CAD_BemEinst.UseVisualStyleBackColor = False
        '
        'CAD_EinListe
        '
        Me.CAD_EinListe.AllowUserToAddRows = False
        Me.CAD_EinListe.AllowUserToDeleteRows = False
        Me.CAD_EinListe.AllowUserToResizeColumns = False
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.White
        Me.CAD_EinListe.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle29
        Me.CAD_EinListe.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_EinListe.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.CAD_EinListe.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.CAD_EinListe.BackgroundColor = System.Drawing.Color.White
        Me.CAD_EinListe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CAD_EinListe.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.CAD_EinListe.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.CAD_EinListe.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CAD_EinListe.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.CAD_EinListe.ColumnHeadersVisible = False
        Me.CAD_EinListe.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn1, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.CAD_EinListe.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CAD_EinListe.DefaultCellStyle = DataGridViewCellStyle31
        Me.CAD_EinListe.EnableHeadersVisualStyles = False
        Me.CAD_EinListe.GridColor = System.Drawing.Color.White
        Me.CAD_EinListe.Location = New System.Drawing.Point(9, 40)
        Me.CAD_EinListe.MultiSelect = False
        Me.CAD_EinListe.Name = "CAD_EinListe"
        Me.CAD_EinListe.ReadOnly = True
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CAD_EinListe.RowHeadersDefaultCellStyle = DataGridViewCellStyle32
        Me.CAD_EinListe.RowHeadersVisible = False
        Me.CAD_EinListe.Size = New System.Drawing.Size(336, 83)
        Me.CAD_EinListe.TabIndex = 26
        '
        'DataGridViewCheckBoxColumn1
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.White
        Me.DataGridViewCheckBoxColumn1.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewCheckBoxColumn1.FillWeight = 20.0!
        Me.DataGridViewCheckBoxColumn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DataGridViewCheckBoxColumn1.Frozen = True
        Me.DataGridViewCheckBoxColumn1.HeaderText = "SP1"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.ReadOnly = True
        Me.DataGridViewCheckBoxColumn1.Width = 5
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn1.HeaderText = "SP2"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 5
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn2.HeaderText = "SP3"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 5
        '
        'CAD_EinstellungenStart
        '
        Me.CAD_EinstellungenStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_EinstellungenStart.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_EinstellungenStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_EinstellungenStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_EinstellungenStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAD_EinstellungenStart.Location = New System.Drawing.Point(351, 40)
        Me.CAD_EinstellungenStart.Name = "CAD_EinstellungenStart"
        Me.CAD_EinstellungenStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CAD_EinstellungenStart.Size = New System.Drawing.Size(167, 83)
        Me.CAD_EinstellungenStart.TabIndex = 27
        Me.CAD_EinstellungenStart.Text = "CAD_EinstellungenStart"
        Me.CAD_EinstellungenStart.UseVisualStyleBackColor = False
        '
        'tabVariabeln
        '
        Me.tabVariabeln.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.tabVariabeln.Controls.Add(Me.tabVar)
        Me.tabVariabeln.Location = New System.Drawing.Point(4, 22)
        Me.tabVariabeln.Name = "tabVariabeln"
        Me.tabVariabeln.Size = New System.Drawing.Size(526, 376)
        Me.tabVariabeln.TabIndex = 2
        Me.tabVariabeln.Text = "tabVariabeln"
        '
        'tabVar
        '
        Me.tabVar.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tabVar.Controls.Add(Me.VaRegZurück)
        Me.tabVar.Controls.Add(Me.BeimStartPrüfen)
        Me.tabVar.Controls.Add(Me.VaDwgInfoListe)
        Me.tabVar.Controls.Add(Me.VaDwgInfo)
        Me.tabVar.Controls.Add(Me.VaMlÜs)
        Me.tabVar.Controls.Add(Me.VaMlÜsT)
        Me.tabVar.Controls.Add(Me.VaAbBemBem)
        Me.tabVar.Controls.Add(Me.VaAbBemBemT)
        Me.tabVar.Controls.Add(Me.VaAbVollBem)
        Me.tabVar.Controls.Add(Me.VaAbVollBemT)
        Me.tabVar.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.tabVar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabVar.Location = New System.Drawing.Point(0, 0)
        Me.tabVar.Margin = New System.Windows.Forms.Padding(0)
        Me.tabVar.Name = "tabVar"
        Me.tabVar.Size = New System.Drawing.Size(526, 376)
        Me.tabVar.TabIndex = 16
        '
        'VaRegZurück
        '
        Me.VaRegZurück.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VaRegZurück.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.VaRegZurück.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VaRegZurück.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.VaRegZurück.Location = New System.Drawing.Point(5, 344)
        Me.VaRegZurück.Name = "VaRegZurück"
        Me.VaRegZurück.Size = New System.Drawing.Size(516, 24)
        Me.VaRegZurück.TabIndex = 151
        Me.VaRegZurück.Text = "VaRegZurück"
        Me.VaRegZurück.UseVisualStyleBackColor = False
        '
        'BeimStartPrüfen
        '
        Me.BeimStartPrüfen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BeimStartPrüfen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BeimStartPrüfen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BeimStartPrüfen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BeimStartPrüfen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BeimStartPrüfen.Location = New System.Drawing.Point(4, 316)
        Me.BeimStartPrüfen.Margin = New System.Windows.Forms.Padding(5)
        Me.BeimStartPrüfen.Name = "BeimStartPrüfen"
        Me.BeimStartPrüfen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BeimStartPrüfen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BeimStartPrüfen.Size = New System.Drawing.Size(516, 17)
        Me.BeimStartPrüfen.TabIndex = 149
        Me.BeimStartPrüfen.TabStop = False
        Me.BeimStartPrüfen.Text = "BeimStartPrüfen1"
        Me.BeimStartPrüfen.UseVisualStyleBackColor = False
        '
        'VaDwgInfoListe
        '
        Me.VaDwgInfoListe.AllowUserToAddRows = False
        Me.VaDwgInfoListe.AllowUserToDeleteRows = False
        Me.VaDwgInfoListe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VaDwgInfoListe.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.VaDwgInfoListe.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.VaDwgInfoListe.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.VaDwgInfoListe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.VaDwgInfoListe.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.VaDwgInfoListe.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.VaDwgInfoListe.ColumnHeadersVisible = False
        Me.VaDwgInfoListe.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SP1, Me.SP2, Me.SP3})
        Me.VaDwgInfoListe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VaDwgInfoListe.GridColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.VaDwgInfoListe.Location = New System.Drawing.Point(6, 116)
        Me.VaDwgInfoListe.Margin = New System.Windows.Forms.Padding(0)
        Me.VaDwgInfoListe.Name = "VaDwgInfoListe"
        Me.VaDwgInfoListe.ReadOnly = True
        Me.VaDwgInfoListe.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        Me.VaDwgInfoListe.RowHeadersVisible = False
        Me.VaDwgInfoListe.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.VaDwgInfoListe.Size = New System.Drawing.Size(515, 192)
        Me.VaDwgInfoListe.TabIndex = 46
        Me.VaDwgInfoListe.Visible = False
        '
        'SP1
        '
        Me.SP1.HeaderText = "SP1"
        Me.SP1.Name = "SP1"
        Me.SP1.ReadOnly = True
        Me.SP1.Width = 5
        '
        'SP2
        '
        Me.SP2.HeaderText = "SP2"
        Me.SP2.Name = "SP2"
        Me.SP2.ReadOnly = True
        Me.SP2.Width = 5
        '
        'SP3
        '
        Me.SP3.HeaderText = "SP3"
        Me.SP3.Name = "SP3"
        Me.SP3.ReadOnly = True
        Me.SP3.Width = 5
        '
        'VaDwgInfo
        '
        Me.VaDwgInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VaDwgInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.VaDwgInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VaDwgInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.VaDwgInfo.Location = New System.Drawing.Point(5, 89)
        Me.VaDwgInfo.Name = "VaDwgInfo"
        Me.VaDwgInfo.Size = New System.Drawing.Size(516, 24)
        Me.VaDwgInfo.TabIndex = 45
        Me.VaDwgInfo.Text = "VaDwgInfo"
        Me.VaDwgInfo.UseVisualStyleBackColor = False
        '
        'VaMlÜs
        '
        Me.VaMlÜs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VaMlÜs.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.VaMlÜs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VaMlÜs.Location = New System.Drawing.Point(418, 11)
        Me.VaMlÜs.Name = "VaMlÜs"
        Me.VaMlÜs.Size = New System.Drawing.Size(102, 16)
        Me.VaMlÜs.TabIndex = 13
        '
        'VaAbBemBem
        '
        Me.VaAbBemBem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VaAbBemBem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.VaAbBemBem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VaAbBemBem.Location = New System.Drawing.Point(418, 61)
        Me.VaAbBemBem.Name = "VaAbBemBem"
        Me.VaAbBemBem.Size = New System.Drawing.Size(102, 16)
        Me.VaAbBemBem.TabIndex = 15
        '
        'VaAbVollBem
        '
        Me.VaAbVollBem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VaAbVollBem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.VaAbVollBem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VaAbVollBem.Location = New System.Drawing.Point(418, 36)
        Me.VaAbVollBem.Name = "VaAbVollBem"
        Me.VaAbVollBem.Size = New System.Drawing.Size(102, 16)
        Me.VaAbVollBem.TabIndex = 14
        '
        'tabUpdate
        '
        Me.tabUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tabUpdate.Controls.Add(Me.UpdatePrüfenEinmal)
        Me.tabUpdate.Controls.Add(Me.UpdatePrüfen)
        Me.tabUpdate.Controls.Add(Me.UpdateBeschreibung)
        Me.tabUpdate.Controls.Add(Me.UpdateVV)
        Me.tabUpdate.Controls.Add(Me.UpdateIV)
        Me.tabUpdate.Controls.Add(Me.UpdateVVT)
        Me.tabUpdate.Controls.Add(Me.UpdateIVT)
        Me.tabUpdate.Controls.Add(Me.Update64Bit)
        Me.tabUpdate.Location = New System.Drawing.Point(4, 22)
        Me.tabUpdate.Name = "tabUpdate"
        Me.tabUpdate.Padding = New System.Windows.Forms.Padding(3)
        Me.tabUpdate.Size = New System.Drawing.Size(526, 376)
        Me.tabUpdate.TabIndex = 6
        Me.tabUpdate.Text = "tabUpdate"
        '
        'UpdatePrüfenEinmal
        '
        Me.UpdatePrüfenEinmal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpdatePrüfenEinmal.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.UpdatePrüfenEinmal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UpdatePrüfenEinmal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.UpdatePrüfenEinmal.Location = New System.Drawing.Point(8, 344)
        Me.UpdatePrüfenEinmal.Name = "UpdatePrüfenEinmal"
        Me.UpdatePrüfenEinmal.Size = New System.Drawing.Size(510, 25)
        Me.UpdatePrüfenEinmal.TabIndex = 152
        Me.UpdatePrüfenEinmal.Text = "UpdatePrüfenEinmal"
        Me.UpdatePrüfenEinmal.UseVisualStyleBackColor = False
        '
        'UpdatePrüfen
        '
        Me.UpdatePrüfen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpdatePrüfen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.UpdatePrüfen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UpdatePrüfen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.UpdatePrüfen.Location = New System.Drawing.Point(8, 315)
        Me.UpdatePrüfen.Name = "UpdatePrüfen"
        Me.UpdatePrüfen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.UpdatePrüfen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UpdatePrüfen.Size = New System.Drawing.Size(510, 20)
        Me.UpdatePrüfen.TabIndex = 43
        Me.UpdatePrüfen.Text = "UpdatePrüfen"
        Me.UpdatePrüfen.UseVisualStyleBackColor = False
        '
        'UpdateBeschreibung
        '
        Me.UpdateBeschreibung.AcceptsReturn = True
        Me.UpdateBeschreibung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpdateBeschreibung.BackColor = System.Drawing.Color.White
        Me.UpdateBeschreibung.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.UpdateBeschreibung.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.UpdateBeschreibung.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateBeschreibung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UpdateBeschreibung.Location = New System.Drawing.Point(8, 58)
        Me.UpdateBeschreibung.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.UpdateBeschreibung.MaxLength = 0
        Me.UpdateBeschreibung.Multiline = True
        Me.UpdateBeschreibung.Name = "UpdateBeschreibung"
        Me.UpdateBeschreibung.ReadOnly = True
        Me.UpdateBeschreibung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UpdateBeschreibung.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.UpdateBeschreibung.Size = New System.Drawing.Size(510, 228)
        Me.UpdateBeschreibung.TabIndex = 36
        Me.UpdateBeschreibung.Text = "UpdateBeschreibung"
        Me.UpdateBeschreibung.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.UpdateBeschreibung.WordWrap = False
        '
        'UpdateVV
        '
        Me.UpdateVV.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpdateVV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.UpdateVV.Location = New System.Drawing.Point(140, 37)
        Me.UpdateVV.Name = "UpdateVV"
        Me.UpdateVV.ReadOnly = True
        Me.UpdateVV.Size = New System.Drawing.Size(374, 13)
        Me.UpdateVV.TabIndex = 42
        '
        'UpdateIV
        '
        Me.UpdateIV.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpdateIV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.UpdateIV.Location = New System.Drawing.Point(140, 11)
        Me.UpdateIV.Name = "UpdateIV"
        Me.UpdateIV.ReadOnly = True
        Me.UpdateIV.Size = New System.Drawing.Size(374, 13)
        Me.UpdateIV.TabIndex = 41
        '
        'UpdateVVT
        '
        Me.UpdateVVT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpdateVVT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.UpdateVVT.Cursor = System.Windows.Forms.Cursors.Default
        Me.UpdateVVT.Location = New System.Drawing.Point(8, 33)
        Me.UpdateVVT.Name = "UpdateVVT"
        Me.UpdateVVT.Size = New System.Drawing.Size(510, 20)
        Me.UpdateVVT.TabIndex = 40
        Me.UpdateVVT.Text = "UpdateVVT"
        Me.UpdateVVT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UpdateIVT
        '
        Me.UpdateIVT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpdateIVT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.UpdateIVT.Cursor = System.Windows.Forms.Cursors.Default
        Me.UpdateIVT.Location = New System.Drawing.Point(8, 8)
        Me.UpdateIVT.Name = "UpdateIVT"
        Me.UpdateIVT.Size = New System.Drawing.Size(510, 20)
        Me.UpdateIVT.TabIndex = 39
        Me.UpdateIVT.Text = "UpdateIVT"
        Me.UpdateIVT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Update64Bit
        '
        Me.Update64Bit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Update64Bit.Location = New System.Drawing.Point(8, 286)
        Me.Update64Bit.Margin = New System.Windows.Forms.Padding(0)
        Me.Update64Bit.Name = "Update64Bit"
        Me.Update64Bit.Size = New System.Drawing.Size(434, 20)
        Me.Update64Bit.TabIndex = 38
        Me.Update64Bit.TabStop = True
        Me.Update64Bit.Text = "Update64Bit"
        Me.Update64Bit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Update64Bit.Visible = False
        '
        'tabShape
        '
        Me.tabShape.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tabShape.Controls.Add(Me.ShapeInfo)
        Me.tabShape.Controls.Add(Me.ShapePanel_BKG)
        Me.tabShape.Controls.Add(Me.ShapeStart)
        Me.tabShape.Location = New System.Drawing.Point(4, 22)
        Me.tabShape.Name = "tabShape"
        Me.tabShape.Padding = New System.Windows.Forms.Padding(3)
        Me.tabShape.Size = New System.Drawing.Size(526, 376)
        Me.tabShape.TabIndex = 7
        Me.tabShape.Text = "tabShape"
        '
        'ShapeInfo
        '
        Me.ShapeInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShapeInfo.Location = New System.Drawing.Point(11, 130)
        Me.ShapeInfo.Name = "ShapeInfo"
        Me.ShapeInfo.Size = New System.Drawing.Size(504, 193)
        Me.ShapeInfo.TabIndex = 47
        Me.ShapeInfo.Text = "ShapeInfo"
        Me.ShapeInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ShapePanel_BKG
        '
        Me.ShapePanel_BKG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ShapePanel_BKG.Controls.Add(Me.ShapeBKG_3)
        Me.ShapePanel_BKG.Controls.Add(Me.ShapeBKG_4)
        Me.ShapePanel_BKG.Controls.Add(Me.ShapeBKG_2)
        Me.ShapePanel_BKG.Controls.Add(Me.ShapeBKG_1)
        Me.ShapePanel_BKG.Location = New System.Drawing.Point(8, 8)
        Me.ShapePanel_BKG.Name = "ShapePanel_BKG"
        Me.ShapePanel_BKG.Size = New System.Drawing.Size(510, 121)
        Me.ShapePanel_BKG.TabIndex = 45
        '
        'ShapeBKG_3
        '
        Me.ShapeBKG_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ShapeBKG_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ShapeBKG_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ShapeBKG_3.Location = New System.Drawing.Point(15, 64)
        Me.ShapeBKG_3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeBKG_3.Name = "ShapeBKG_3"
        Me.ShapeBKG_3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ShapeBKG_3.Size = New System.Drawing.Size(480, 20)
        Me.ShapeBKG_3.TabIndex = 49
        Me.ShapeBKG_3.TabStop = True
        Me.ShapeBKG_3.Tag = "3"
        Me.ShapeBKG_3.Text = "ShapeBKG_3"
        Me.ShapeBKG_3.UseVisualStyleBackColor = False
        '
        'ShapeBKG_4
        '
        Me.ShapeBKG_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ShapeBKG_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ShapeBKG_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ShapeBKG_4.Location = New System.Drawing.Point(15, 92)
        Me.ShapeBKG_4.Margin = New System.Windows.Forms.Padding(10)
        Me.ShapeBKG_4.Name = "ShapeBKG_4"
        Me.ShapeBKG_4.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ShapeBKG_4.Size = New System.Drawing.Size(480, 20)
        Me.ShapeBKG_4.TabIndex = 48
        Me.ShapeBKG_4.TabStop = True
        Me.ShapeBKG_4.Tag = "4"
        Me.ShapeBKG_4.Text = "ShapeBKG_4"
        Me.ShapeBKG_4.UseVisualStyleBackColor = False
        '
        'ShapeBKG_2
        '
        Me.ShapeBKG_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ShapeBKG_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ShapeBKG_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ShapeBKG_2.Location = New System.Drawing.Point(15, 36)
        Me.ShapeBKG_2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeBKG_2.Name = "ShapeBKG_2"
        Me.ShapeBKG_2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ShapeBKG_2.Size = New System.Drawing.Size(480, 20)
        Me.ShapeBKG_2.TabIndex = 47
        Me.ShapeBKG_2.TabStop = True
        Me.ShapeBKG_2.Tag = "2"
        Me.ShapeBKG_2.Text = "ShapeBKG_2"
        Me.ShapeBKG_2.UseVisualStyleBackColor = False
        '
        'ShapeBKG_1
        '
        Me.ShapeBKG_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ShapeBKG_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ShapeBKG_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ShapeBKG_1.Location = New System.Drawing.Point(15, 8)
        Me.ShapeBKG_1.Margin = New System.Windows.Forms.Padding(10)
        Me.ShapeBKG_1.Name = "ShapeBKG_1"
        Me.ShapeBKG_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ShapeBKG_1.Size = New System.Drawing.Size(480, 20)
        Me.ShapeBKG_1.TabIndex = 46
        Me.ShapeBKG_1.TabStop = True
        Me.ShapeBKG_1.Tag = "1"
        Me.ShapeBKG_1.Text = "ShapeBKG_1"
        Me.ShapeBKG_1.UseVisualStyleBackColor = False
        '
        'ShapeStart
        '
        Me.ShapeStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ShapeStart.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ShapeStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ShapeStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ShapeStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ShapeStart.Location = New System.Drawing.Point(8, 326)
        Me.ShapeStart.Name = "ShapeStart"
        Me.ShapeStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShapeStart.Size = New System.Drawing.Size(510, 31)
        Me.ShapeStart.TabIndex = 29
        Me.ShapeStart.Text = "ShapeStart"
        Me.ShapeStart.UseVisualStyleBackColor = False
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuOnlineAnzeige})
        Me.mnuTS.Location = New System.Drawing.Point(0, 419)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(534, 25)
        Me.mnuTS.TabIndex = 75
        '
        'mnuTsErw
        '
        Me.mnuTsErw.CheckOnClick = True
        Me.mnuTsErw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsErw.Image = My.Resources.Resources.mnuTsErw0
        Me.mnuTsErw.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsErw.Name = "mnuTsErw"
        Me.mnuTsErw.Size = New System.Drawing.Size(23, 25)
        Me.mnuTsErw.Visible = False
        '
        'mnuTsFix
        '
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFix.Image = My.Resources.Resources.mnuTsFix0
        Me.mnuTsFix.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsFix.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsFix.Name = "mnuTsFix"
        Me.mnuTsFix.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = My.Resources.Resources.mnuTsHil
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = My.Resources.Resources.mnuTsMin
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsMin.Size = New System.Drawing.Size(23, 25)
        '
        'mnuOnlineAnzeige
        '
        Me.mnuOnlineAnzeige.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuOnlineAnzeige.Image = My.Resources.Resources.online_ON
        Me.mnuOnlineAnzeige.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuOnlineAnzeige.Name = "mnuOnlineAnzeige"
        Me.mnuOnlineAnzeige.Size = New System.Drawing.Size(23, 22)
        Me.mnuOnlineAnzeige.Visible = False
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SC1.IsSplitterFixed = True
        Me.SC1.Location = New System.Drawing.Point(0, 0)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.SC1.Panel1.Controls.Add(Me.TAB)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2Collapsed = True
        Me.SC1.Size = New System.Drawing.Size(534, 402)
        Me.SC1.SplitterDistance = 395
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 79
        '
        'Hinweis
        '
        Me.Hinweis.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Hinweis.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Hinweis.Location = New System.Drawing.Point(0, 402)
        Me.Hinweis.Name = "Hinweis"
        Me.Hinweis.Size = New System.Drawing.Size(534, 17)
        Me.Hinweis.TabIndex = 38
        Me.Hinweis.Text = "Hinweis"
        Me.Hinweis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Einstellungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(534, 444)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.Hinweis)
        Me.Controls.Add(Me.mnuTS)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Me.Key
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = Me.Key
        Me.tabFenster.ResumeLayout(False)
        Me.tabFen.ResumeLayout(False)
        CType(Me.FensterÜberblendung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FensterRand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TAB.ResumeLayout(False)
        Me.tabInfo.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tabSprache.ResumeLayout(False)
        Me.TabSprach.ResumeLayout(False)
        Me.tabCAD.ResumeLayout(False)
        Me.CAD_TS.ResumeLayout(False)
        CType(Me.CAD_TS_H, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CAD_LS.ResumeLayout(False)
        CType(Me.CAD_EinListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabVariabeln.ResumeLayout(False)
        Me.tabVar.ResumeLayout(False)
        CType(Me.VaDwgInfoListe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VaMlÜs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VaAbBemBem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VaAbVollBem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabUpdate.ResumeLayout(False)
        Me.tabUpdate.PerformLayout()
        Me.tabShape.ResumeLayout(False)
        Me.ShapePanel_BKG.ResumeLayout(False)
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
