Partial Class DwgDatenEditor
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DwgDatenEditor))
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsSichern = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_ListeAktuallisieren = New System.Windows.Forms.ToolStripButton()
        Me.L2TsIndex = New System.Windows.Forms.ToolStripButton()
        Me.L2TsPfad = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsInfo = New System.Windows.Forms.ToolStripLabel()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.L1 = New System.Windows.Forms.DataGridView()
        Me.Wert = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ATT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DWG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DBF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ATT_BEZ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L2 = New System.Windows.Forms.TreeView()
        Me.L2_Info = New System.Windows.Forms.LinkLabel()
        Me.BerechnungPanel = New System.Windows.Forms.Panel()
        Me.TabBe = New System.Windows.Forms.TabControl()
        Me.TabBeRu = New System.Windows.Forms.TabPage()
        Me.E_Rd_2 = New System.Windows.Forms.NumericUpDown()
        Me.E_Rd_1 = New System.Windows.Forms.NumericUpDown()
        Me.TabBeRo = New System.Windows.Forms.TabPage()
        Me.E_Ro_3 = New System.Windows.Forms.NumericUpDown()
        Me.E_Ro_4 = New System.Windows.Forms.NumericUpDown()
        Me.E_Ro_1 = New System.Windows.Forms.NumericUpDown()
        Me.E_Ro_2 = New System.Windows.Forms.NumericUpDown()
        Me.TabBeFl = New System.Windows.Forms.TabPage()
        Me.E_Fl_3 = New System.Windows.Forms.NumericUpDown()
        Me.E_Fl_2 = New System.Windows.Forms.NumericUpDown()
        Me.E_Fl_1 = New System.Windows.Forms.NumericUpDown()
        Me.TabBeVk = New System.Windows.Forms.TabPage()
        Me.E_Vk_2 = New System.Windows.Forms.NumericUpDown()
        Me.E_Vk_1 = New System.Windows.Forms.NumericUpDown()
        Me.TabBeSk = New System.Windows.Forms.TabPage()
        Me.E_Sk_1 = New System.Windows.Forms.NumericUpDown()
        Me.E_Sk_2 = New System.Windows.Forms.NumericUpDown()
        Me.TabImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.TabBerKopie = New System.Windows.Forms.Button()
        Me.mnuL2 = New System.Windows.Forms.MenuStrip()
        Me.mnuL2Weiter = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuL2LöschenWeiter = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuL2Kopieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuL2Öffnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpInfoNicht = New System.Windows.Forms.CheckBox()
        Me.OpZuDatenAnz = New System.Windows.Forms.CheckBox()
        Me.PanelInfo = New System.Windows.Forms.Panel()
        Me.InfoNicht = New System.Windows.Forms.CheckBox()
        Me.Info = New System.Windows.Forms.TextBox()
        Me.InfoOK = New System.Windows.Forms.Button()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        CType(Me.L1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BerechnungPanel.SuspendLayout()
        Me.TabBe.SuspendLayout()
        Me.TabBeRu.SuspendLayout()
        CType(Me.E_Rd_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_Rd_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabBeRo.SuspendLayout()
        CType(Me.E_Ro_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_Ro_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_Ro_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_Ro_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabBeFl.SuspendLayout()
        CType(Me.E_Fl_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_Fl_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_Fl_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabBeVk.SuspendLayout()
        CType(Me.E_Vk_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_Vk_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabBeSk.SuspendLayout()
        CType(Me.E_Sk_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_Sk_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuL2.SuspendLayout()
        Me.PanelInfo.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsSichern, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.L1_Ts_ListeAktuallisieren, Me.L2TsIndex, Me.L2TsPfad, Me.mnuTsInfo})
        Me.mnuTS.Location = New System.Drawing.Point(0, 506)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(713, 28)
        Me.mnuTS.TabIndex = 77
        '
        'mnuTsErw
        '
        Me.mnuTsErw.CheckOnClick = True
        Me.mnuTsErw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsErw.Image = My.Resources.Resources.mnuTsErw0
        Me.mnuTsErw.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsErw.Name = "mnuTsErw"
        Me.mnuTsErw.Size = New System.Drawing.Size(23, 24)
        '
        'mnuTsFix
        '
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFix.Image = My.Resources.Resources.mnuTsFix0
        Me.mnuTsFix.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsFix.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsFix.Name = "mnuTsFix"
        Me.mnuTsFix.Size = New System.Drawing.Size(23, 24)
        '
        'mnuTsSichern
        '
        Me.mnuTsSichern.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTsSichern.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsSichern.Image = My.Resources.Resources.mnuTsSpeichern
        Me.mnuTsSichern.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsSichern.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsSichern.Name = "mnuTsSichern"
        Me.mnuTsSichern.Size = New System.Drawing.Size(23, 24)
        Me.mnuTsSichern.Text = "mnuTsOpen"
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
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
        Me.mnuTsHilf.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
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
        Me.mnuTsMin.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = My.Resources.Resources.mnuTsMin
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsMin.Size = New System.Drawing.Size(23, 24)
        '
        'L1_Ts_ListeAktuallisieren
        '
        Me.L1_Ts_ListeAktuallisieren.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.L1_Ts_ListeAktuallisieren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_ListeAktuallisieren.Image = My.Resources.Resources.mnuTsAktuallisieren
        Me.L1_Ts_ListeAktuallisieren.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_ListeAktuallisieren.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_ListeAktuallisieren.Name = "L1_Ts_ListeAktuallisieren"
        Me.L1_Ts_ListeAktuallisieren.Size = New System.Drawing.Size(23, 24)
        Me.L1_Ts_ListeAktuallisieren.Text = "L1_Ts_ListeAktuallisieren"
        '
        'L2TsIndex
        '
        Me.L2TsIndex.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.L2TsIndex.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L2TsIndex.Image = My.Resources.Resources.RahmenMnuIndex
        Me.L2TsIndex.ImageTransparentColor = System.Drawing.Color.White
        Me.L2TsIndex.Margin = New System.Windows.Forms.Padding(2)
        Me.L2TsIndex.Name = "L2TsIndex"
        Me.L2TsIndex.Size = New System.Drawing.Size(23, 24)
        Me.L2TsIndex.Text = "L2TsIndex"
        '
        'L2TsPfad
        '
        Me.L2TsPfad.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.L2TsPfad.CheckOnClick = True
        Me.L2TsPfad.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L2TsPfad.Image = My.Resources.Resources.mnuTsPfadInZeichnung
        Me.L2TsPfad.ImageTransparentColor = System.Drawing.Color.White
        Me.L2TsPfad.Margin = New System.Windows.Forms.Padding(2)
        Me.L2TsPfad.Name = "L2TsPfad"
        Me.L2TsPfad.Size = New System.Drawing.Size(23, 24)
        Me.L2TsPfad.Text = "L2TsPfad"
        '
        'mnuTsInfo
        '
        Me.mnuTsInfo.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.mnuTsInfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTsInfo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuTsInfo.ForeColor = System.Drawing.Color.Red
        Me.mnuTsInfo.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsInfo.Name = "mnuTsInfo"
        Me.mnuTsInfo.Size = New System.Drawing.Size(66, 24)
        Me.mnuTsInfo.Text = "mnuTsInfo"
        Me.mnuTsInfo.Visible = False
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SC1.Location = New System.Drawing.Point(0, 0)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.Controls.Add(Me.L1)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.White
        Me.SC1.Panel2.Controls.Add(Me.L2)
        Me.SC1.Panel2.Controls.Add(Me.L2_Info)
        Me.SC1.Panel2.Controls.Add(Me.BerechnungPanel)
        Me.SC1.Panel2.Controls.Add(Me.mnuL2)
        Me.SC1.Panel2.Controls.Add(Me.OpInfoNicht)
        Me.SC1.Panel2.Controls.Add(Me.OpZuDatenAnz)
        Me.SC1.Size = New System.Drawing.Size(713, 506)
        Me.SC1.SplitterDistance = 393
        Me.SC1.TabIndex = 0
        Me.SC1.TabStop = False
        '
        'L1
        '
        Me.L1.AllowUserToAddRows = False
        Me.L1.AllowUserToDeleteRows = False
        Me.L1.AllowUserToResizeColumns = False
        Me.L1.AllowUserToResizeRows = False
        Me.L1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.L1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.L1.BackgroundColor = System.Drawing.Color.White
        Me.L1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.L1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.L1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Wert, Me.ATT, Me.DWG, Me.DBF, Me.ATT_BEZ})
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.L1.DefaultCellStyle = DataGridViewCellStyle1
        Me.L1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.L1.GridColor = System.Drawing.Color.WhiteSmoke
        Me.L1.Location = New System.Drawing.Point(0, 0)
        Me.L1.Margin = New System.Windows.Forms.Padding(0)
        Me.L1.MultiSelect = False
        Me.L1.Name = "L1"
        Me.L1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L1.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.L1.RowHeadersWidth = 170
        Me.L1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.L1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L1.Size = New System.Drawing.Size(393, 506)
        Me.L1.TabIndex = 49
        Me.L1.TabStop = False
        '
        'Wert
        '
        Me.Wert.HeaderText = "Wert"
        Me.Wert.Name = "Wert"
        Me.Wert.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Wert.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Wert.Width = 36
        '
        'ATT
        '
        Me.ATT.HeaderText = "ATT"
        Me.ATT.Name = "ATT"
        Me.ATT.ReadOnly = True
        Me.ATT.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ATT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ATT.Width = 34
        '
        'DWG
        '
        Me.DWG.HeaderText = "DWG"
        Me.DWG.Name = "DWG"
        Me.DWG.ReadOnly = True
        Me.DWG.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DWG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DWG.Width = 40
        '
        'DBF
        '
        Me.DBF.HeaderText = "DBF"
        Me.DBF.Name = "DBF"
        Me.DBF.ReadOnly = True
        Me.DBF.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DBF.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DBF.Width = 34
        '
        'ATT_BEZ
        '
        Me.ATT_BEZ.HeaderText = "ATT_BEZ"
        Me.ATT_BEZ.Name = "ATT_BEZ"
        Me.ATT_BEZ.ReadOnly = True
        Me.ATT_BEZ.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ATT_BEZ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ATT_BEZ.Width = 61
        '
        'L2
        '
        Me.L2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L2.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2.HideSelection = False
        Me.L2.Indent = 15
        Me.L2.ItemHeight = 20
        Me.L2.LineColor = System.Drawing.Color.White
        Me.L2.Location = New System.Drawing.Point(0, 66)
        Me.L2.Margin = New System.Windows.Forms.Padding(0)
        Me.L2.Name = "L2"
        Me.L2.ShowNodeToolTips = True
        Me.L2.Size = New System.Drawing.Size(316, 128)
        Me.L2.TabIndex = 47
        Me.L2.TabStop = False
        '
        'L2_Info
        '
        Me.L2_Info.BackColor = System.Drawing.Color.White
        Me.L2_Info.Dock = System.Windows.Forms.DockStyle.Top
        Me.L2_Info.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2_Info.Location = New System.Drawing.Point(0, 44)
        Me.L2_Info.Name = "L2_Info"
        Me.L2_Info.Size = New System.Drawing.Size(316, 22)
        Me.L2_Info.TabIndex = 52
        Me.L2_Info.TabStop = True
        Me.L2_Info.Text = "L2_Info"
        Me.L2_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L2_Info.Visible = False
        '
        'BerechnungPanel
        '
        Me.BerechnungPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.BerechnungPanel.Controls.Add(Me.TabBe)
        Me.BerechnungPanel.Controls.Add(Me.TabBerKopie)
        Me.BerechnungPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BerechnungPanel.Location = New System.Drawing.Point(0, 194)
        Me.BerechnungPanel.Name = "BerechnungPanel"
        Me.BerechnungPanel.Size = New System.Drawing.Size(316, 266)
        Me.BerechnungPanel.TabIndex = 51
        Me.BerechnungPanel.Visible = False
        '
        'TabBe
        '
        Me.TabBe.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabBe.Controls.Add(Me.TabBeRu)
        Me.TabBe.Controls.Add(Me.TabBeRo)
        Me.TabBe.Controls.Add(Me.TabBeFl)
        Me.TabBe.Controls.Add(Me.TabBeVk)
        Me.TabBe.Controls.Add(Me.TabBeSk)
        Me.TabBe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TabBe.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TabBe.ImageList = Me.TabImageList
        Me.TabBe.ItemSize = New System.Drawing.Size(40, 40)
        Me.TabBe.Location = New System.Drawing.Point(0, 6)
        Me.TabBe.Margin = New System.Windows.Forms.Padding(0)
        Me.TabBe.Name = "TabBe"
        Me.TabBe.Padding = New System.Drawing.Point(4, 3)
        Me.TabBe.SelectedIndex = 0
        Me.TabBe.ShowToolTips = True
        Me.TabBe.Size = New System.Drawing.Size(316, 224)
        Me.TabBe.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabBe.TabIndex = 50
        Me.TabBe.TabStop = False
        '
        'TabBeRu
        '
        Me.TabBeRu.BackColor = System.Drawing.Color.White
        Me.TabBeRu.BackgroundImage = My.Resources.Resources.DwgEditBerchRd
        Me.TabBeRu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TabBeRu.Controls.Add(Me.E_Rd_2)
        Me.TabBeRu.Controls.Add(Me.E_Rd_1)
        Me.TabBeRu.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabBeRu.ImageIndex = 0
        Me.TabBeRu.Location = New System.Drawing.Point(4, 44)
        Me.TabBeRu.Margin = New System.Windows.Forms.Padding(0)
        Me.TabBeRu.Name = "TabBeRu"
        Me.TabBeRu.Size = New System.Drawing.Size(308, 176)
        Me.TabBeRu.TabIndex = 1
        '
        'E_Rd_2
        '
        Me.E_Rd_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_Rd_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Rd_2.DecimalPlaces = 3
        Me.E_Rd_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Rd_2.Location = New System.Drawing.Point(195, 123)
        Me.E_Rd_2.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Rd_2.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.E_Rd_2.Name = "E_Rd_2"
        Me.E_Rd_2.Size = New System.Drawing.Size(70, 17)
        Me.E_Rd_2.TabIndex = 1
        Me.E_Rd_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.E_Rd_2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'E_Rd_1
        '
        Me.E_Rd_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_Rd_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Rd_1.DecimalPlaces = 3
        Me.E_Rd_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Rd_1.Location = New System.Drawing.Point(4, 135)
        Me.E_Rd_1.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Rd_1.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.E_Rd_1.Name = "E_Rd_1"
        Me.E_Rd_1.Size = New System.Drawing.Size(70, 17)
        Me.E_Rd_1.TabIndex = 0
        Me.E_Rd_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.E_Rd_1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TabBeRo
        '
        Me.TabBeRo.BackColor = System.Drawing.Color.White
        Me.TabBeRo.BackgroundImage = My.Resources.Resources.DwgEditBerchRo
        Me.TabBeRo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TabBeRo.Controls.Add(Me.E_Ro_3)
        Me.TabBeRo.Controls.Add(Me.E_Ro_4)
        Me.TabBeRo.Controls.Add(Me.E_Ro_1)
        Me.TabBeRo.Controls.Add(Me.E_Ro_2)
        Me.TabBeRo.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabBeRo.ImageIndex = 1
        Me.TabBeRo.Location = New System.Drawing.Point(4, 44)
        Me.TabBeRo.Margin = New System.Windows.Forms.Padding(0)
        Me.TabBeRo.Name = "TabBeRo"
        Me.TabBeRo.Size = New System.Drawing.Size(308, 176)
        Me.TabBeRo.TabIndex = 3
        '
        'E_Ro_3
        '
        Me.E_Ro_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_Ro_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Ro_3.DecimalPlaces = 3
        Me.E_Ro_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Ro_3.Location = New System.Drawing.Point(3, 60)
        Me.E_Ro_3.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Ro_3.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.E_Ro_3.Name = "E_Ro_3"
        Me.E_Ro_3.Size = New System.Drawing.Size(70, 17)
        Me.E_Ro_3.TabIndex = 0
        Me.E_Ro_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.E_Ro_3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'E_Ro_4
        '
        Me.E_Ro_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_Ro_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Ro_4.DecimalPlaces = 3
        Me.E_Ro_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Ro_4.Location = New System.Drawing.Point(222, 115)
        Me.E_Ro_4.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Ro_4.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.E_Ro_4.Name = "E_Ro_4"
        Me.E_Ro_4.Size = New System.Drawing.Size(70, 17)
        Me.E_Ro_4.TabIndex = 3
        Me.E_Ro_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.E_Ro_4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'E_Ro_1
        '
        Me.E_Ro_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_Ro_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Ro_1.DecimalPlaces = 3
        Me.E_Ro_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Ro_1.Location = New System.Drawing.Point(5, 139)
        Me.E_Ro_1.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Ro_1.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.E_Ro_1.Name = "E_Ro_1"
        Me.E_Ro_1.Size = New System.Drawing.Size(70, 17)
        Me.E_Ro_1.TabIndex = 2
        Me.E_Ro_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.E_Ro_1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'E_Ro_2
        '
        Me.E_Ro_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_Ro_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Ro_2.DecimalPlaces = 3
        Me.E_Ro_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Ro_2.Location = New System.Drawing.Point(41, 115)
        Me.E_Ro_2.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Ro_2.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.E_Ro_2.Name = "E_Ro_2"
        Me.E_Ro_2.Size = New System.Drawing.Size(70, 17)
        Me.E_Ro_2.TabIndex = 1
        Me.E_Ro_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.E_Ro_2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TabBeFl
        '
        Me.TabBeFl.BackColor = System.Drawing.Color.White
        Me.TabBeFl.BackgroundImage = My.Resources.Resources.DwgEditBerchFl
        Me.TabBeFl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TabBeFl.Controls.Add(Me.E_Fl_3)
        Me.TabBeFl.Controls.Add(Me.E_Fl_2)
        Me.TabBeFl.Controls.Add(Me.E_Fl_1)
        Me.TabBeFl.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabBeFl.ImageIndex = 2
        Me.TabBeFl.Location = New System.Drawing.Point(4, 44)
        Me.TabBeFl.Margin = New System.Windows.Forms.Padding(0)
        Me.TabBeFl.Name = "TabBeFl"
        Me.TabBeFl.Size = New System.Drawing.Size(308, 176)
        Me.TabBeFl.TabIndex = 5
        '
        'E_Fl_3
        '
        Me.E_Fl_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_Fl_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Fl_3.DecimalPlaces = 3
        Me.E_Fl_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Fl_3.Location = New System.Drawing.Point(188, 126)
        Me.E_Fl_3.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Fl_3.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.E_Fl_3.Name = "E_Fl_3"
        Me.E_Fl_3.Size = New System.Drawing.Size(70, 17)
        Me.E_Fl_3.TabIndex = 2
        Me.E_Fl_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'E_Fl_2
        '
        Me.E_Fl_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_Fl_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Fl_2.DecimalPlaces = 3
        Me.E_Fl_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Fl_2.Location = New System.Drawing.Point(4, 135)
        Me.E_Fl_2.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Fl_2.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.E_Fl_2.Name = "E_Fl_2"
        Me.E_Fl_2.Size = New System.Drawing.Size(70, 17)
        Me.E_Fl_2.TabIndex = 1
        Me.E_Fl_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'E_Fl_1
        '
        Me.E_Fl_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_Fl_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Fl_1.DecimalPlaces = 3
        Me.E_Fl_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Fl_1.Location = New System.Drawing.Point(3, 36)
        Me.E_Fl_1.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Fl_1.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.E_Fl_1.Name = "E_Fl_1"
        Me.E_Fl_1.Size = New System.Drawing.Size(70, 17)
        Me.E_Fl_1.TabIndex = 0
        Me.E_Fl_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabBeVk
        '
        Me.TabBeVk.BackColor = System.Drawing.Color.White
        Me.TabBeVk.BackgroundImage = My.Resources.Resources.DwgEditBerchVK
        Me.TabBeVk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TabBeVk.Controls.Add(Me.E_Vk_2)
        Me.TabBeVk.Controls.Add(Me.E_Vk_1)
        Me.TabBeVk.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabBeVk.ImageIndex = 3
        Me.TabBeVk.Location = New System.Drawing.Point(4, 44)
        Me.TabBeVk.Margin = New System.Windows.Forms.Padding(0)
        Me.TabBeVk.Name = "TabBeVk"
        Me.TabBeVk.Size = New System.Drawing.Size(308, 176)
        Me.TabBeVk.TabIndex = 2
        '
        'E_Vk_2
        '
        Me.E_Vk_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_Vk_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Vk_2.DecimalPlaces = 3
        Me.E_Vk_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Vk_2.Location = New System.Drawing.Point(184, 146)
        Me.E_Vk_2.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Vk_2.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.E_Vk_2.Name = "E_Vk_2"
        Me.E_Vk_2.Size = New System.Drawing.Size(70, 17)
        Me.E_Vk_2.TabIndex = 1
        Me.E_Vk_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'E_Vk_1
        '
        Me.E_Vk_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_Vk_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Vk_1.DecimalPlaces = 3
        Me.E_Vk_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Vk_1.Location = New System.Drawing.Point(0, 89)
        Me.E_Vk_1.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Vk_1.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.E_Vk_1.Name = "E_Vk_1"
        Me.E_Vk_1.Size = New System.Drawing.Size(70, 17)
        Me.E_Vk_1.TabIndex = 0
        Me.E_Vk_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabBeSk
        '
        Me.TabBeSk.BackColor = System.Drawing.Color.White
        Me.TabBeSk.BackgroundImage = My.Resources.Resources.DwgEditBerchSk
        Me.TabBeSk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TabBeSk.Controls.Add(Me.E_Sk_1)
        Me.TabBeSk.Controls.Add(Me.E_Sk_2)
        Me.TabBeSk.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabBeSk.ImageIndex = 4
        Me.TabBeSk.Location = New System.Drawing.Point(4, 44)
        Me.TabBeSk.Margin = New System.Windows.Forms.Padding(0)
        Me.TabBeSk.Name = "TabBeSk"
        Me.TabBeSk.Size = New System.Drawing.Size(308, 176)
        Me.TabBeSk.TabIndex = 4
        '
        'E_Sk_1
        '
        Me.E_Sk_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_Sk_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Sk_1.DecimalPlaces = 3
        Me.E_Sk_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Sk_1.Location = New System.Drawing.Point(4, 142)
        Me.E_Sk_1.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Sk_1.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.E_Sk_1.Name = "E_Sk_1"
        Me.E_Sk_1.Size = New System.Drawing.Size(70, 17)
        Me.E_Sk_1.TabIndex = 0
        Me.E_Sk_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'E_Sk_2
        '
        Me.E_Sk_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_Sk_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Sk_2.DecimalPlaces = 3
        Me.E_Sk_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Sk_2.Location = New System.Drawing.Point(182, 134)
        Me.E_Sk_2.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Sk_2.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.E_Sk_2.Name = "E_Sk_2"
        Me.E_Sk_2.Size = New System.Drawing.Size(70, 17)
        Me.E_Sk_2.TabIndex = 1
        Me.E_Sk_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabImageList
        '
        Me.TabImageList.ImageStream = CType(resources.GetObject("TabImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.TabImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.TabImageList.Images.SetKeyName(0, "01_MatRu.gif")
        Me.TabImageList.Images.SetKeyName(1, "02_MatRo.gif")
        Me.TabImageList.Images.SetKeyName(2, "03_MatFL.gif")
        Me.TabImageList.Images.SetKeyName(3, "04_MatVk.gif")
        Me.TabImageList.Images.SetKeyName(4, "05_MatSk.gif")
        '
        'TabBerKopie
        '
        Me.TabBerKopie.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TabBerKopie.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TabBerKopie.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TabBerKopie.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TabBerKopie.Image = My.Resources.Resources.mnuDoppelPfeilNachLinks
        Me.TabBerKopie.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TabBerKopie.Location = New System.Drawing.Point(0, 230)
        Me.TabBerKopie.Name = "TabBerKopie"
        Me.TabBerKopie.Size = New System.Drawing.Size(316, 36)
        Me.TabBerKopie.TabIndex = 0
        Me.TabBerKopie.Text = "TabBerKopie"
        Me.TabBerKopie.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TabBerKopie.UseVisualStyleBackColor = False
        '
        'mnuL2
        '
        Me.mnuL2.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.mnuL2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuL2Weiter, Me.mnuL2LöschenWeiter, Me.mnuL2Kopieren, Me.mnuL2Öffnen})
        Me.mnuL2.Location = New System.Drawing.Point(0, 0)
        Me.mnuL2.Name = "mnuL2"
        Me.mnuL2.Padding = New System.Windows.Forms.Padding(0)
        Me.mnuL2.ShowItemToolTips = True
        Me.mnuL2.Size = New System.Drawing.Size(316, 44)
        Me.mnuL2.TabIndex = 48
        Me.mnuL2.Text = "MenuStrip1"
        '
        'mnuL2Weiter
        '
        Me.mnuL2Weiter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuL2Weiter.Image = My.Resources.Resources.mnuPfeilNachunten
        Me.mnuL2Weiter.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuL2Weiter.Margin = New System.Windows.Forms.Padding(5)
        Me.mnuL2Weiter.Name = "mnuL2Weiter"
        Me.mnuL2Weiter.Padding = New System.Windows.Forms.Padding(3)
        Me.mnuL2Weiter.Size = New System.Drawing.Size(34, 34)
        Me.mnuL2Weiter.Text = "mnuL2Weiter"
        Me.mnuL2Weiter.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'mnuL2LöschenWeiter
        '
        Me.mnuL2LöschenWeiter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuL2LöschenWeiter.Image = My.Resources.Resources.mnuPfeilNachUntenKreuz
        Me.mnuL2LöschenWeiter.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuL2LöschenWeiter.Margin = New System.Windows.Forms.Padding(5)
        Me.mnuL2LöschenWeiter.Name = "mnuL2LöschenWeiter"
        Me.mnuL2LöschenWeiter.Padding = New System.Windows.Forms.Padding(3)
        Me.mnuL2LöschenWeiter.Size = New System.Drawing.Size(34, 34)
        Me.mnuL2LöschenWeiter.Text = "mnuL2LöschenWeiter"
        Me.mnuL2LöschenWeiter.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'mnuL2Kopieren
        '
        Me.mnuL2Kopieren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuL2Kopieren.Image = My.Resources.Resources.mnuDoppelPfeilNachLinks
        Me.mnuL2Kopieren.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuL2Kopieren.Margin = New System.Windows.Forms.Padding(5)
        Me.mnuL2Kopieren.Name = "mnuL2Kopieren"
        Me.mnuL2Kopieren.Padding = New System.Windows.Forms.Padding(3)
        Me.mnuL2Kopieren.Size = New System.Drawing.Size(34, 34)
        Me.mnuL2Kopieren.Text = "mnuL2Kopieren"
        Me.mnuL2Kopieren.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'mnuL2Öffnen
        '
        Me.mnuL2Öffnen.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuL2Öffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuL2Öffnen.Image = My.Resources.Resources.mnuTsOpen
        Me.mnuL2Öffnen.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuL2Öffnen.Margin = New System.Windows.Forms.Padding(5)
        Me.mnuL2Öffnen.Name = "mnuL2Öffnen"
        Me.mnuL2Öffnen.Padding = New System.Windows.Forms.Padding(3)
        Me.mnuL2Öffnen.Size = New System.Drawing.Size(34, 34)
        Me.mnuL2Öffnen.Text = "mnuL2Öffnen"
        Me.mnuL2Öffnen.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'OpInfoNicht
        '
        Me.OpInfoNicht.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OpInfoNicht.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OpInfoNicht.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.OpInfoNicht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OpInfoNicht.ForeColor = System.Drawing.Color.Black
        Me.OpInfoNicht.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OpInfoNicht.Location = New System.Drawing.Point(0, 460)
        Me.OpInfoNicht.Margin = New System.Windows.Forms.Padding(0)
        Me.OpInfoNicht.Name = "OpInfoNicht"
        Me.OpInfoNicht.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.OpInfoNicht.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpInfoNicht.Size = New System.Drawing.Size(316, 23)
        Me.OpInfoNicht.TabIndex = 152
        Me.OpInfoNicht.TabStop = False
        Me.OpInfoNicht.Text = "OpInfoNicht"
        Me.OpInfoNicht.UseVisualStyleBackColor = False
        '
        'OpZuDatenAnz
        '
        Me.OpZuDatenAnz.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OpZuDatenAnz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OpZuDatenAnz.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.OpZuDatenAnz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OpZuDatenAnz.ForeColor = System.Drawing.Color.Black
        Me.OpZuDatenAnz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OpZuDatenAnz.Location = New System.Drawing.Point(0, 483)
        Me.OpZuDatenAnz.Margin = New System.Windows.Forms.Padding(0)
        Me.OpZuDatenAnz.Name = "OpInfoNicht"
        Me.OpZuDatenAnz.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.OpZuDatenAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpZuDatenAnz.Size = New System.Drawing.Size(316, 23)
        Me.OpZuDatenAnz.TabIndex = 153
        Me.OpZuDatenAnz.TabStop = False
        Me.OpZuDatenAnz.Text = "OpInfoNicht"
        Me.OpZuDatenAnz.UseVisualStyleBackColor = False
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
        Me.PanelInfo.Size = New System.Drawing.Size(713, 506)
        Me.PanelInfo.TabIndex = 50
        Me.PanelInfo.Visible = False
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
        Me.InfoNicht.Location = New System.Drawing.Point(6, 477)
        Me.InfoNicht.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoNicht.Name = "InfoNicht"
        Me.InfoNicht.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
        Me.InfoNicht.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoNicht.Size = New System.Drawing.Size(577, 23)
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
        Me.Info.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Info.ForeColor = System.Drawing.Color.Black
        Me.Info.Location = New System.Drawing.Point(6, 44)
        Me.Info.Multiline = True
        Me.Info.Name = "Info"
        Me.Info.ReadOnly = True
        Me.Info.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Info.Size = New System.Drawing.Size(701, 427)
        Me.Info.TabIndex = 52
        Me.Info.WordWrap = False
        '
        'InfoOK
        '
        Me.InfoOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.InfoOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoOK.Location = New System.Drawing.Point(608, 477)
        Me.InfoOK.Name = "InfoOK"
        Me.InfoOK.Size = New System.Drawing.Size(99, 23)
        Me.InfoOK.TabIndex = 51
        Me.InfoOK.Text = "OK"
        Me.InfoOK.UseVisualStyleBackColor = False
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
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
        'DwgDatenEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(713, 534)
        Me.Controls.Add(Me.PanelInfo)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.mnuL2
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DwgDatenEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "DwgDatenEditor"
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        Me.SC1.Panel2.PerformLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        CType(Me.L1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BerechnungPanel.ResumeLayout(False)
        Me.TabBe.ResumeLayout(False)
        Me.TabBeRu.ResumeLayout(False)
        CType(Me.E_Rd_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_Rd_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabBeRo.ResumeLayout(False)
        CType(Me.E_Ro_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_Ro_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_Ro_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_Ro_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabBeFl.ResumeLayout(False)
        CType(Me.E_Fl_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_Fl_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_Fl_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabBeVk.ResumeLayout(False)
        CType(Me.E_Vk_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_Vk_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabBeSk.ResumeLayout(False)
        CType(Me.E_Sk_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_Sk_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuL2.ResumeLayout(False)
        Me.mnuL2.PerformLayout()
        Me.PanelInfo.ResumeLayout(False)
        Me.PanelInfo.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
