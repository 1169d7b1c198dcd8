Partial Class Pos
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Pos))
        Me.E_13 = New System.Windows.Forms.ComboBox()
        Me.E_14 = New System.Windows.Forms.NumericUpDown()
        Me.ET_14 = New System.Windows.Forms.Label()
        Me.E_12 = New System.Windows.Forms.NumericUpDown()
        Me.ET_12 = New System.Windows.Forms.Label()
        Me.PosPlusAutomatisch = New System.Windows.Forms.CheckBox()
        Me.E_11 = New System.Windows.Forms.ComboBox()
        Me.E_9 = New System.Windows.Forms.ComboBox()
        Me.E_10 = New System.Windows.Forms.NumericUpDown()
        Me.E_7 = New System.Windows.Forms.NumericUpDown()
        Me.E_8 = New System.Windows.Forms.NumericUpDown()
        Me.E_6 = New System.Windows.Forms.NumericUpDown()
        Me.E_5 = New System.Windows.Forms.NumericUpDown()
        Me.ET_10 = New System.Windows.Forms.Label()
        Me.ET_7 = New System.Windows.Forms.Label()
        Me.ET_8 = New System.Windows.Forms.Label()
        Me.ET_6 = New System.Windows.Forms.Label()
        Me.ET_16 = New System.Windows.Forms.Label()
        Me.ET_5 = New System.Windows.Forms.Label()
        Me.E_4 = New System.Windows.Forms.TextBox()
        Me.ET_4 = New System.Windows.Forms.Label()
        Me.E_3 = New System.Windows.Forms.TextBox()
        Me.ET_3 = New System.Windows.Forms.Label()
        Me.E_2 = New System.Windows.Forms.TextBox()
        Me.ET_2 = New System.Windows.Forms.Label()
        Me.E_1 = New System.Windows.Forms.TextBox()
        Me.ET_1 = New System.Windows.Forms.Label()
        Me.E_9a = New System.Windows.Forms.Label()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.E_16 = New System.Windows.Forms.TextBox()
        Me.E_9b = New System.Windows.Forms.Label()
        Me.E_15 = New System.Windows.Forms.ComboBox()
        Me.KuListeTeile = New System.Windows.Forms.DataGridView()
        Me.KuTeileNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KuTeileMaß = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KuMitMaß = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.KuZeichnungsNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KuBezeichnung1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KuBezeichnung2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KuStückzahl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KuLänge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KuBreite = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KuHöhe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KuLängenEinheit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KuGewicht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KuGewichtsEinheit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KuPreisStück = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KuPreisStückEinheit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KuPreisLGF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KuPreisLGFEinheit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KuBemerkung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProListeTeile = New System.Windows.Forms.DataGridView()
        Me.ProTeileNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProBezeichnung1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProBezeichnung2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProNorm0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProNorm1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProNorm2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProNorm3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProNorm4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProNorm5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsPosEinf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsPosEinfWiederholen = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsPosWählen = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsPosDatenKopieren = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsPosAlleInhalteLöschen = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsRef = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsPosStkEig = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsStK = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsPosSort = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsPos = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsPos3D = New System.Windows.Forms.ToolStripButton()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.P16 = New System.Windows.Forms.Panel()
        Me.P22 = New System.Windows.Forms.Panel()
        Me.E_22 = New System.Windows.Forms.NumericUpDown()
        Me.ET_22 = New System.Windows.Forms.Label()
        Me.P21 = New System.Windows.Forms.Panel()
        Me.E_21 = New System.Windows.Forms.TextBox()
        Me.ET_21 = New System.Windows.Forms.Label()
        Me.P19 = New System.Windows.Forms.Panel()
        Me.E_19 = New System.Windows.Forms.NumericUpDown()
        Me.E_20 = New System.Windows.Forms.ComboBox()
        Me.ET_19 = New System.Windows.Forms.Label()
        Me.P17 = New System.Windows.Forms.Panel()
        Me.E_17 = New System.Windows.Forms.NumericUpDown()
        Me.E_18 = New System.Windows.Forms.ComboBox()
        Me.ET_17 = New System.Windows.Forms.Label()
        Me.P14 = New System.Windows.Forms.Panel()
        Me.P12 = New System.Windows.Forms.Panel()
        Me.P10 = New System.Windows.Forms.Panel()
        Me.P8 = New System.Windows.Forms.Panel()
        Me.P7 = New System.Windows.Forms.Panel()
        Me.P6 = New System.Windows.Forms.Panel()
        Me.P5 = New System.Windows.Forms.Panel()
        Me.B_5 = New System.Windows.Forms.Button()
        Me.P4 = New System.Windows.Forms.Panel()
        Me.P3 = New System.Windows.Forms.Panel()
        Me.P2 = New System.Windows.Forms.Panel()
        Me.P1 = New System.Windows.Forms.Panel()
        Me.E_1a = New System.Windows.Forms.NumericUpDown()
        Me.P0 = New System.Windows.Forms.Panel()
        Me.E_0 = New System.Windows.Forms.PictureBox()
        Me.Wahl = New System.Windows.Forms.ToolStrip()
        Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
        Me.PanelCopy = New System.Windows.Forms.Panel()
        Me.PanelC16 = New System.Windows.Forms.Panel()
        Me.C_16 = New System.Windows.Forms.Label()
        Me.CT_16 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.C_Ja = New System.Windows.Forms.Button()
        Me.C_Abbruch = New System.Windows.Forms.Button()
        Me.PanelC22 = New System.Windows.Forms.Panel()
        Me.C_22 = New System.Windows.Forms.Label()
        Me.CT_22 = New System.Windows.Forms.Label()
        Me.PanelC21 = New System.Windows.Forms.Panel()
        Me.C_21 = New System.Windows.Forms.Label()
        Me.CT_21 = New System.Windows.Forms.Label()
        Me.PanelC19 = New System.Windows.Forms.Panel()
        Me.C_20 = New System.Windows.Forms.Label()
        Me.C_19 = New System.Windows.Forms.Label()
        Me.CT_19 = New System.Windows.Forms.Label()
        Me.PanelC17 = New System.Windows.Forms.Panel()
        Me.C_18 = New System.Windows.Forms.Label()
        Me.C_17 = New System.Windows.Forms.Label()
        Me.CT_17 = New System.Windows.Forms.Label()
        Me.PanelC14 = New System.Windows.Forms.Panel()
        Me.C_15 = New System.Windows.Forms.Label()
        Me.C_14 = New System.Windows.Forms.Label()
        Me.CT_14 = New System.Windows.Forms.Label()
        Me.PanelC12 = New System.Windows.Forms.Panel()
        Me.C_13 = New System.Windows.Forms.Label()
        Me.C_12 = New System.Windows.Forms.Label()
        Me.CT_12 = New System.Windows.Forms.Label()
        Me.PanelC10 = New System.Windows.Forms.Panel()
        Me.C_11 = New System.Windows.Forms.Label()
        Me.C_10 = New System.Windows.Forms.Label()
        Me.CT_10 = New System.Windows.Forms.Label()
        Me.PanelC8 = New System.Windows.Forms.Panel()
        Me.C_8 = New System.Windows.Forms.Label()
        Me.C_9b = New System.Windows.Forms.Label()
        Me.CT_8 = New System.Windows.Forms.Label()
        Me.PanelC7 = New System.Windows.Forms.Panel()
        Me.C_7 = New System.Windows.Forms.Label()
        Me.C_9a = New System.Windows.Forms.Label()
        Me.CT_7 = New System.Windows.Forms.Label()
        Me.PanelC6 = New System.Windows.Forms.Panel()
        Me.C_6 = New System.Windows.Forms.Label()
        Me.C_9 = New System.Windows.Forms.Label()
        Me.CT_6 = New System.Windows.Forms.Label()
        Me.PanelC5 = New System.Windows.Forms.Panel()
        Me.C_5 = New System.Windows.Forms.Label()
        Me.CT_5 = New System.Windows.Forms.Label()
        Me.PanelC4 = New System.Windows.Forms.Panel()
        Me.C_4 = New System.Windows.Forms.Label()
        Me.CT_4 = New System.Windows.Forms.Label()
        Me.PanelC3 = New System.Windows.Forms.Panel()
        Me.C_3 = New System.Windows.Forms.Label()
        Me.CT_3 = New System.Windows.Forms.Label()
        Me.PanelC2 = New System.Windows.Forms.Panel()
        Me.C_2 = New System.Windows.Forms.Label()
        Me.CT_2 = New System.Windows.Forms.Label()
        Me.PanelC1 = New System.Windows.Forms.Panel()
        Me.C_1 = New System.Windows.Forms.Label()
        Me.CT_1 = New System.Windows.Forms.Label()
        Me.Zk = New System.Windows.Forms.NumericUpDown()
        Me.SnapeY = New System.Windows.Forms.NumericUpDown()
        Me.SnapeX = New System.Windows.Forms.NumericUpDown()
        Me.Y = New System.Windows.Forms.Label()
        Me.X = New System.Windows.Forms.Label()
        Me.GruppeBearbeiten = New System.Windows.Forms.Button()
        Me.mGB = New System.Windows.Forms.CheckBox()
        Me.ZkEin = New System.Windows.Forms.CheckBox()
        Me.SnapeModusEin = New System.Windows.Forms.CheckBox()
        Me.OpInfoNicht = New System.Windows.Forms.CheckBox()
        Me.PanelInfo = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.InfoNicht = New System.Windows.Forms.CheckBox()
        Me.Info = New System.Windows.Forms.TextBox()
        Me.InfoOK = New System.Windows.Forms.Button()
        CType(Me.E_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KuListeTeile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProListeTeile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.P16.SuspendLayout()
        Me.P22.SuspendLayout()
        CType(Me.E_22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P21.SuspendLayout()
        Me.P19.SuspendLayout()
        CType(Me.E_19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P17.SuspendLayout()
        CType(Me.E_17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P14.SuspendLayout()
        Me.P12.SuspendLayout()
        Me.P10.SuspendLayout()
        Me.P8.SuspendLayout()
        Me.P7.SuspendLayout()
        Me.P6.SuspendLayout()
        Me.P5.SuspendLayout()
        Me.P4.SuspendLayout()
        Me.P3.SuspendLayout()
        Me.P2.SuspendLayout()
        Me.P1.SuspendLayout()
        CType(Me.E_1a, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P0.SuspendLayout()
        CType(Me.E_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Wahl.SuspendLayout()
        Me.PanelCopy.SuspendLayout()
        Me.PanelC16.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelC22.SuspendLayout()
        Me.PanelC21.SuspendLayout()
        Me.PanelC19.SuspendLayout()
        Me.PanelC17.SuspendLayout()
        Me.PanelC14.SuspendLayout()
        Me.PanelC12.SuspendLayout()
        Me.PanelC10.SuspendLayout()
        Me.PanelC8.SuspendLayout()
        Me.PanelC7.SuspendLayout()
        Me.PanelC6.SuspendLayout()
        Me.PanelC5.SuspendLayout()
        Me.PanelC4.SuspendLayout()
        Me.PanelC3.SuspendLayout()
        Me.PanelC2.SuspendLayout()
        Me.PanelC1.SuspendLayout()
        CType(Me.Zk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SnapeY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SnapeX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfo.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'E_13
        '
        Me.E_13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.E_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_13.FormattingEnabled = True
        Me.E_13.ItemHeight = 13
        Me.E_13.Location = New System.Drawing.Point(283, 2)
        Me.E_13.Margin = New System.Windows.Forms.Padding(0)
        Me.E_13.Name = "E_13"
        Me.E_13.Size = New System.Drawing.Size(81, 21)
        Me.E_13.TabIndex = 7
        Me.E_13.TabStop = False
        '
        'E_14
        '
        Me.E_14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_14.DecimalPlaces = 2
        Me.E_14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_14.Location = New System.Drawing.Point(152, 4)
        Me.E_14.Margin = New System.Windows.Forms.Padding(0)
        Me.E_14.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.E_14.Name = "E_14"
        Me.E_14.Size = New System.Drawing.Size(117, 16)
        Me.E_14.TabIndex = 15
        Me.E_14.TabStop = False
        Me.E_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ET_14
        '
        Me.ET_14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ET_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_14.Location = New System.Drawing.Point(1, 4)
        Me.ET_14.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_14.Name = "ET_14"
        Me.ET_14.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_14.Size = New System.Drawing.Size(148, 16)
        Me.ET_14.TabIndex = 134
        Me.ET_14.Text = "ET_14"
        Me.ET_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_12
        '
        Me.E_12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_12.DecimalPlaces = 2
        Me.E_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_12.Location = New System.Drawing.Point(152, 4)
        Me.E_12.Margin = New System.Windows.Forms.Padding(0)
        Me.E_12.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.E_12.Name = "E_12"
        Me.E_12.Size = New System.Drawing.Size(117, 16)
        Me.E_12.TabIndex = 13
        Me.E_12.TabStop = False
        Me.E_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ET_12
        '
        Me.ET_12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_12.Location = New System.Drawing.Point(1, 4)
        Me.ET_12.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_12.Name = "ET_12"
        Me.ET_12.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_12.Size = New System.Drawing.Size(148, 16)
        Me.ET_12.TabIndex = 131
        Me.ET_12.Text = "ET_12"
        Me.ET_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PosPlusAutomatisch
        '
        Me.PosPlusAutomatisch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PosPlusAutomatisch.BackColor = System.Drawing.Color.Transparent
        Me.PosPlusAutomatisch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PosPlusAutomatisch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PosPlusAutomatisch.Location = New System.Drawing.Point(291, 4)
        Me.PosPlusAutomatisch.Margin = New System.Windows.Forms.Padding(0)
        Me.PosPlusAutomatisch.Name = "PosPlusAutomatisch"
        Me.PosPlusAutomatisch.Size = New System.Drawing.Size(16, 16)
        Me.PosPlusAutomatisch.TabIndex = 125
        Me.PosPlusAutomatisch.TabStop = False
        Me.PosPlusAutomatisch.UseVisualStyleBackColor = False
        '
        'E_11
        '
        Me.E_11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.E_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_11.FormattingEnabled = True
        Me.E_11.ItemHeight = 13
        Me.E_11.Location = New System.Drawing.Point(283, 2)
        Me.E_11.Margin = New System.Windows.Forms.Padding(0)
        Me.E_11.Name = "E_11"
        Me.E_11.Size = New System.Drawing.Size(81, 21)
        Me.E_11.TabIndex = 5
        Me.E_11.TabStop = False
        '
        'E_9
        '
        Me.E_9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.E_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_9.FormattingEnabled = True
        Me.E_9.Location = New System.Drawing.Point(284, 2)
        Me.E_9.Margin = New System.Windows.Forms.Padding(0)
        Me.E_9.Name = "E_9"
        Me.E_9.Size = New System.Drawing.Size(80, 21)
        Me.E_9.TabIndex = 6
        Me.E_9.TabStop = False
        '
        'E_10
        '
        Me.E_10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_10.DecimalPlaces = 3
        Me.E_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_10.Location = New System.Drawing.Point(152, 4)
        Me.E_10.Margin = New System.Windows.Forms.Padding(0)
        Me.E_10.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.E_10.Name = "E_10"
        Me.E_10.Size = New System.Drawing.Size(117, 16)
        Me.E_10.TabIndex = 9
        Me.E_10.TabStop = False
        Me.E_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'E_7
        '
        Me.E_7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_7.DecimalPlaces = 3
        Me.E_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_7.Location = New System.Drawing.Point(152, 4)
        Me.E_7.Margin = New System.Windows.Forms.Padding(0)
        Me.E_7.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.E_7.Name = "E_7"
        Me.E_7.Size = New System.Drawing.Size(117, 16)
        Me.E_7.TabIndex = 7
        Me.E_7.TabStop = False
        Me.E_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'E_8
        '
        Me.E_8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_8.DecimalPlaces = 3
        Me.E_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_8.Location = New System.Drawing.Point(152, 4)
        Me.E_8.Margin = New System.Windows.Forms.Padding(0)
        Me.E_8.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.E_8.Name = "E_8"
        Me.E_8.Size = New System.Drawing.Size(117, 16)
        Me.E_8.TabIndex = 8
        Me.E_8.TabStop = False
        Me.E_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'E_6
        '
        Me.E_6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_6.DecimalPlaces = 3
        Me.E_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_6.Location = New System.Drawing.Point(152, 4)
        Me.E_6.Margin = New System.Windows.Forms.Padding(0)
        Me.E_6.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.E_6.Name = "E_6"
        Me.E_6.Size = New System.Drawing.Size(117, 16)
        Me.E_6.TabIndex = 1
        Me.E_6.TabStop = False
        Me.E_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'E_5
        '
        Me.E_5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_5.Location = New System.Drawing.Point(152, 4)
        Me.E_5.Margin = New System.Windows.Forms.Padding(0)
        Me.E_5.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.E_5.Name = "E_5"
        Me.E_5.Size = New System.Drawing.Size(117, 16)
        Me.E_5.TabIndex = 4
        Me.E_5.TabStop = False
        '
        'ET_10
        '
        Me.ET_10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_10.Location = New System.Drawing.Point(1, 4)
        Me.ET_10.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_10.Name = "ET_10"
        Me.ET_10.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_10.Size = New System.Drawing.Size(148, 16)
        Me.ET_10.TabIndex = 106
        Me.ET_10.Text = "ET_10"
        Me.ET_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ET_7
        '
        Me.ET_7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_7.Location = New System.Drawing.Point(1, 4)
        Me.ET_7.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_7.Name = "ET_7"
        Me.ET_7.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_7.Size = New System.Drawing.Size(148, 16)
        Me.ET_7.TabIndex = 104
        Me.ET_7.Text = "ET_7"
        Me.ET_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ET_8
        '
        Me.ET_8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_8.Location = New System.Drawing.Point(1, 5)
        Me.ET_8.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_8.Name = "ET_8"
        Me.ET_8.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_8.Size = New System.Drawing.Size(148, 16)
        Me.ET_8.TabIndex = 102
        Me.ET_8.Text = "ET_8"
        Me.ET_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ET_6
        '
        Me.ET_6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_6.Location = New System.Drawing.Point(1, 6)
        Me.ET_6.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_6.Name = "ET_6"
        Me.ET_6.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_6.Size = New System.Drawing.Size(148, 13)
        Me.ET_6.TabIndex = 100
        Me.ET_6.Text = "ET_6"
        Me.ET_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ET_16
        '
        Me.ET_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_16.Dock = System.Windows.Forms.DockStyle.Top
        Me.ET_16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_16.Location = New System.Drawing.Point(4, 4)
        Me.ET_16.Margin = New System.Windows.Forms.Padding(0)
        Me.ET_16.Name = "ET_16"
        Me.ET_16.Size = New System.Drawing.Size(362, 15)
        Me.ET_16.TabIndex = 80
        Me.ET_16.Text = "ET_16"
        '
        'ET_5
        '
        Me.ET_5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_5.Location = New System.Drawing.Point(1, 4)
        Me.ET_5.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_5.Name = "ET_5"
        Me.ET_5.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_5.Size = New System.Drawing.Size(148, 16)
        Me.ET_5.TabIndex = 78
        Me.ET_5.Text = "ET_5"
        Me.ET_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_4
        '
        Me.E_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_4.Location = New System.Drawing.Point(152, 6)
        Me.E_4.Margin = New System.Windows.Forms.Padding(0)
        Me.E_4.Name = "E_4"
        Me.E_4.Size = New System.Drawing.Size(212, 13)
        Me.E_4.TabIndex = 3
        Me.E_4.TabStop = False
        '
        'ET_4
        '
        Me.ET_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_4.Location = New System.Drawing.Point(1, 6)
        Me.ET_4.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_4.Name = "ET_4"
        Me.ET_4.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_4.Size = New System.Drawing.Size(148, 13)
        Me.ET_4.TabIndex = 76
        Me.ET_4.Text = "ET_4"
        Me.ET_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_3
        '
        Me.E_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_3.Location = New System.Drawing.Point(152, 6)
        Me.E_3.Margin = New System.Windows.Forms.Padding(0)
        Me.E_3.Name = "E_3"
        Me.E_3.Size = New System.Drawing.Size(212, 13)
        Me.E_3.TabIndex = 2
        Me.E_3.TabStop = False
        '
        'ET_3
        '
        Me.ET_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_3.Location = New System.Drawing.Point(1, 6)
        Me.ET_3.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_3.Name = "ET_3"
        Me.ET_3.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_3.Size = New System.Drawing.Size(148, 13)
        Me.ET_3.TabIndex = 74
        Me.ET_3.Text = "ET_3"
        Me.ET_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_2
        '
        Me.E_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_2.Location = New System.Drawing.Point(152, 6)
        Me.E_2.Margin = New System.Windows.Forms.Padding(0)
        Me.E_2.Name = "E_2"
        Me.E_2.Size = New System.Drawing.Size(212, 13)
        Me.E_2.TabIndex = 1
        Me.E_2.TabStop = False
        '
        'ET_2
        '
        Me.ET_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_2.Location = New System.Drawing.Point(1, 6)
        Me.ET_2.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_2.Name = "ET_2"
        Me.ET_2.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_2.Size = New System.Drawing.Size(148, 13)
        Me.ET_2.TabIndex = 72
        Me.ET_2.Text = "ET_2"
        Me.ET_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_1
        '
        Me.E_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_1.Location = New System.Drawing.Point(152, 6)
        Me.E_1.Margin = New System.Windows.Forms.Padding(0)
        Me.E_1.Name = "E_1"
        Me.E_1.Size = New System.Drawing.Size(117, 13)
        Me.E_1.TabIndex = 0
        Me.E_1.TabStop = False
        '
        'ET_1
        '
        Me.ET_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_1.Location = New System.Drawing.Point(1, 6)
        Me.ET_1.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_1.Name = "ET_1"
        Me.ET_1.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_1.Size = New System.Drawing.Size(148, 13)
        Me.ET_1.TabIndex = 70
        Me.ET_1.Text = "ET_1"
        Me.ET_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_9a
        '
        Me.E_9a.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_9a.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_9a.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_9a.Location = New System.Drawing.Point(286, 5)
        Me.E_9a.Margin = New System.Windows.Forms.Padding(0)
        Me.E_9a.Name = "E_9a"
        Me.E_9a.Size = New System.Drawing.Size(78, 15)
        Me.E_9a.TabIndex = 3
        Me.E_9a.Text = "E_9a"
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'E_16
        '
        Me.E_16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_16.Location = New System.Drawing.Point(4, 22)
        Me.E_16.MaxLength = 150
        Me.E_16.Multiline = True
        Me.E_16.Name = "E_16"
        Me.E_16.Size = New System.Drawing.Size(362, 49)
        Me.E_16.TabIndex = 17
        Me.E_16.TabStop = False
        '
        'E_9b
        '
        Me.E_9b.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_9b.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_9b.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_9b.Location = New System.Drawing.Point(286, 5)
        Me.E_9b.Margin = New System.Windows.Forms.Padding(0)
        Me.E_9b.Name = "E_9b"
        Me.E_9b.Size = New System.Drawing.Size(78, 15)
        Me.E_9b.TabIndex = 5
        Me.E_9b.Text = "E_9b"
        '
        'E_15
        '
        Me.E_15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.E_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_15.FormattingEnabled = True
        Me.E_15.ItemHeight = 13
        Me.E_15.Location = New System.Drawing.Point(284, 2)
        Me.E_15.Margin = New System.Windows.Forms.Padding(0)
        Me.E_15.Name = "E_15"
        Me.E_15.Size = New System.Drawing.Size(80, 21)
        Me.E_15.TabIndex = 9
        Me.E_15.TabStop = False
        '
        'KuListeTeile
        '
        Me.KuListeTeile.AllowUserToAddRows = False
        Me.KuListeTeile.AllowUserToDeleteRows = False
        Me.KuListeTeile.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.KuListeTeile.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.KuListeTeile.BackgroundColor = System.Drawing.Color.White
        Me.KuListeTeile.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        DataGridViewCellStyle44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle44.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle44.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle44.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle44.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.KuListeTeile.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle44
        Me.KuListeTeile.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.KuListeTeile.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.KuTeileNr, Me.KuTeileMaß, Me.KuMitMaß, Me.KuZeichnungsNr, Me.KuBezeichnung1, Me.KuBezeichnung2, Me.KuStückzahl, Me.KuLänge, Me.KuBreite, Me.KuHöhe, Me.KuLängenEinheit, Me.KuGewicht, Me.KuGewichtsEinheit, Me.KuPreisStück, Me.KuPreisStückEinheit, Me.KuPreisLGF, Me.KuPreisLGFEinheit, Me.KuBemerkung})
        Me.KuListeTeile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KuListeTeile.Location = New System.Drawing.Point(0, 583)
        Me.KuListeTeile.Margin = New System.Windows.Forms.Padding(10)
        Me.KuListeTeile.MultiSelect = False
        Me.KuListeTeile.Name = "KuListeTeile"
        Me.KuListeTeile.ReadOnly = True
        Me.KuListeTeile.RowHeadersWidth = 25
        Me.KuListeTeile.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.KuListeTeile.Size = New System.Drawing.Size(926, 64)
        Me.KuListeTeile.TabIndex = 144
        Me.KuListeTeile.Visible = False
        '
        'KuTeileNr
        '
        Me.KuTeileNr.HeaderText = "KuTeileNr"
        Me.KuTeileNr.Name = "KuTeileNr"
        Me.KuTeileNr.ReadOnly = True
        Me.KuTeileNr.Width = 79
        '
        'KuTeileMaß
        '
        Me.KuTeileMaß.HeaderText = "KuTeileMaß"
        Me.KuTeileMaß.Name = "KuTeileMaß"
        Me.KuTeileMaß.ReadOnly = True
        Me.KuTeileMaß.Width = 89
        '
        'KuMitMaß
        '
        Me.KuMitMaß.HeaderText = "KuMitMaß"
        Me.KuMitMaß.Name = "KuMitMaß"
        Me.KuMitMaß.ReadOnly = True
        Me.KuMitMaß.Width = 61
        '
        'KuZeichnungsNr
        '
        Me.KuZeichnungsNr.HeaderText = "KuZeichnungsNr"
        Me.KuZeichnungsNr.Name = "KuZeichnungsNr"
        Me.KuZeichnungsNr.ReadOnly = True
        Me.KuZeichnungsNr.Width = 112
        '
        'KuBezeichnung1
        '
        Me.KuBezeichnung1.HeaderText = "KuBezeichnung1"
        Me.KuBezeichnung1.Name = "KuBezeichnung1"
        Me.KuBezeichnung1.ReadOnly = True
        Me.KuBezeichnung1.Width = 113
        '
        'KuBezeichnung2
        '
        Me.KuBezeichnung2.HeaderText = "KuBezeichnung2"
        Me.KuBezeichnung2.Name = "KuBezeichnung2"
        Me.KuBezeichnung2.ReadOnly = True
        Me.KuBezeichnung2.Width = 113
        '
        'KuStückzahl
        '
        Me.KuStückzahl.HeaderText = "KuStückzahl"
        Me.KuStückzahl.Name = "KuStückzahl"
        Me.KuStückzahl.ReadOnly = True
        Me.KuStückzahl.Width = 92
        '
        'KuLänge
        '
        Me.KuLänge.HeaderText = "KuLänge"
        Me.KuLänge.Name = "KuLänge"
        Me.KuLänge.ReadOnly = True
        Me.KuLänge.Width = 75
        '
        'KuBreite
        '
        Me.KuBreite.HeaderText = "KuBreite"
        Me.KuBreite.Name = "KuBreite"
        Me.KuBreite.ReadOnly = True
        Me.KuBreite.Width = 72
        '
        'KuHöhe
        '
        Me.KuHöhe.HeaderText = "KuHöhe"
        Me.KuHöhe.Name = "KuHöhe"
        Me.KuHöhe.ReadOnly = True
        Me.KuHöhe.Width = 71
        '
        'KuLängenEinheit
        '
        Me.KuLängenEinheit.HeaderText = "KuLängenEinheit"
        Me.KuLängenEinheit.Name = "KuLängenEinheit"
        Me.KuLängenEinheit.ReadOnly = True
        Me.KuLängenEinheit.Width = 113
        '
        'KuGewicht
        '
        Me.KuGewicht.HeaderText = "KuGewicht"
        Me.KuGewicht.Name = "KuGewicht"
        Me.KuGewicht.ReadOnly = True
        Me.KuGewicht.Width = 84
        '
        'KuGewichtsEinheit
        '
        Me.KuGewichtsEinheit.HeaderText = "KuGewichtsEinheit"
        Me.KuGewichtsEinheit.Name = "KuGewichtsEinheit"
        Me.KuGewichtsEinheit.ReadOnly = True
        Me.KuGewichtsEinheit.Width = 121
        '
        'KuPreisStück
        '
        Me.KuPreisStück.HeaderText = "KuPreisStück"
        Me.KuPreisStück.Name = "KuPreisStück"
        Me.KuPreisStück.ReadOnly = True
        Me.KuPreisStück.Width = 96
        '
        'KuPreisStückEinheit
        '
        Me.KuPreisStückEinheit.HeaderText = "KuPreisStückEinheit"
        Me.KuPreisStückEinheit.Name = "KuPreisStückEinheit"
        Me.KuPreisStückEinheit.ReadOnly = True
        Me.KuPreisStückEinheit.Width = 128
        '
        'KuPreisLGF
        '
        Me.KuPreisLGF.HeaderText = "KuPreisLGF"
        Me.KuPreisLGF.Name = "KuPreisLGF"
        Me.KuPreisLGF.ReadOnly = True
        Me.KuPreisLGF.Width = 88
        '
        'KuPreisLGFEinheit
        '
        Me.KuPreisLGFEinheit.HeaderText = "KuPreisLGFEinheit"
        Me.KuPreisLGFEinheit.Name = "KuPreisLGFEinheit"
        Me.KuPreisLGFEinheit.ReadOnly = True
        Me.KuPreisLGFEinheit.Width = 120
        '
        'KuBemerkung
        '
        Me.KuBemerkung.HeaderText = "KuBemerkung"
        Me.KuBemerkung.Name = "KuBemerkung"
        Me.KuBemerkung.ReadOnly = True
        Me.KuBemerkung.Width = 99
        '
        'ProListeTeile
        '
        Me.ProListeTeile.AllowUserToAddRows = False
        Me.ProListeTeile.AllowUserToDeleteRows = False
        Me.ProListeTeile.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.ProListeTeile.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.ProListeTeile.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.ProListeTeile.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ProListeTeile.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle45.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        DataGridViewCellStyle45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle45.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle45.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle45.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle45.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ProListeTeile.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle45
        Me.ProListeTeile.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ProListeTeile.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProTeileNr, Me.ProBezeichnung1, Me.ProBezeichnung2, Me.ProNorm0, Me.ProNorm1, Me.ProNorm2, Me.ProNorm3, Me.ProNorm4, Me.ProNorm5})
        Me.ProListeTeile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ProListeTeile.Location = New System.Drawing.Point(0, 492)
        Me.ProListeTeile.Margin = New System.Windows.Forms.Padding(0)
        Me.ProListeTeile.MultiSelect = False
        Me.ProListeTeile.Name = "ProListeTeile"
        Me.ProListeTeile.ReadOnly = True
        Me.ProListeTeile.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle46.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle46.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle46.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle46.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ProListeTeile.RowHeadersDefaultCellStyle = DataGridViewCellStyle46
        Me.ProListeTeile.RowHeadersWidth = 25
        Me.ProListeTeile.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ProListeTeile.Size = New System.Drawing.Size(901, 71)
        Me.ProListeTeile.TabIndex = 145
        Me.ProListeTeile.Visible = False
        '
        'ProTeileNr
        '
        Me.ProTeileNr.HeaderText = "ProTeileNr"
        Me.ProTeileNr.Name = "ProTeileNr"
        Me.ProTeileNr.ReadOnly = True
        Me.ProTeileNr.Width = 82
        '
        'ProBezeichnung1
        '
        Me.ProBezeichnung1.HeaderText = "ProBezeichnung1"
        Me.ProBezeichnung1.Name = "ProBezeichnung1"
        Me.ProBezeichnung1.ReadOnly = True
        Me.ProBezeichnung1.Width = 116
        '
        'ProBezeichnung2
        '
        Me.ProBezeichnung2.HeaderText = "ProBezeichnung2"
        Me.ProBezeichnung2.Name = "ProBezeichnung2"
        Me.ProBezeichnung2.ReadOnly = True
        Me.ProBezeichnung2.Width = 116
        '
        'ProNorm0
        '
        Me.ProNorm0.HeaderText = "ProNorm0"
        Me.ProNorm0.Name = "ProNorm0"
        Me.ProNorm0.ReadOnly = True
        Me.ProNorm0.Width = 79
        '
        'ProNorm1
        '
        Me.ProNorm1.HeaderText = "ProNorm1"
        Me.ProNorm1.Name = "ProNorm1"
        Me.ProNorm1.ReadOnly = True
        Me.ProNorm1.Width = 79
        '
        'ProNorm2
        '
        Me.ProNorm2.HeaderText = "ProNorm2"
        Me.ProNorm2.Name = "ProNorm2"
        Me.ProNorm2.ReadOnly = True
        Me.ProNorm2.Width = 79
        '
        'ProNorm3
        '
        Me.ProNorm3.HeaderText = "ProNorm3"
        Me.ProNorm3.Name = "ProNorm3"
        Me.ProNorm3.ReadOnly = True
        Me.ProNorm3.Width = 79
        '
        'ProNorm4
        '
        Me.ProNorm4.HeaderText = "ProNorm4"
        Me.ProNorm4.Name = "ProNorm4"
        Me.ProNorm4.ReadOnly = True
        Me.ProNorm4.Width = 79
        '
        'ProNorm5
        '
        Me.ProNorm5.HeaderText = "ProNorm5"
        Me.ProNorm5.Name = "ProNorm5"
        Me.ProNorm5.ReadOnly = True
        Me.ProNorm5.Width = 79
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsPosEinf, Me.mnuTsPosEinfWiederholen, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsPosWählen, Me.mnuTsPosDatenKopieren, Me.mnuTsPosAlleInhalteLöschen, Me.mnuTsRef, Me.mnuTsPosStkEig, Me.mnuTsStK, Me.mnuTsPosSort, Me.mnuTsPos, Me.mnuTsPos3D})
        Me.mnuTS.Location = New System.Drawing.Point(0, 659)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(874, 28)
        Me.mnuTS.TabIndex = 147
        '
        'mnuTsErw
        '
        Me.mnuTsErw.CheckOnClick = True
        Me.mnuTsErw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsErw.Image = My.Resources.Resources.mnuTsErw0
        Me.mnuTsErw.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.mnuTsErw.Name = "mnuTsErw"
        Me.mnuTsErw.Size = New System.Drawing.Size(23, 24)
        '
        'mnuTsFix
        '
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFix.Image = My.Resources.Resources.mnuTsFix0
        Me.mnuTsFix.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsFix.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.mnuTsFix.Name = "mnuTsFix"
        Me.mnuTsFix.Size = New System.Drawing.Size(23, 24)
        '
        'mnuTsPosEinf
        '
        Me.mnuTsPosEinf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsPosEinf.Image = My.Resources.Resources.mnuTsOK
        Me.mnuTsPosEinf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsPosEinf.Margin = New System.Windows.Forms.Padding(10, 2, 0, 2)
        Me.mnuTsPosEinf.Name = "mnuTsPosEinf"
        Me.mnuTsPosEinf.Size = New System.Drawing.Size(23, 24)
        '
        'mnuTsPosEinfWiederholen
        '
        Me.mnuTsPosEinfWiederholen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsPosEinfWiederholen.Image = My.Resources.Resources.mnuTsPosWiedh
        Me.mnuTsPosEinfWiederholen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsPosEinfWiederholen.Margin = New System.Windows.Forms.Padding(10, 2, 0, 2)
        Me.mnuTsPosEinfWiederholen.Name = "mnuTsPosEinfWiederholen"
        Me.mnuTsPosEinfWiederholen.Size = New System.Drawing.Size(23, 24)
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 24)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = My.Resources.Resources.mnuTsHil
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 24)
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = My.Resources.Resources.mnuTsMin
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsMin.Size = New System.Drawing.Size(23, 24)
        '
        'mnuTsPosWählen
        '
        Me.mnuTsPosWählen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsPosWählen.Image = My.Resources.Resources.mnuTsPosWahl
        Me.mnuTsPosWählen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuTsPosWählen.Margin = New System.Windows.Forms.Padding(2, 2, 1, 2)
        Me.mnuTsPosWählen.Name = "mnuTsPosWählen"
        Me.mnuTsPosWählen.Size = New System.Drawing.Size(23, 24)
        Me.mnuTsPosWählen.Text = "mnuTsPosWählen"
        '
        'mnuTsPosDatenKopieren
        '
        Me.mnuTsPosDatenKopieren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsPosDatenKopieren.Image = My.Resources.Resources.mnuTsPosKopie
        Me.mnuTsPosDatenKopieren.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuTsPosDatenKopieren.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.mnuTsPosDatenKopieren.Name = "mnuTsPosDatenKopieren"
        Me.mnuTsPosDatenKopieren.Size = New System.Drawing.Size(23, 24)
        Me.mnuTsPosDatenKopieren.Text = "mnuTsPosDatenKopieren"
        '
        'mnuTsPosAlleInhalteLöschen
        '
        Me.mnuTsPosAlleInhalteLöschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsPosAlleInhalteLöschen.Image = My.Resources.Resources.mnuTsLöschen
        Me.mnuTsPosAlleInhalteLöschen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuTsPosAlleInhalteLöschen.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.mnuTsPosAlleInhalteLöschen.Name = "mnuTsPosAlleInhalteLöschen"
        Me.mnuTsPosAlleInhalteLöschen.Size = New System.Drawing.Size(23, 24)
        Me.mnuTsPosAlleInhalteLöschen.Text = "mnuTsPosAlleInhalteLöschen"
        '
        'mnuTsRef
        '
        Me.mnuTsRef.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsRef.BackColor = System.Drawing.Color.Azure
        Me.mnuTsRef.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsRef.Image = My.Resources.Resources.mnuTsRef
        Me.mnuTsRef.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsRef.Margin = New System.Windows.Forms.Padding(0, 2, 10, 2)
        Me.mnuTsRef.Name = "mnuTsRef"
        Me.mnuTsRef.Size = New System.Drawing.Size(23, 24)
        '
        'mnuTsPosStkEig
        '
        Me.mnuTsPosStkEig.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsPosStkEig.BackColor = System.Drawing.Color.Azure
        Me.mnuTsPosStkEig.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsPosStkEig.Image = My.Resources.Resources.mnuTsPosStkEig
        Me.mnuTsPosStkEig.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsPosStkEig.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.mnuTsPosStkEig.Name = "mnuTsPosStkEig"
        Me.mnuTsPosStkEig.Size = New System.Drawing.Size(23, 24)
        '
        'mnuTsStK
        '
        Me.mnuTsStK.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsStK.BackColor = System.Drawing.Color.Azure
        Me.mnuTsStK.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsStK.Image = My.Resources.Resources.mnuTsStk
        Me.mnuTsStK.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsStK.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.mnuTsStK.Name = "mnuTsStK"
        Me.mnuTsStK.Size = New System.Drawing.Size(23, 24)
        '
        'mnuTsPosSort
        '
        Me.mnuTsPosSort.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsPosSort.BackColor = System.Drawing.Color.Azure
        Me.mnuTsPosSort.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsPosSort.Image = My.Resources.Resources.mnuTsPosSort
        Me.mnuTsPosSort.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsPosSort.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.mnuTsPosSort.Name = "mnuTsPosSort"
        Me.mnuTsPosSort.Size = New System.Drawing.Size(23, 24)
        '
        'mnuTsPos
        '
        Me.mnuTsPos.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsPos.BackColor = System.Drawing.Color.Azure
        Me.mnuTsPos.Checked = True
        Me.mnuTsPos.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuTsPos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsPos.Image = My.Resources.Resources.mnuTsPos
        Me.mnuTsPos.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsPos.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.mnuTsPos.Name = "mnuTsPos"
        Me.mnuTsPos.Size = New System.Drawing.Size(23, 24)
        '
        'mnuTsPos3D
        '
        Me.mnuTsPos3D.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsPos3D.BackColor = System.Drawing.Color.Azure
        Me.mnuTsPos3D.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsPos3D.Image = My.Resources.Resources.mnuTsPos3D
        Me.mnuTsPos3D.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsPos3D.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.mnuTsPos3D.Name = "mnuTsPos3D"
        Me.mnuTsPos3D.Size = New System.Drawing.Size(23, 24)
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SC1.IsSplitterFixed = True
        Me.SC1.Location = New System.Drawing.Point(0, 0)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.P16)
        Me.SC1.Panel1.Controls.Add(Me.P22)
        Me.SC1.Panel1.Controls.Add(Me.P21)
        Me.SC1.Panel1.Controls.Add(Me.P19)
        Me.SC1.Panel1.Controls.Add(Me.P17)
        Me.SC1.Panel1.Controls.Add(Me.P14)
        Me.SC1.Panel1.Controls.Add(Me.P12)
        Me.SC1.Panel1.Controls.Add(Me.P10)
        Me.SC1.Panel1.Controls.Add(Me.P8)
        Me.SC1.Panel1.Controls.Add(Me.P7)
        Me.SC1.Panel1.Controls.Add(Me.P6)
        Me.SC1.Panel1.Controls.Add(Me.P5)
        Me.SC1.Panel1.Controls.Add(Me.P4)
        Me.SC1.Panel1.Controls.Add(Me.P3)
        Me.SC1.Panel1.Controls.Add(Me.P2)
        Me.SC1.Panel1.Controls.Add(Me.P1)
        Me.SC1.Panel1.Controls.Add(Me.P0)
        Me.SC1.Panel1.Controls.Add(Me.Wahl)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.PanelCopy)
        Me.SC1.Panel2.Controls.Add(Me.Zk)
        Me.SC1.Panel2.Controls.Add(Me.SnapeY)
        Me.SC1.Panel2.Controls.Add(Me.SnapeX)
        Me.SC1.Panel2.Controls.Add(Me.Y)
        Me.SC1.Panel2.Controls.Add(Me.X)
        Me.SC1.Panel2.Controls.Add(Me.GruppeBearbeiten)
        Me.SC1.Panel2.Controls.Add(Me.mGB)
        Me.SC1.Panel2.Controls.Add(Me.ZkEin)
        Me.SC1.Panel2.Controls.Add(Me.SnapeModusEin)
        Me.SC1.Panel2.Controls.Add(Me.OpInfoNicht)
        Me.SC1.Panel2.Padding = New System.Windows.Forms.Padding(3)
        Me.SC1.Size = New System.Drawing.Size(874, 659)
        Me.SC1.SplitterDistance = 370
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 148
        '
        'P16
        '
        Me.P16.Controls.Add(Me.ET_16)
        Me.P16.Controls.Add(Me.E_16)
        Me.P16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P16.Location = New System.Drawing.Point(0, 584)
        Me.P16.Name = "P16"
        Me.P16.Padding = New System.Windows.Forms.Padding(4)
        Me.P16.Size = New System.Drawing.Size(370, 75)
        Me.P16.TabIndex = 155
        '
        'P22
        '
        Me.P22.Controls.Add(Me.E_22)
        Me.P22.Controls.Add(Me.ET_22)
        Me.P22.Dock = System.Windows.Forms.DockStyle.Top
        Me.P22.Location = New System.Drawing.Point(0, 559)
        Me.P22.Name = "P22"
        Me.P22.Size = New System.Drawing.Size(370, 25)
        Me.P22.TabIndex = 159
        '
        'E_22
        '
        Me.E_22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_22.DecimalPlaces = 2
        Me.E_22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_22.Location = New System.Drawing.Point(152, 4)
        Me.E_22.Margin = New System.Windows.Forms.Padding(0)
        Me.E_22.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.E_22.Name = "E_22"
        Me.E_22.Size = New System.Drawing.Size(117, 16)
        Me.E_22.TabIndex = 15
        Me.E_22.TabStop = False
        Me.E_22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ET_22
        '
        Me.ET_22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_22.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ET_22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_22.Location = New System.Drawing.Point(1, 4)
        Me.ET_22.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_22.Name = "ET_22"
        Me.ET_22.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_22.Size = New System.Drawing.Size(148, 16)
        Me.ET_22.TabIndex = 134
        Me.ET_22.Text = "ET_22"
        Me.ET_22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P21
        '
        Me.P21.Controls.Add(Me.E_21)
        Me.P21.Controls.Add(Me.ET_21)
        Me.P21.Dock = System.Windows.Forms.DockStyle.Top
        Me.P21.Location = New System.Drawing.Point(0, 534)
        Me.P21.Name = "P21"
        Me.P21.Size = New System.Drawing.Size(370, 25)
        Me.P21.TabIndex = 158
        '
        'E_21
        '
        Me.E_21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_21.Location = New System.Drawing.Point(152, 6)
        Me.E_21.Margin = New System.Windows.Forms.Padding(0)
        Me.E_21.Name = "E_21"
        Me.E_21.Size = New System.Drawing.Size(212, 13)
        Me.E_21.TabIndex = 1
        Me.E_21.TabStop = False
        '
        'ET_21
        '
        Me.ET_21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_21.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_21.Location = New System.Drawing.Point(1, 6)
        Me.ET_21.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_21.Name = "ET_21"
        Me.ET_21.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_21.Size = New System.Drawing.Size(148, 13)
        Me.ET_21.TabIndex = 72
        Me.ET_21.Text = "ET_21"
        Me.ET_21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P19
        '
        Me.P19.Controls.Add(Me.E_19)
        Me.P19.Controls.Add(Me.E_20)
        Me.P19.Controls.Add(Me.ET_19)
        Me.P19.Dock = System.Windows.Forms.DockStyle.Top
        Me.P19.Location = New System.Drawing.Point(0, 509)
        Me.P19.Name = "P19"
        Me.P19.Size = New System.Drawing.Size(370, 25)
        Me.P19.TabIndex = 157
        '
        'E_19
        '
        Me.E_19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_19.DecimalPlaces = 2
        Me.E_19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_19.Location = New System.Drawing.Point(152, 4)
        Me.E_19.Margin = New System.Windows.Forms.Padding(0)
        Me.E_19.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.E_19.Name = "E_19"
        Me.E_19.Size = New System.Drawing.Size(117, 16)
        Me.E_19.TabIndex = 15
        Me.E_19.TabStop = False
        Me.E_19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'E_20
        '
        Me.E_20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.E_20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_20.FormattingEnabled = True
        Me.E_20.ItemHeight = 13
        Me.E_20.Location = New System.Drawing.Point(284, 2)
        Me.E_20.Margin = New System.Windows.Forms.Padding(0)
        Me.E_20.Name = "E_20"
        Me.E_20.Size = New System.Drawing.Size(80, 21)
        Me.E_20.TabIndex = 9
        Me.E_20.TabStop = False
        '
        'ET_19
        '
        Me.ET_19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ET_19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_19.Location = New System.Drawing.Point(1, 4)
        Me.ET_19.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_19.Name = "ET_19"
        Me.ET_19.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_19.Size = New System.Drawing.Size(148, 16)
        Me.ET_19.TabIndex = 134
        Me.ET_19.Text = "ET_19"
        Me.ET_19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P17
        '
        Me.P17.Controls.Add(Me.E_17)
        Me.P17.Controls.Add(Me.E_18)
        Me.P17.Controls.Add(Me.ET_17)
        Me.P17.Dock = System.Windows.Forms.DockStyle.Top
        Me.P17.Location = New System.Drawing.Point(0, 484)
        Me.P17.Name = "P17"
        Me.P17.Size = New System.Drawing.Size(370, 25)
        Me.P17.TabIndex = 156
        '
        'E_17
        '
        Me.E_17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_17.DecimalPlaces = 2
        Me.E_17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_17.Location = New System.Drawing.Point(152, 4)
        Me.E_17.Margin = New System.Windows.Forms.Padding(0)
        Me.E_17.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.E_17.Name = "E_17"
        Me.E_17.Size = New System.Drawing.Size(117, 16)
        Me.E_17.TabIndex = 15
        Me.E_17.TabStop = False
        Me.E_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'E_18
        '
        Me.E_18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.E_18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_18.FormattingEnabled = True
        Me.E_18.ItemHeight = 13
        Me.E_18.Location = New System.Drawing.Point(284, 2)
        Me.E_18.Margin = New System.Windows.Forms.Padding(0)
        Me.E_18.Name = "E_18"
        Me.E_18.Size = New System.Drawing.Size(80, 21)
        Me.E_18.TabIndex = 9
        Me.E_18.TabStop = False
        '
        'ET_17
        '
        Me.ET_17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ET_17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_17.Location = New System.Drawing.Point(1, 4)
        Me.ET_17.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_17.Name = "ET_17"
        Me.ET_17.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_17.Size = New System.Drawing.Size(148, 16)
        Me.ET_17.TabIndex = 134
        Me.ET_17.Text = "ET_17"
        Me.ET_17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P14
        '
        Me.P14.Controls.Add(Me.E_14)
        Me.P14.Controls.Add(Me.E_15)
        Me.P14.Controls.Add(Me.ET_14)
        Me.P14.Dock = System.Windows.Forms.DockStyle.Top
        Me.P14.Location = New System.Drawing.Point(0, 459)
        Me.P14.Name = "P14"
        Me.P14.Size = New System.Drawing.Size(370, 25)
        Me.P14.TabIndex = 153
        '
        'P12
        '
        Me.P12.Controls.Add(Me.E_12)
        Me.P12.Controls.Add(Me.E_13)
        Me.P12.Controls.Add(Me.ET_12)
        Me.P12.Dock = System.Windows.Forms.DockStyle.Top
        Me.P12.Location = New System.Drawing.Point(0, 434)
        Me.P12.Name = "P12"
        Me.P12.Size = New System.Drawing.Size(370, 25)
        Me.P12.TabIndex = 152
        '
        'P10
        '
        Me.P10.Controls.Add(Me.E_11)
        Me.P10.Controls.Add(Me.E_10)
        Me.P10.Controls.Add(Me.ET_10)
        Me.P10.Dock = System.Windows.Forms.DockStyle.Top
        Me.P10.Location = New System.Drawing.Point(0, 409)
        Me.P10.Name = "P10"
        Me.P10.Size = New System.Drawing.Size(370, 25)
        Me.P10.TabIndex = 151
        '
        'P8
        '
        Me.P8.Controls.Add(Me.E_9b)
        Me.P8.Controls.Add(Me.E_8)
        Me.P8.Controls.Add(Me.ET_8)
        Me.P8.Dock = System.Windows.Forms.DockStyle.Top
        Me.P8.Location = New System.Drawing.Point(0, 384)
        Me.P8.Name = "P8"
        Me.P8.Size = New System.Drawing.Size(370, 25)
        Me.P8.TabIndex = 150
        '
        'P7
        '
        Me.P7.Controls.Add(Me.E_9a)
        Me.P7.Controls.Add(Me.E_7)
        Me.P7.Controls.Add(Me.ET_7)
        Me.P7.Dock = System.Windows.Forms.DockStyle.Top
        Me.P7.Location = New System.Drawing.Point(0, 359)
        Me.P7.Name = "P7"
        Me.P7.Size = New System.Drawing.Size(370, 25)
        Me.P7.TabIndex = 149
        '
        'P6
        '
        Me.P6.Controls.Add(Me.E_9)
        Me.P6.Controls.Add(Me.E_6)
        Me.P6.Controls.Add(Me.ET_6)
        Me.P6.Dock = System.Windows.Forms.DockStyle.Top
        Me.P6.Location = New System.Drawing.Point(0, 334)
        Me.P6.Name = "P6"
        Me.P6.Size = New System.Drawing.Size(370, 25)
        Me.P6.TabIndex = 148
        '
        'P5
        '
        Me.P5.Controls.Add(Me.B_5)
        Me.P5.Controls.Add(Me.E_5)
        Me.P5.Controls.Add(Me.ET_5)
        Me.P5.Dock = System.Windows.Forms.DockStyle.Top
        Me.P5.Location = New System.Drawing.Point(0, 309)
        Me.P5.Name = "P5"
        Me.P5.Size = New System.Drawing.Size(370, 25)
        Me.P5.TabIndex = 147
        '
        'B_5
        '
        Me.B_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.B_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.B_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B_5.Location = New System.Drawing.Point(328, 2)
        Me.B_5.Name = "B_5"
        Me.B_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_5.Size = New System.Drawing.Size(38, 21)
        Me.B_5.TabIndex = 162
        Me.B_5.Text = "<= 1"
        Me.B_5.UseVisualStyleBackColor = False
        '
        'P4
        '
        Me.P4.Controls.Add(Me.E_4)
        Me.P4.Controls.Add(Me.ET_4)
        Me.P4.Dock = System.Windows.Forms.DockStyle.Top
        Me.P4.Location = New System.Drawing.Point(0, 284)
        Me.P4.Name = "P4"
        Me.P4.Size = New System.Drawing.Size(370, 25)
        Me.P4.TabIndex = 146
        '
        'P3
        '
        Me.P3.Controls.Add(Me.E_3)
        Me.P3.Controls.Add(Me.ET_3)
        Me.P3.Dock = System.Windows.Forms.DockStyle.Top
        Me.P3.Location = New System.Drawing.Point(0, 259)
        Me.P3.Name = "P3"
        Me.P3.Size = New System.Drawing.Size(370, 25)
        Me.P3.TabIndex = 145
        '
        'P2
        '
        Me.P2.Controls.Add(Me.E_2)
        Me.P2.Controls.Add(Me.ET_2)
        Me.P2.Dock = System.Windows.Forms.DockStyle.Top
        Me.P2.Location = New System.Drawing.Point(0, 234)
        Me.P2.Name = "P2"
        Me.P2.Size = New System.Drawing.Size(370, 25)
        Me.P2.TabIndex = 144
        '
        'P1
        '
        Me.P1.Controls.Add(Me.E_1a)
        Me.P1.Controls.Add(Me.E_1)
        Me.P1.Controls.Add(Me.PosPlusAutomatisch)
        Me.P1.Controls.Add(Me.ET_1)
        Me.P1.Dock = System.Windows.Forms.DockStyle.Top
        Me.P1.Location = New System.Drawing.Point(0, 209)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(370, 25)
        Me.P1.TabIndex = 143
        '
        'E_1a
        '
        Me.E_1a.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_1a.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_1a.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_1a.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_1a.Location = New System.Drawing.Point(306, 4)
        Me.E_1a.Margin = New System.Windows.Forms.Padding(0)
        Me.E_1a.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.E_1a.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.E_1a.Name = "E_1a"
        Me.E_1a.Size = New System.Drawing.Size(62, 16)
        Me.E_1a.TabIndex = 126
        Me.E_1a.TabStop = False
        Me.E_1a.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'P0
        '
        Me.P0.Controls.Add(Me.E_0)
        Me.P0.Dock = System.Windows.Forms.DockStyle.Top
        Me.P0.Location = New System.Drawing.Point(0, 104)
        Me.P0.Margin = New System.Windows.Forms.Padding(10)
        Me.P0.Name = "P0"
        Me.P0.Size = New System.Drawing.Size(370, 105)
        Me.P0.TabIndex = 154
        '
        'E_0
        '
        Me.E_0.BackColor = System.Drawing.Color.Transparent
        Me.E_0.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.E_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.E_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.E_0.Location = New System.Drawing.Point(0, 0)
        Me.E_0.Margin = New System.Windows.Forms.Padding(0)
        Me.E_0.Name = "E_0"
        Me.E_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.E_0.Size = New System.Drawing.Size(370, 105)
        Me.E_0.TabIndex = 157
        Me.E_0.TabStop = False
        '
        'Wahl
        '
        Me.Wahl.AutoSize = False
        Me.Wahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Wahl.GripMargin = New System.Windows.Forms.Padding(0)
        Me.Wahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Wahl.ImageScalingSize = New System.Drawing.Size(60, 60)
        Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2})
        Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Wahl.Location = New System.Drawing.Point(0, 0)
        Me.Wahl.Name = "Wahl"
        Me.Wahl.Padding = New System.Windows.Forms.Padding(0)
        Me.Wahl.Size = New System.Drawing.Size(370, 104)
        Me.Wahl.TabIndex = 166
        '
        'Wahl1
        '
        Me.Wahl1.AutoSize = False
        Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl1.DoubleClickEnabled = True
        Me.Wahl1.Image = My.Resources.Resources._1Ü_2S_POS_2D
        Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl1.Margin = New System.Windows.Forms.Padding(90, 10, 10, 10)
        Me.Wahl1.Name = "Wahl1"
        Me.Wahl1.Size = New System.Drawing.Size(80, 80)
        Me.Wahl1.Tag = "1"
        Me.Wahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl2
        '
        Me.Wahl2.AutoSize = False
        Me.Wahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl2.DoubleClickEnabled = True
        Me.Wahl2.Image = My.Resources.Resources._1Ü_2S_POS_3D
        Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(50, 10, 10, 10)
        Me.Wahl2.Name = "Wahl2"
        Me.Wahl2.Size = New System.Drawing.Size(80, 80)
        Me.Wahl2.Tag = "2"
        Me.Wahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'PanelCopy
        '
        Me.PanelCopy.Controls.Add(Me.PanelC16)
        Me.PanelCopy.Controls.Add(Me.Panel2)
        Me.PanelCopy.Controls.Add(Me.PanelC22)
        Me.PanelCopy.Controls.Add(Me.PanelC21)
        Me.PanelCopy.Controls.Add(Me.PanelC19)
        Me.PanelCopy.Controls.Add(Me.PanelC17)
        Me.PanelCopy.Controls.Add(Me.PanelC14)
        Me.PanelCopy.Controls.Add(Me.PanelC12)
        Me.PanelCopy.Controls.Add(Me.PanelC10)
        Me.PanelCopy.Controls.Add(Me.PanelC8)
        Me.PanelCopy.Controls.Add(Me.PanelC7)
        Me.PanelCopy.Controls.Add(Me.PanelC6)
        Me.PanelCopy.Controls.Add(Me.PanelC5)
        Me.PanelCopy.Controls.Add(Me.PanelC4)
        Me.PanelCopy.Controls.Add(Me.PanelC3)
        Me.PanelCopy.Controls.Add(Me.PanelC2)
        Me.PanelCopy.Controls.Add(Me.PanelC1)
        Me.PanelCopy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCopy.Location = New System.Drawing.Point(3, 3)
        Me.PanelCopy.Name = "PanelCopy"
        Me.PanelCopy.Size = New System.Drawing.Size(493, 653)
        Me.PanelCopy.TabIndex = 154
        Me.PanelCopy.Visible = False
        '
        'PanelC16
        '
        Me.PanelC16.Controls.Add(Me.C_16)
        Me.PanelC16.Controls.Add(Me.CT_16)
        Me.PanelC16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelC16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelC16.Location = New System.Drawing.Point(0, 360)
        Me.PanelC16.Name = "PanelC16"
        Me.PanelC16.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelC16.Size = New System.Drawing.Size(493, 221)
        Me.PanelC16.TabIndex = 190
        '
        'C_16
        '
        Me.C_16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_16.Location = New System.Drawing.Point(5, 26)
        Me.C_16.Margin = New System.Windows.Forms.Padding(0)
        Me.C_16.Name = "C_16"
        Me.C_16.Size = New System.Drawing.Size(482, 118)
        Me.C_16.TabIndex = 103
        Me.C_16.Text = "C_16"
        '
        'CT_16
        '
        Me.CT_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CT_16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CT_16.Location = New System.Drawing.Point(5, 5)
        Me.CT_16.Name = "CT_16"
        Me.CT_16.Size = New System.Drawing.Size(485, 15)
        Me.CT_16.TabIndex = 80
        Me.CT_16.Text = "CT_16"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.C_Ja)
        Me.Panel2.Controls.Add(Me.C_Abbruch)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(0, 581)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(493, 72)
        Me.Panel2.TabIndex = 195
        '
        'C_Ja
        '
        Me.C_Ja.Anchor = ((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.C_Ja.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.C_Ja.Location = New System.Drawing.Point(11, 13)
        Me.C_Ja.Name = "C_Ja"
        Me.C_Ja.Size = New System.Drawing.Size(473, 23)
        Me.C_Ja.TabIndex = 170
        Me.C_Ja.Text = "C_Ja"
        Me.C_Ja.UseVisualStyleBackColor = True
        '
        'C_Abbruch
        '
        Me.C_Abbruch.Anchor = ((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.C_Abbruch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.C_Abbruch.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.C_Abbruch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.C_Abbruch.Location = New System.Drawing.Point(11, 43)
        Me.C_Abbruch.Name = "C_Abbruch"
        Me.C_Abbruch.Size = New System.Drawing.Size(473, 23)
        Me.C_Abbruch.TabIndex = 171
        Me.C_Abbruch.Text = "C_Abbruch"
        Me.C_Abbruch.UseVisualStyleBackColor = True
        '
        'PanelC22
        '
        Me.PanelC22.Controls.Add(Me.C_22)
        Me.PanelC22.Controls.Add(Me.CT_22)
        Me.PanelC22.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelC22.Location = New System.Drawing.Point(0, 336)
        Me.PanelC22.Name = "PanelC22"
        Me.PanelC22.Size = New System.Drawing.Size(493, 24)
        Me.PanelC22.TabIndex = 194
        '
        'C_22
        '
        Me.C_22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_22.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_22.Location = New System.Drawing.Point(140, 5)
        Me.C_22.Margin = New System.Windows.Forms.Padding(0)
        Me.C_22.Name = "C_22"
        Me.C_22.Size = New System.Drawing.Size(346, 15)
        Me.C_22.TabIndex = 135
        Me.C_22.Text = "C_22"
        '
        'CT_22
        '
        Me.CT_22.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CT_22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CT_22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CT_22.Location = New System.Drawing.Point(5, 5)
        Me.CT_22.Margin = New System.Windows.Forms.Padding(3)
        Me.CT_22.Name = "CT_22"
        Me.CT_22.Size = New System.Drawing.Size(130, 15)
        Me.CT_22.TabIndex = 134
        Me.CT_22.Text = "CT_22"
        Me.CT_22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelC21
        '
        Me.PanelC21.Controls.Add(Me.C_21)
        Me.PanelC21.Controls.Add(Me.CT_21)
        Me.PanelC21.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelC21.Location = New System.Drawing.Point(0, 312)
        Me.PanelC21.Name = "PanelC21"
        Me.PanelC21.Size = New System.Drawing.Size(493, 24)
        Me.PanelC21.TabIndex = 193
        '
        'C_21
        '
        Me.C_21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_21.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_21.Location = New System.Drawing.Point(140, 5)
        Me.C_21.Margin = New System.Windows.Forms.Padding(0)
        Me.C_21.Name = "C_21"
        Me.C_21.Size = New System.Drawing.Size(347, 15)
        Me.C_21.TabIndex = 135
        Me.C_21.Text = "C_21"
        '
        'CT_21
        '
        Me.CT_21.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CT_21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CT_21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CT_21.Location = New System.Drawing.Point(5, 5)
        Me.CT_21.Margin = New System.Windows.Forms.Padding(3)
        Me.CT_21.Name = "CT_21"
        Me.CT_21.Size = New System.Drawing.Size(130, 15)
        Me.CT_21.TabIndex = 134
        Me.CT_21.Text = "CT_21"
        Me.CT_21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelC19
        '
        Me.PanelC19.Controls.Add(Me.C_20)
        Me.PanelC19.Controls.Add(Me.C_19)
        Me.PanelC19.Controls.Add(Me.CT_19)
        Me.PanelC19.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelC19.Location = New System.Drawing.Point(0, 288)
        Me.PanelC19.Name = "PanelC19"
        Me.PanelC19.Size = New System.Drawing.Size(493, 24)
        Me.PanelC19.TabIndex = 192
        '
        'C_20
        '
        Me.C_20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_20.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_20.Location = New System.Drawing.Point(456, 5)
        Me.C_20.Margin = New System.Windows.Forms.Padding(0)
        Me.C_20.Name = "C_20"
        Me.C_20.Size = New System.Drawing.Size(30, 15)
        Me.C_20.TabIndex = 136
        Me.C_20.Text = "C_20"
        '
        'C_19
        '
        Me.C_19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_19.Location = New System.Drawing.Point(140, 5)
        Me.C_19.Margin = New System.Windows.Forms.Padding(0)
        Me.C_19.Name = "C_19"
        Me.C_19.Size = New System.Drawing.Size(311, 15)
        Me.C_19.TabIndex = 135
        Me.C_19.Text = "C_19"
        '
        'CT_19
        '
        Me.CT_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CT_19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CT_19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CT_19.Location = New System.Drawing.Point(5, 5)
        Me.CT_19.Margin = New System.Windows.Forms.Padding(3)
        Me.CT_19.Name = "CT_19"
        Me.CT_19.Size = New System.Drawing.Size(130, 15)
        Me.CT_19.TabIndex = 134
        Me.CT_19.Text = "CT_19"
        Me.CT_19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelC17
        '
        Me.PanelC17.Controls.Add(Me.C_18)
        Me.PanelC17.Controls.Add(Me.C_17)
        Me.PanelC17.Controls.Add(Me.CT_17)
        Me.PanelC17.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelC17.Location = New System.Drawing.Point(0, 264)
        Me.PanelC17.Name = "PanelC17"
        Me.PanelC17.Size = New System.Drawing.Size(493, 24)
        Me.PanelC17.TabIndex = 191
        '
        'C_18
        '
        Me.C_18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_18.Location = New System.Drawing.Point(456, 5)
        Me.C_18.Margin = New System.Windows.Forms.Padding(0)
        Me.C_18.Name = "C_18"
        Me.C_18.Size = New System.Drawing.Size(30, 15)
        Me.C_18.TabIndex = 136
        Me.C_18.Text = "C_18"
        '
        'C_17
        '
        Me.C_17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_17.Location = New System.Drawing.Point(140, 5)
        Me.C_17.Margin = New System.Windows.Forms.Padding(0)
        Me.C_17.Name = "C_17"
        Me.C_17.Size = New System.Drawing.Size(311, 15)
        Me.C_17.TabIndex = 135
        Me.C_17.Text = "C_17"
        '
        'CT_17
        '
        Me.CT_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CT_17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CT_17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CT_17.Location = New System.Drawing.Point(5, 5)
        Me.CT_17.Margin = New System.Windows.Forms.Padding(3)
        Me.CT_17.Name = "CT_17"
        Me.CT_17.Size = New System.Drawing.Size(130, 15)
        Me.CT_17.TabIndex = 134
        Me.CT_17.Text = "CT_17"
        Me.CT_17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelC14
        '
        Me.PanelC14.Controls.Add(Me.C_15)
        Me.PanelC14.Controls.Add(Me.C_14)
        Me.PanelC14.Controls.Add(Me.CT_14)
        Me.PanelC14.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelC14.Location = New System.Drawing.Point(0, 240)
        Me.PanelC14.Name = "PanelC14"
        Me.PanelC14.Size = New System.Drawing.Size(493, 24)
        Me.PanelC14.TabIndex = 189
        '
        'C_15
        '
        Me.C_15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_15.Location = New System.Drawing.Point(456, 5)
        Me.C_15.Margin = New System.Windows.Forms.Padding(0)
        Me.C_15.Name = "C_15"
        Me.C_15.Size = New System.Drawing.Size(30, 15)
        Me.C_15.TabIndex = 136
        Me.C_15.Text = "C_15"
        '
        'C_14
        '
        Me.C_14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_14.Location = New System.Drawing.Point(140, 5)
        Me.C_14.Margin = New System.Windows.Forms.Padding(0)
        Me.C_14.Name = "C_14"
        Me.C_14.Size = New System.Drawing.Size(311, 15)
        Me.C_14.TabIndex = 135
        Me.C_14.Text = "C_14"
        '
        'CT_14
        '
        Me.CT_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CT_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CT_14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CT_14.Location = New System.Drawing.Point(5, 5)
        Me.CT_14.Margin = New System.Windows.Forms.Padding(3)
        Me.CT_14.Name = "CT_14"
        Me.CT_14.Size = New System.Drawing.Size(130, 15)
        Me.CT_14.TabIndex = 134
        Me.CT_14.Text = "CT_14"
        Me.CT_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelC12
        '
        Me.PanelC12.Controls.Add(Me.C_13)
        Me.PanelC12.Controls.Add(Me.C_12)
        Me.PanelC12.Controls.Add(Me.CT_12)
        Me.PanelC12.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelC12.Location = New System.Drawing.Point(0, 216)
        Me.PanelC12.Name = "PanelC12"
        Me.PanelC12.Size = New System.Drawing.Size(493, 24)
        Me.PanelC12.TabIndex = 188
        '
        'C_13
        '
        Me.C_13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_13.Location = New System.Drawing.Point(456, 5)
        Me.C_13.Margin = New System.Windows.Forms.Padding(0)
        Me.C_13.Name = "C_13"
        Me.C_13.Size = New System.Drawing.Size(30, 15)
        Me.C_13.TabIndex = 133
        Me.C_13.Text = "C_13"
        '
        'C_12
        '
        Me.C_12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_12.Location = New System.Drawing.Point(140, 5)
        Me.C_12.Margin = New System.Windows.Forms.Padding(0)
        Me.C_12.Name = "C_12"
        Me.C_12.Size = New System.Drawing.Size(311, 15)
        Me.C_12.TabIndex = 132
        Me.C_12.Text = "C_12"
        '
        'CT_12
        '
        Me.CT_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CT_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CT_12.Location = New System.Drawing.Point(5, 5)
        Me.CT_12.Margin = New System.Windows.Forms.Padding(3)
        Me.CT_12.Name = "CT_12"
        Me.CT_12.Size = New System.Drawing.Size(130, 15)
        Me.CT_12.TabIndex = 131
        Me.CT_12.Text = "CT_12"
        Me.CT_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelC10
        '
        Me.PanelC10.Controls.Add(Me.C_11)
        Me.PanelC10.Controls.Add(Me.C_10)
        Me.PanelC10.Controls.Add(Me.CT_10)
        Me.PanelC10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelC10.Location = New System.Drawing.Point(0, 192)
        Me.PanelC10.Name = "PanelC10"
        Me.PanelC10.Size = New System.Drawing.Size(493, 24)
        Me.PanelC10.TabIndex = 187
        '
        'C_11
        '
        Me.C_11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_11.Location = New System.Drawing.Point(456, 5)
        Me.C_11.Margin = New System.Windows.Forms.Padding(0)
        Me.C_11.Name = "C_11"
        Me.C_11.Size = New System.Drawing.Size(30, 15)
        Me.C_11.TabIndex = 108
        Me.C_11.Text = "C_11"
        '
        'C_10
        '
        Me.C_10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_10.Location = New System.Drawing.Point(140, 5)
        Me.C_10.Margin = New System.Windows.Forms.Padding(0)
        Me.C_10.Name = "C_10"
        Me.C_10.Size = New System.Drawing.Size(311, 15)
        Me.C_10.TabIndex = 107
        Me.C_10.Text = "C_10"
        '
        'CT_10
        '
        Me.CT_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CT_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CT_10.Location = New System.Drawing.Point(5, 5)
        Me.CT_10.Margin = New System.Windows.Forms.Padding(3)
        Me.CT_10.Name = "CT_10"
        Me.CT_10.Size = New System.Drawing.Size(130, 15)
        Me.CT_10.TabIndex = 106
        Me.CT_10.Text = "CT_10"
        Me.CT_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelC8
        '
        Me.PanelC8.Controls.Add(Me.C_8)
        Me.PanelC8.Controls.Add(Me.C_9b)
        Me.PanelC8.Controls.Add(Me.CT_8)
        Me.PanelC8.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelC8.Location = New System.Drawing.Point(0, 168)
        Me.PanelC8.Name = "PanelC8"
        Me.PanelC8.Size = New System.Drawing.Size(493, 24)
        Me.PanelC8.TabIndex = 186
        '
        'C_8
        '
        Me.C_8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_8.Location = New System.Drawing.Point(140, 5)
        Me.C_8.Margin = New System.Windows.Forms.Padding(0)
        Me.C_8.Name = "C_8"
        Me.C_8.Size = New System.Drawing.Size(311, 15)
        Me.C_8.TabIndex = 103
        Me.C_8.Text = "C_8"
        '
        'C_9b
        '
        Me.C_9b.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_9b.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_9b.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_9b.Location = New System.Drawing.Point(456, 5)
        Me.C_9b.Margin = New System.Windows.Forms.Padding(0)
        Me.C_9b.Name = "C_9b"
        Me.C_9b.Size = New System.Drawing.Size(30, 15)
        Me.C_9b.TabIndex = 5
        Me.C_9b.Text = "C_9b"
        '
        'CT_8
        '
        Me.CT_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CT_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CT_8.Location = New System.Drawing.Point(5, 5)
        Me.CT_8.Margin = New System.Windows.Forms.Padding(3)
        Me.CT_8.Name = "CT_8"
        Me.CT_8.Size = New System.Drawing.Size(130, 15)
        Me.CT_8.TabIndex = 102
        Me.CT_8.Text = "CT_8"
        Me.CT_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelC7
        '
        Me.PanelC7.Controls.Add(Me.C_7)
        Me.PanelC7.Controls.Add(Me.C_9a)
        Me.PanelC7.Controls.Add(Me.CT_7)
        Me.PanelC7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelC7.Location = New System.Drawing.Point(0, 144)
        Me.PanelC7.Name = "PanelC7"
        Me.PanelC7.Size = New System.Drawing.Size(493, 24)
        Me.PanelC7.TabIndex = 185
        '
        'C_7
        '
        Me.C_7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_7.Location = New System.Drawing.Point(140, 5)
        Me.C_7.Margin = New System.Windows.Forms.Padding(0)
        Me.C_7.Name = "C_7"
        Me.C_7.Size = New System.Drawing.Size(311, 15)
        Me.C_7.TabIndex = 105
        Me.C_7.Text = "C_7"
        '
        'C_9a
        '
        Me.C_9a.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_9a.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_9a.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_9a.Location = New System.Drawing.Point(456, 5)
        Me.C_9a.Margin = New System.Windows.Forms.Padding(0)
        Me.C_9a.Name = "C_9a"
        Me.C_9a.Size = New System.Drawing.Size(30, 15)
        Me.C_9a.TabIndex = 3
        Me.C_9a.Text = "C_9a"
        '
        'CT_7
        '
        Me.CT_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CT_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CT_7.Location = New System.Drawing.Point(5, 5)
        Me.CT_7.Margin = New System.Windows.Forms.Padding(3)
        Me.CT_7.Name = "CT_7"
        Me.CT_7.Size = New System.Drawing.Size(130, 15)
        Me.CT_7.TabIndex = 104
        Me.CT_7.Text = "CT_7"
        Me.CT_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelC6
        '
        Me.PanelC6.Controls.Add(Me.C_6)
        Me.PanelC6.Controls.Add(Me.C_9)
        Me.PanelC6.Controls.Add(Me.CT_6)
        Me.PanelC6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelC6.Location = New System.Drawing.Point(0, 120)
        Me.PanelC6.Name = "PanelC6"
        Me.PanelC6.Size = New System.Drawing.Size(493, 24)
        Me.PanelC6.TabIndex = 184
        '
        'C_6
        '
        Me.C_6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_6.Location = New System.Drawing.Point(140, 5)
        Me.C_6.Margin = New System.Windows.Forms.Padding(0)
        Me.C_6.Name = "C_6"
        Me.C_6.Size = New System.Drawing.Size(311, 15)
        Me.C_6.TabIndex = 103
        Me.C_6.Text = "C_6"
        '
        'C_9
        '
        Me.C_9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_9.Location = New System.Drawing.Point(456, 5)
        Me.C_9.Margin = New System.Windows.Forms.Padding(0)
        Me.C_9.Name = "C_9"
        Me.C_9.Size = New System.Drawing.Size(30, 15)
        Me.C_9.TabIndex = 102
        Me.C_9.Text = "C_9"
        '
        'CT_6
        '
        Me.CT_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CT_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CT_6.Location = New System.Drawing.Point(5, 5)
        Me.CT_6.Margin = New System.Windows.Forms.Padding(3)
        Me.CT_6.Name = "CT_6"
        Me.CT_6.Size = New System.Drawing.Size(130, 15)
        Me.CT_6.TabIndex = 100
        Me.CT_6.Text = "CT_6"
        Me.CT_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelC5
        '
        Me.PanelC5.Controls.Add(Me.C_5)
        Me.PanelC5.Controls.Add(Me.CT_5)
        Me.PanelC5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelC5.Location = New System.Drawing.Point(0, 96)
        Me.PanelC5.Name = "PanelC5"
        Me.PanelC5.Size = New System.Drawing.Size(493, 24)
        Me.PanelC5.TabIndex = 183
        '
        'C_5
        '
        Me.C_5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_5.Location = New System.Drawing.Point(140, 5)
        Me.C_5.Margin = New System.Windows.Forms.Padding(0)
        Me.C_5.Name = "C_5"
        Me.C_5.Size = New System.Drawing.Size(347, 15)
        Me.C_5.TabIndex = 103
        Me.C_5.Text = "C_5"
        '
        'CT_5
        '
        Me.CT_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CT_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CT_5.Location = New System.Drawing.Point(5, 5)
        Me.CT_5.Margin = New System.Windows.Forms.Padding(3)
        Me.CT_5.Name = "CT_5"
        Me.CT_5.Size = New System.Drawing.Size(130, 15)
        Me.CT_5.TabIndex = 78
        Me.CT_5.Text = "CT_5"
        Me.CT_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelC4
        '
        Me.PanelC4.Controls.Add(Me.C_4)
        Me.PanelC4.Controls.Add(Me.CT_4)
        Me.PanelC4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelC4.Location = New System.Drawing.Point(0, 72)
        Me.PanelC4.Name = "PanelC4"
        Me.PanelC4.Size = New System.Drawing.Size(493, 24)
        Me.PanelC4.TabIndex = 182
        '
        'C_4
        '
        Me.C_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_4.Location = New System.Drawing.Point(140, 5)
        Me.C_4.Margin = New System.Windows.Forms.Padding(0)
        Me.C_4.Name = "C_4"
        Me.C_4.Size = New System.Drawing.Size(347, 15)
        Me.C_4.TabIndex = 103
        Me.C_4.Text = "C_4"
        '
        'CT_4
        '
        Me.CT_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CT_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CT_4.Location = New System.Drawing.Point(5, 5)
        Me.CT_4.Margin = New System.Windows.Forms.Padding(3)
        Me.CT_4.Name = "CT_4"
        Me.CT_4.Size = New System.Drawing.Size(130, 15)
        Me.CT_4.TabIndex = 76
        Me.CT_4.Text = "CT_4"
        Me.CT_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelC3
        '
        Me.PanelC3.Controls.Add(Me.C_3)
        Me.PanelC3.Controls.Add(Me.CT_3)
        Me.PanelC3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelC3.Location = New System.Drawing.Point(0, 48)
        Me.PanelC3.Name = "PanelC3"
        Me.PanelC3.Size = New System.Drawing.Size(493, 24)
        Me.PanelC3.TabIndex = 181
        '
        'C_3
        '
        Me.C_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_3.Location = New System.Drawing.Point(140, 5)
        Me.C_3.Margin = New System.Windows.Forms.Padding(0)
        Me.C_3.Name = "C_3"
        Me.C_3.Size = New System.Drawing.Size(347, 15)
        Me.C_3.TabIndex = 103
        Me.C_3.Text = "C_3"
        '
        'CT_3
        '
        Me.CT_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CT_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CT_3.Location = New System.Drawing.Point(5, 5)
        Me.CT_3.Margin = New System.Windows.Forms.Padding(3)
        Me.CT_3.Name = "CT_3"
        Me.CT_3.Size = New System.Drawing.Size(130, 15)
        Me.CT_3.TabIndex = 74
        Me.CT_3.Text = "CT_3"
        Me.CT_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelC2
        '
        Me.PanelC2.Controls.Add(Me.C_2)
        Me.PanelC2.Controls.Add(Me.CT_2)
        Me.PanelC2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelC2.Location = New System.Drawing.Point(0, 24)
        Me.PanelC2.Name = "PanelC2"
        Me.PanelC2.Size = New System.Drawing.Size(493, 24)
        Me.PanelC2.TabIndex = 180
        '
        'C_2
        '
        Me.C_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_2.Location = New System.Drawing.Point(140, 5)
        Me.C_2.Margin = New System.Windows.Forms.Padding(0)
        Me.C_2.Name = "C_2"
        Me.C_2.Size = New System.Drawing.Size(347, 15)
        Me.C_2.TabIndex = 103
        Me.C_2.Text = "C_2"
        '
        'CT_2
        '
        Me.CT_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CT_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CT_2.Location = New System.Drawing.Point(5, 5)
        Me.CT_2.Margin = New System.Windows.Forms.Padding(3)
        Me.CT_2.Name = "CT_2"
        Me.CT_2.Size = New System.Drawing.Size(130, 15)
        Me.CT_2.TabIndex = 72
        Me.CT_2.Text = "CT_2"
        Me.CT_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelC1
        '
        Me.PanelC1.Controls.Add(Me.C_1)
        Me.PanelC1.Controls.Add(Me.CT_1)
        Me.PanelC1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelC1.Location = New System.Drawing.Point(0, 0)
        Me.PanelC1.Name = "PanelC1"
        Me.PanelC1.Size = New System.Drawing.Size(493, 24)
        Me.PanelC1.TabIndex = 179
        '
        'C_1
        '
        Me.C_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.C_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_1.Location = New System.Drawing.Point(140, 5)
        Me.C_1.Margin = New System.Windows.Forms.Padding(0)
        Me.C_1.Name = "C_1"
        Me.C_1.Size = New System.Drawing.Size(347, 15)
        Me.C_1.TabIndex = 103
        Me.C_1.Text = "C_1"
        '
        'CT_1
        '
        Me.CT_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CT_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CT_1.Location = New System.Drawing.Point(5, 5)
        Me.CT_1.Margin = New System.Windows.Forms.Padding(3)
        Me.CT_1.Name = "CT_1"
        Me.CT_1.Size = New System.Drawing.Size(130, 15)
        Me.CT_1.TabIndex = 70
        Me.CT_1.Text = "CT_1"
        Me.CT_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Zk
        '
        Me.Zk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Zk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Zk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Zk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Zk.Location = New System.Drawing.Point(347, 579)
        Me.Zk.Margin = New System.Windows.Forms.Padding(0)
        Me.Zk.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.Zk.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147483648})
        Me.Zk.Name = "Zk"
        Me.Zk.Size = New System.Drawing.Size(113, 18)
        Me.Zk.TabIndex = 150
        Me.Zk.TabStop = False
        Me.Zk.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Zk.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'SnapeY
        '
        Me.SnapeY.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SnapeY.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SnapeY.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SnapeY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SnapeY.Location = New System.Drawing.Point(420, 605)
        Me.SnapeY.Margin = New System.Windows.Forms.Padding(0)
        Me.SnapeY.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.SnapeY.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SnapeY.Name = "SnapeY"
        Me.SnapeY.Size = New System.Drawing.Size(40, 18)
        Me.SnapeY.TabIndex = 146
        Me.SnapeY.TabStop = False
        Me.SnapeY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.SnapeY.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'SnapeX
        '
        Me.SnapeX.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SnapeX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SnapeX.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SnapeX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SnapeX.Location = New System.Drawing.Point(348, 605)
        Me.SnapeX.Margin = New System.Windows.Forms.Padding(0)
        Me.SnapeX.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.SnapeX.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SnapeX.Name = "SnapeX"
        Me.SnapeX.Size = New System.Drawing.Size(40, 18)
        Me.SnapeX.TabIndex = 145
        Me.SnapeX.TabStop = False
        Me.SnapeX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.SnapeX.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Y
        '
        Me.Y.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Y.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Y.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Y.Location = New System.Drawing.Point(399, 605)
        Me.Y.Name = "Y"
        Me.Y.Size = New System.Drawing.Size(60, 16)
        Me.Y.TabIndex = 148
        Me.Y.Text = "Y:"
        Me.Y.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'X
        '
        Me.X.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.X.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.X.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.X.Location = New System.Drawing.Point(326, 605)
        Me.X.Name = "X"
        Me.X.Size = New System.Drawing.Size(60, 16)
        Me.X.TabIndex = 147
        Me.X.Text = "X:"
        Me.X.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GruppeBearbeiten
        '
        Me.GruppeBearbeiten.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GruppeBearbeiten.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GruppeBearbeiten.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GruppeBearbeiten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GruppeBearbeiten.Location = New System.Drawing.Point(13, 528)
        Me.GruppeBearbeiten.Name = "GruppeBearbeiten"
        Me.GruppeBearbeiten.Size = New System.Drawing.Size(447, 40)
        Me.GruppeBearbeiten.TabIndex = 153
        Me.GruppeBearbeiten.TabStop = False
        Me.GruppeBearbeiten.Text = "GruppeBearbeiten"
        Me.GruppeBearbeiten.UseVisualStyleBackColor = False
        '
        'mGB
        '
        Me.mGB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mGB.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mGB.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.mGB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mGB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mGB.ForeColor = System.Drawing.Color.Black
        Me.mGB.Location = New System.Drawing.Point(12, 502)
        Me.mGB.Margin = New System.Windows.Forms.Padding(0)
        Me.mGB.Name = "mGB"
        Me.mGB.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mGB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mGB.Size = New System.Drawing.Size(448, 18)
        Me.mGB.TabIndex = 152
        Me.mGB.TabStop = False
        Me.mGB.Text = "mGB"
        Me.mGB.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.mGB.UseVisualStyleBackColor = False
        '
        'ZkEin
        '
        Me.ZkEin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZkEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZkEin.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ZkEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZkEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ZkEin.ForeColor = System.Drawing.Color.Black
        Me.ZkEin.Location = New System.Drawing.Point(13, 579)
        Me.ZkEin.Margin = New System.Windows.Forms.Padding(0)
        Me.ZkEin.Name = "ZkEin"
        Me.ZkEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ZkEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ZkEin.Size = New System.Drawing.Size(446, 18)
        Me.ZkEin.TabIndex = 149
        Me.ZkEin.TabStop = False
        Me.ZkEin.Text = "ZkEin"
        Me.ZkEin.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ZkEin.UseVisualStyleBackColor = False
        '
        'SnapeModusEin
        '
        Me.SnapeModusEin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SnapeModusEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SnapeModusEin.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SnapeModusEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SnapeModusEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SnapeModusEin.ForeColor = System.Drawing.Color.Black
        Me.SnapeModusEin.Location = New System.Drawing.Point(13, 605)
        Me.SnapeModusEin.Margin = New System.Windows.Forms.Padding(0)
        Me.SnapeModusEin.Name = "SnapeModusEin"
        Me.SnapeModusEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SnapeModusEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SnapeModusEin.Size = New System.Drawing.Size(446, 18)
        Me.SnapeModusEin.TabIndex = 144
        Me.SnapeModusEin.TabStop = False
        Me.SnapeModusEin.Text = "SnapeModusEin"
        Me.SnapeModusEin.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SnapeModusEin.UseVisualStyleBackColor = False
        '
        'OpInfoNicht
        '
        Me.OpInfoNicht.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OpInfoNicht.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OpInfoNicht.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.OpInfoNicht.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OpInfoNicht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OpInfoNicht.ForeColor = System.Drawing.Color.Black
        Me.OpInfoNicht.Location = New System.Drawing.Point(13, 632)
        Me.OpInfoNicht.Margin = New System.Windows.Forms.Padding(0)
        Me.OpInfoNicht.Name = "OpInfoNicht"
        Me.OpInfoNicht.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OpInfoNicht.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpInfoNicht.Size = New System.Drawing.Size(446, 18)
        Me.OpInfoNicht.TabIndex = 151
        Me.OpInfoNicht.TabStop = False
        Me.OpInfoNicht.Text = "OpInfoNicht"
        Me.OpInfoNicht.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.OpInfoNicht.UseVisualStyleBackColor = False
        '
        'PanelInfo
        '
        Me.PanelInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PanelInfo.Controls.Add(Me.PictureBox1)
        Me.PanelInfo.Controls.Add(Me.InfoNicht)
        Me.PanelInfo.Controls.Add(Me.Info)
        Me.PanelInfo.Controls.Add(Me.InfoOK)
        Me.PanelInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelInfo.Location = New System.Drawing.Point(0, 0)
        Me.PanelInfo.Name = "PanelInfo"
        Me.PanelInfo.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelInfo.Size = New System.Drawing.Size(874, 687)
        Me.PanelInfo.TabIndex = 149
        Me.PanelInfo.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.MSG_Info
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(35, 35)
        Me.PictureBox1.TabIndex = 153
        Me.PictureBox1.TabStop = False
        '
        'InfoNicht
        '
        Me.InfoNicht.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoNicht.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.InfoNicht.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoNicht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoNicht.ForeColor = System.Drawing.Color.Black
        Me.InfoNicht.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.InfoNicht.Location = New System.Drawing.Point(6, 658)
        Me.InfoNicht.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoNicht.Name = "InfoNicht"
        Me.InfoNicht.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.InfoNicht.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoNicht.Size = New System.Drawing.Size(738, 23)
        Me.InfoNicht.TabIndex = 151
        Me.InfoNicht.TabStop = False
        Me.InfoNicht.Text = "InfoNicht"
        Me.InfoNicht.UseVisualStyleBackColor = False
        '
        'Info
        '
        Me.Info.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Info.BackColor = System.Drawing.Color.White
        Me.Info.Cursor = System.Windows.Forms.Cursors.No
        Me.Info.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Info.ForeColor = System.Drawing.Color.Black
        Me.Info.Location = New System.Drawing.Point(6, 47)
        Me.Info.Multiline = True
        Me.Info.Name = "Info"
        Me.Info.ReadOnly = True
        Me.Info.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Info.Size = New System.Drawing.Size(862, 605)
        Me.Info.TabIndex = 52
        Me.Info.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Info.WordWrap = False
        '
        'InfoOK
        '
        Me.InfoOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.InfoOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoOK.Location = New System.Drawing.Point(769, 658)
        Me.InfoOK.Name = "InfoOK"
        Me.InfoOK.Size = New System.Drawing.Size(99, 23)
        Me.InfoOK.TabIndex = 51
        Me.InfoOK.Text = "OK"
        Me.InfoOK.UseVisualStyleBackColor = False
        '
        'Pos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(874, 687)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.Controls.Add(Me.KuListeTeile)
        Me.Controls.Add(Me.ProListeTeile)
        Me.Controls.Add(Me.PanelInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(50, 39)
        Me.Name = "Pos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "POS"
        CType(Me.E_14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KuListeTeile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProListeTeile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.P16.ResumeLayout(False)
        Me.P16.PerformLayout()
        Me.P22.ResumeLayout(False)
        CType(Me.E_22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P21.ResumeLayout(False)
        Me.P21.PerformLayout()
        Me.P19.ResumeLayout(False)
        CType(Me.E_19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P17.ResumeLayout(False)
        CType(Me.E_17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P14.ResumeLayout(False)
        Me.P12.ResumeLayout(False)
        Me.P10.ResumeLayout(False)
        Me.P8.ResumeLayout(False)
        Me.P7.ResumeLayout(False)
        Me.P6.ResumeLayout(False)
        Me.P5.ResumeLayout(False)
        Me.P4.ResumeLayout(False)
        Me.P4.PerformLayout()
        Me.P3.ResumeLayout(False)
        Me.P3.PerformLayout()
        Me.P2.ResumeLayout(False)
        Me.P2.PerformLayout()
        Me.P1.ResumeLayout(False)
        Me.P1.PerformLayout()
        CType(Me.E_1a, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P0.ResumeLayout(False)
        CType(Me.E_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Wahl.ResumeLayout(False)
        Me.Wahl.PerformLayout()
        Me.PanelCopy.ResumeLayout(False)
        Me.PanelC16.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.PanelC22.ResumeLayout(False)
        Me.PanelC21.ResumeLayout(False)
        Me.PanelC19.ResumeLayout(False)
        Me.PanelC17.ResumeLayout(False)
        Me.PanelC14.ResumeLayout(False)
        Me.PanelC12.ResumeLayout(False)
        Me.PanelC10.ResumeLayout(False)
        Me.PanelC8.ResumeLayout(False)
        Me.PanelC7.ResumeLayout(False)
        Me.PanelC6.ResumeLayout(False)
        Me.PanelC5.ResumeLayout(False)
        Me.PanelC4.ResumeLayout(False)
        Me.PanelC3.ResumeLayout(False)
        Me.PanelC2.ResumeLayout(False)
        Me.PanelC1.ResumeLayout(False)
        CType(Me.Zk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SnapeY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SnapeX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfo.ResumeLayout(False)
        Me.PanelInfo.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
