Partial Class ProjektVerwaltung
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProjektVerwaltung))
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SC2 = New System.Windows.Forms.SplitContainer()
        Me.SC3 = New System.Windows.Forms.SplitContainer()
        Me.VSB_TSC = New System.Windows.Forms.ToolStripContainer()
        Me.VorSchauBild = New System.Windows.Forms.PictureBox()
        Me.VSB_TS = New System.Windows.Forms.ToolStrip()
        Me.TS_VSB_Erstellen = New System.Windows.Forms.ToolStripButton()
        Me.TS_VSB_Löschen = New System.Windows.Forms.ToolStripButton()
        Me.TS_VSB_Einstellugen = New System.Windows.Forms.ToolStripButton()
        Me.L0_TSC = New System.Windows.Forms.ToolStripContainer()
        Me.L0 = New System.Windows.Forms.TreeView()
        Me.L0_Ts = New System.Windows.Forms.ToolStrip()
        Me.L0_Ts_NeuesProjekt = New System.Windows.Forms.ToolStripButton()
        Me.L0_Ts_NeueProjektEbene = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.L0_Ts_Umbenennen = New System.Windows.Forms.ToolStripButton()
        Me.L0_Ts_Löschen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.L0_Ts_ProjektPfadÄndern = New System.Windows.Forms.ToolStripButton()
        Me.L0_Ts_Download = New System.Windows.Forms.ToolStripButton()
        Me.L0Meldung = New System.Windows.Forms.Label()
        Me.L1_TSC = New System.Windows.Forms.ToolStripContainer()
        Me.L1 = New System.Windows.Forms.DataGridView()
        Me.L1_Ts = New System.Windows.Forms.ToolStrip()
        Me.L1_Ts_Öffnen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_Schließen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_Umbenennen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_Löschen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_TSS1 = New System.Windows.Forms.ToolStripSeparator()
        Me.L1_Ts_DWT = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_Kopieren = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_Anlegen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_BaugruppeAnlegen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_TSS2 = New System.Windows.Forms.ToolStripSeparator()
        Me.L1_Ts_KonstruktionsElementHinzu = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_KonstruktionsElementAktualisieren = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_TSS3 = New System.Windows.Forms.ToolStripSeparator()
        Me.L1_Ts_Einfügen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_EinfügenMB = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_TSS4 = New System.Windows.Forms.ToolStripSeparator()
        Me.L1_Ts_Edit = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_TSS5 = New System.Windows.Forms.ToolStripSeparator()
        Me.L1_Ts_Suchen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_3dDruck = New System.Windows.Forms.ToolStripButton()
        Me.L1Meldung = New System.Windows.Forms.Label()
        Me.L1_CMS_NurAktiveAnzeigen = New System.Windows.Forms.ToolStripMenuItem()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.TabOp = New System.Windows.Forms.TabControl()
        Me.TabOpSuchen = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.OpSuchWei = New System.Windows.Forms.Button()
        Me.OpSuchListe = New System.Windows.Forms.ComboBox()
        Me.OpSuchVor = New System.Windows.Forms.Button()
        Me.OpSuchNurSichtbare = New System.Windows.Forms.CheckBox()
        Me.TabOpVorschaubild = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.OP_GbHintergrundFarbe = New System.Windows.Forms.GroupBox()
        Me.OP_GbHintergrundFarbe0 = New System.Windows.Forms.RadioButton()
        Me.OP_GbHintergrundFarbe3 = New System.Windows.Forms.RadioButton()
        Me.OP_GbHintergrundFarbe1 = New System.Windows.Forms.RadioButton()
        Me.OP_GbHintergrundFarbe2 = New System.Windows.Forms.RadioButton()
        Me.OP_GbVisualStile = New System.Windows.Forms.GroupBox()
        Me.WieAngezeigt4 = New System.Windows.Forms.RadioButton()
        Me.WieAngezeigt0 = New System.Windows.Forms.RadioButton()
        Me.WieAngezeigt3 = New System.Windows.Forms.RadioButton()
        Me.WieAngezeigt1 = New System.Windows.Forms.RadioButton()
        Me.WieAngezeigt2 = New System.Windows.Forms.RadioButton()
        Me.ZoomGrenzen = New System.Windows.Forms.CheckBox()
        Me.ListeLayout = New System.Windows.Forms.ListBox()
        Me.NurModel = New System.Windows.Forms.CheckBox()
        Me.TabOpProgramm = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.OP_Programm_3dDruckerPfad = New System.Windows.Forms.TextBox()
        Me.OP_Programm_3dDruckerV = New System.Windows.Forms.Button()
        Me.OP_Programm_3dDruckerT = New System.Windows.Forms.Label()
        Me.OP_IconGröße_T = New System.Windows.Forms.Label()
        Me.OP_IconGröße = New System.Windows.Forms.TrackBar()
        Me.XDWGFADECTL = New System.Windows.Forms.TrackBar()
        Me.XDWGFADECTL_text = New System.Windows.Forms.Label()
        Me.OP_BildEin = New System.Windows.Forms.CheckBox()
        Me.OP_VerzeichnissEin = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabOpSpalten = New System.Windows.Forms.TabPage()
        Me.L2 = New System.Windows.Forms.DataGridView()
        Me.SP1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SP2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SP3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L2_T = New System.Windows.Forms.Label()
        Me.L2_Ts = New System.Windows.Forms.ToolStrip()
        Me.L2_TsAlleEin = New System.Windows.Forms.ToolStripButton()
        Me.L2_TsAlleAus = New System.Windows.Forms.ToolStripButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.L1_AufDatenAusrichten = New System.Windows.Forms.RadioButton()
        Me.L1_AufKopfAusrichten = New System.Windows.Forms.RadioButton()
        Me.TabOpDatenbank = New System.Windows.Forms.TabPage()
        Me.OP_DatenInfo = New System.Windows.Forms.ListBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.moBild = New System.Windows.Forms.Panel()
        Me.moBild3 = New System.Windows.Forms.RadioButton()
        Me.moBild1 = New System.Windows.Forms.RadioButton()
        Me.moBild2 = New System.Windows.Forms.RadioButton()
        Me.mo_OK = New System.Windows.Forms.Button()
        Me.moCad1 = New System.Windows.Forms.RadioButton()
        Me.moCad2 = New System.Windows.Forms.RadioButton()
        Me.TabOpDateien = New System.Windows.Forms.TabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.OP_dateien_WB6 = New System.Windows.Forms.Button()
        Me.Wahl_0 = New System.Windows.Forms.CheckBox()
        Me.OP_dateien_WB5 = New System.Windows.Forms.Button()
        Me.Wahl_2 = New System.Windows.Forms.CheckBox()
        Me.OP_dateien_WB4 = New System.Windows.Forms.Button()
        Me.Wahl_3 = New System.Windows.Forms.CheckBox()
        Me.OP_dateien_WB3 = New System.Windows.Forms.Button()
        Me.Wahl_1 = New System.Windows.Forms.CheckBox()
        Me.OP_dateien_WB2 = New System.Windows.Forms.Button()
        Me.Wahl_4 = New System.Windows.Forms.CheckBox()
        Me.OP_dateien_WB1 = New System.Windows.Forms.Button()
        Me.Wahl_5 = New System.Windows.Forms.CheckBox()
        Me.OP_dateien_WB0 = New System.Windows.Forms.Button()
        Me.Wahl_6 = New System.Windows.Forms.CheckBox()
        Me.OP_DateienInfo = New System.Windows.Forms.ListBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.OP_ProjektPfadÖffnen = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.BereinigungStart = New System.Windows.Forms.Button()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.DWL_VerzeichnisPrüfen = New System.IO.FileSystemWatcher()
        Me.DBL_VerzeichnisPrüfen = New System.IO.FileSystemWatcher()
        Me.DWL_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.L1_S = New System.Windows.Forms.DataGridViewImageColumn()
        Me.L1_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_DateiNamen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadBezeichnung1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadBezeichnung2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadZeichnungsNamen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadErstellerNamen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadErstellDatum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadWaermebehandlung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadOberflaeche = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadMassstab = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadWerkstoff = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadGewicht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_Bemerkung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.SC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC2.Panel1.SuspendLayout()
        Me.SC2.Panel2.SuspendLayout()
        Me.SC2.SuspendLayout()
        CType(Me.SC3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC3.Panel1.SuspendLayout()
        Me.SC3.Panel2.SuspendLayout()
        Me.SC3.SuspendLayout()
        Me.VSB_TSC.ContentPanel.SuspendLayout()
        Me.VSB_TSC.TopToolStripPanel.SuspendLayout()
        Me.VSB_TSC.SuspendLayout()
        CType(Me.VorSchauBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.VSB_TS.SuspendLayout()
        Me.L0_TSC.ContentPanel.SuspendLayout()
        Me.L0_TSC.TopToolStripPanel.SuspendLayout()
        Me.L0_TSC.SuspendLayout()
        Me.L0_Ts.SuspendLayout()
        Me.L1_TSC.ContentPanel.SuspendLayout()
        Me.L1_TSC.TopToolStripPanel.SuspendLayout()
        Me.L1_TSC.SuspendLayout()
        CType(Me.L1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.L1_Ts.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.TabOp.SuspendLayout()
        Me.TabOpSuchen.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabOpVorschaubild.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.OP_GbHintergrundFarbe.SuspendLayout()
        Me.OP_GbVisualStile.SuspendLayout()
        Me.TabOpProgramm.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.OP_IconGröße, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XDWGFADECTL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabOpSpalten.SuspendLayout()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.L2_Ts.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.TabOpDatenbank.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.moBild.SuspendLayout()
        Me.TabOpDateien.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        CType(Me.DWL_VerzeichnisPrüfen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBL_VerzeichnisPrüfen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SC2
        '
        Me.SC2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SC2.Location = New System.Drawing.Point(0, 0)
        Me.SC2.Name = "SC2"
        '
        'SC2.Panel1
        '
        Me.SC2.Panel1.Controls.Add(Me.SC3)
        '
        'SC2.Panel2
        '
        Me.SC2.Panel2.BackColor = System.Drawing.Color.White
        Me.SC2.Panel2.Controls.Add(Me.L1_TSC)
        Me.SC2.Panel2.Controls.Add(Me.L1Meldung)
        Me.SC2.Size = New System.Drawing.Size(837, 471)
        Me.SC2.SplitterDistance = 251
        Me.SC2.TabIndex = 53
        '
        'SC3
        '
        Me.SC3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SC3.Location = New System.Drawing.Point(0, 0)
        Me.SC3.Name = "SC3"
        Me.SC3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SC3.Panel1
        '
        Me.SC3.Panel1.BackColor = System.Drawing.Color.White
        Me.SC3.Panel1.Controls.Add(Me.VSB_TSC)
        Me.SC3.Panel1.Padding = New System.Windows.Forms.Padding(5)
        '
        'SC3.Panel2
        '
        Me.SC3.Panel2.Controls.Add(Me.L0_TSC)
        Me.SC3.Panel2.Controls.Add(Me.L0Meldung)
        Me.SC3.Size = New System.Drawing.Size(251, 471)
        Me.SC3.SplitterDistance = 300
        Me.SC3.TabIndex = 79
        '
        'VSB_TSC
        '
        '
        'VSB_TSC.ContentPanel
        '
        Me.VSB_TSC.ContentPanel.Controls.Add(Me.VorSchauBild)
        Me.VSB_TSC.ContentPanel.Size = New System.Drawing.Size(241, 265)
        Me.VSB_TSC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VSB_TSC.Location = New System.Drawing.Point(5, 5)
        Me.VSB_TSC.Name = "VSB_TSC"
        Me.VSB_TSC.Size = New System.Drawing.Size(241, 290)
        Me.VSB_TSC.TabIndex = 80
        Me.VSB_TSC.Text = "ToolStripContainer1"
        '
        'VSB_TSC.TopToolStripPanel
        '
        Me.VSB_TSC.TopToolStripPanel.Controls.Add(Me.VSB_TS)
        '
        'VorSchauBild
        '
        Me.VorSchauBild.BackColor = System.Drawing.Color.White
        Me.VorSchauBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VorSchauBild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VorSchauBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VorSchauBild.Location = New System.Drawing.Point(0, 0)
        Me.VorSchauBild.Margin = New System.Windows.Forms.Padding(5)
        Me.VorSchauBild.Name = "VorSchauBild"
        Me.VorSchauBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VorSchauBild.Size = New System.Drawing.Size(241, 265)
        Me.VorSchauBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.VorSchauBild.TabIndex = 78
        Me.VorSchauBild.TabStop = False
        '
        'VSB_TS
        '
        Me.VSB_TS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.VSB_TS.Dock = System.Windows.Forms.DockStyle.None
        Me.VSB_TS.ImageScalingSize = New System.Drawing.Size(10, 10)
        Me.VSB_TS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_VSB_Erstellen, Me.TS_VSB_Löschen, Me.TS_VSB_Einstellugen})
        Me.VSB_TS.Location = New System.Drawing.Point(0, 0)
        Me.VSB_TS.Name = "VSB_TS"
        Me.VSB_TS.Padding = New System.Windows.Forms.Padding(0)
        Me.VSB_TS.Size = New System.Drawing.Size(241, 25)
        Me.VSB_TS.Stretch = True
        Me.VSB_TS.TabIndex = 79
        '
        'TS_VSB_Erstellen
        '
        Me.TS_VSB_Erstellen.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TS_VSB_Erstellen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS_VSB_Erstellen.Image = My.Resources.Resources.mnuTsVorschau
        Me.TS_VSB_Erstellen.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_VSB_Erstellen.Name = "TS_VSB_Erstellen"
        Me.TS_VSB_Erstellen.Size = New System.Drawing.Size(23, 22)
        Me.TS_VSB_Erstellen.Text = "L0_Ts_Download"
        '
        'TS_VSB_Löschen
        '
        Me.TS_VSB_Löschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS_VSB_Löschen.Image = My.Resources.Resources.mnuPV_loeschen
        Me.TS_VSB_Löschen.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_VSB_Löschen.Margin = New System.Windows.Forms.Padding(2)
        Me.TS_VSB_Löschen.Name = "TS_VSB_Löschen"
        Me.TS_VSB_Löschen.Size = New System.Drawing.Size(23, 21)
        Me.TS_VSB_Löschen.Text = "L0_Ts_Löschen"
        '
        'TS_VSB_Einstellugen
        '
        Me.TS_VSB_Einstellugen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS_VSB_Einstellugen.Image = My.Resources.Resources.mnuTsPosStkEig
        Me.TS_VSB_Einstellugen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TS_VSB_Einstellugen.Name = "TS_VSB_Einstellugen"
        Me.TS_VSB_Einstellugen.Size = New System.Drawing.Size(23, 22)
        Me.TS_VSB_Einstellugen.Text = "ToolStripButton1"
        '
        'L0_TSC
        '
        '
        'L0_TSC.ContentPanel
        '
        Me.L0_TSC.ContentPanel.Controls.Add(Me.L0)
        Me.L0_TSC.ContentPanel.Size = New System.Drawing.Size(251, 118)
        Me.L0_TSC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L0_TSC.Location = New System.Drawing.Point(0, 22)
        Me.L0_TSC.Name = "L0_TSC"
        Me.L0_TSC.Size = New System.Drawing.Size(251, 145)
        Me.L0_TSC.TabIndex = 79
        Me.L0_TSC.Text = "ToolStripContainer1"
        '
        'L0_TSC.TopToolStripPanel
        '
        Me.L0_TSC.TopToolStripPanel.Controls.Add(Me.L0_Ts)
        '
        'L0
        '
        Me.L0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L0.FullRowSelect = True
        Me.L0.HideSelection = False
        Me.L0.Indent = 5
        Me.L0.ItemHeight = 18
        Me.L0.LineColor = System.Drawing.Color.Silver
        Me.L0.Location = New System.Drawing.Point(0, 0)
        Me.L0.Margin = New System.Windows.Forms.Padding(0)
        Me.L0.Name = "L0"
        Me.L0.Size = New System.Drawing.Size(251, 118)
        Me.L0.TabIndex = 54
        '
        'L0_Ts
        '
        Me.L0_Ts.AllowMerge = False
        Me.L0_Ts.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.L0_Ts.Dock = System.Windows.Forms.DockStyle.None
        Me.L0_Ts.ImageScalingSize = New System.Drawing.Size(10, 10)
        Me.L0_Ts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.L0_Ts_NeuesProjekt, Me.L0_Ts_NeueProjektEbene, Me.ToolStripSeparator7, Me.L0_Ts_Umbenennen, Me.L0_Ts_Löschen, Me.ToolStripSeparator6, Me.L0_Ts_ProjektPfadÄndern, Me.L0_Ts_Download})
        Me.L0_Ts.Location = New System.Drawing.Point(0, 0)
        Me.L0_Ts.Name = "L0_Ts"
        Me.L0_Ts.Padding = New System.Windows.Forms.Padding(0)
        Me.L0_Ts.Size = New System.Drawing.Size(251, 27)
        Me.L0_Ts.Stretch = True
        Me.L0_Ts.TabIndex = 78
        Me.L0_Ts.Text = "L0_Ts"
        '
        'L0_Ts_NeuesProjekt
        '
        Me.L0_Ts_NeuesProjekt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L0_Ts_NeuesProjekt.Image = My.Resources.Resources.mnuTsNeuesProjekt
        Me.L0_Ts_NeuesProjekt.ImageTransparentColor = System.Drawing.Color.White
        Me.L0_Ts_NeuesProjekt.Margin = New System.Windows.Forms.Padding(2)
        Me.L0_Ts_NeuesProjekt.Name = "L0_Ts_NeuesProjekt"
        Me.L0_Ts_NeuesProjekt.Size = New System.Drawing.Size(23, 23)
        Me.L0_Ts_NeuesProjekt.Text = "L0_Ts_NeuesProjekt"
        '
        'L0_Ts_NeueProjektEbene
        '
        Me.L0_Ts_NeueProjektEbene.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L0_Ts_NeueProjektEbene.Image = My.Resources.Resources.mnuTsNeueProjektEbene
        Me.L0_Ts_NeueProjektEbene.ImageTransparentColor = System.Drawing.Color.White
        Me.L0_Ts_NeueProjektEbene.Margin = New System.Windows.Forms.Padding(2)
        Me.L0_Ts_NeueProjektEbene.Name = "L0_Ts_NeueProjektEbene"
        Me.L0_Ts_NeueProjektEbene.Size = New System.Drawing.Size(23, 23)
        Me.L0_Ts_NeueProjektEbene.Text = "L0_Ts_NeueProjektEbene"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 23)
        '
        'L0_Ts_Umbenennen
        '
        Me.L0_Ts_Umbenennen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L0_Ts_Umbenennen.Image = My.Resources.Resources.mnuTsUmbenennen
        Me.L0_Ts_Umbenennen.ImageTransparentColor = System.Drawing.Color.White
        Me.L0_Ts_Umbenennen.Margin = New System.Windows.Forms.Padding(2)
        Me.L0_Ts_Umbenennen.Name = "L0_Ts_Umbenennen"
        Me.L0_Ts_Umbenennen.Size = New System.Drawing.Size(23, 23)
        Me.L0_Ts_Umbenennen.Text = "L0_Ts_Umbenennen"
        '
        'L0_Ts_Löschen
        '
        Me.L0_Ts_Löschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L0_Ts_Löschen.Image = My.Resources.Resources.mnuPV_loeschen
        Me.L0_Ts_Löschen.ImageTransparentColor = System.Drawing.Color.White
        Me.L0_Ts_Löschen.Margin = New System.Windows.Forms.Padding(2)
        Me.L0_Ts_Löschen.Name = "L0_Ts_Löschen"
        Me.L0_Ts_Löschen.Size = New System.Drawing.Size(23, 23)
        Me.L0_Ts_Löschen.Text = "L0_Ts_Löschen"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 23)
        '
        'L0_Ts_ProjektPfadÄndern
        '
        Me.L0_Ts_ProjektPfadÄndern.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L0_Ts_ProjektPfadÄndern.Image = My.Resources.Resources.mnuTsPfadWechseln
        Me.L0_Ts_ProjektPfadÄndern.ImageTransparentColor = System.Drawing.Color.White
        Me.L0_Ts_ProjektPfadÄndern.Margin = New System.Windows.Forms.Padding(2)
        Me.L0_Ts_ProjektPfadÄndern.Name = "L0_Ts_ProjektPfadÄndern"
        Me.L0_Ts_ProjektPfadÄndern.Size = New System.Drawing.Size(23, 23)
        Me.L0_Ts_ProjektPfadÄndern.Text = "L0_Ts_ProjektPfadÄndern"
        '
        'L0_Ts_Download
        '
        Me.L0_Ts_Download.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.L0_Ts_Download.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L0_Ts_Download.Image = My.Resources.Resources.mnuTsOnlBib
        Me.L0_Ts_Download.ImageTransparentColor = System.Drawing.Color.White
        Me.L0_Ts_Download.Name = "L0_Ts_Download"
        Me.L0_Ts_Download.Size = New System.Drawing.Size(23, 24)
        Me.L0_Ts_Download.Text = "L0_Ts_Download"
        '
        'L0Meldung
        '
        Me.L0Meldung.BackColor = System.Drawing.Color.White
        Me.L0Meldung.Dock = System.Windows.Forms.DockStyle.Top
        Me.L0Meldung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L0Meldung.ForeColor = System.Drawing.Color.Red
        Me.L0Meldung.Location = New System.Drawing.Point(0, 0)
        Me.L0Meldung.Name = "L0Meldung"
        Me.L0Meldung.Size = New System.Drawing.Size(251, 22)
        Me.L0Meldung.TabIndex = 77
        Me.L0Meldung.Text = "L0Meldung"
        Me.L0Meldung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L1_TSC
        '
        '
        'L1_TSC.ContentPanel
        '
        Me.L1_TSC.ContentPanel.Controls.Add(Me.L1)
        Me.L1_TSC.ContentPanel.Size = New System.Drawing.Size(582, 444)
        Me.L1_TSC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L1_TSC.Location = New System.Drawing.Point(0, 0)
        Me.L1_TSC.Name = "L1_TSC"
        Me.L1_TSC.Size = New System.Drawing.Size(582, 471)
        Me.L1_TSC.TabIndex = 82
        Me.L1_TSC.Text = "ToolStripContainer1"
        '
        'L1_TSC.TopToolStripPanel
        '
        Me.L1_TSC.TopToolStripPanel.Controls.Add(Me.L1_Ts)
        Me.L1_TSC.TopToolStripPanel.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'L1
        '
        Me.L1.AllowUserToAddRows = False
        Me.L1.AllowUserToDeleteRows = False
        Me.L1.AllowUserToOrderColumns = True
        Me.L1.AllowUserToResizeColumns = False
        Me.L1.AllowUserToResizeRows = False
        Me.L1.BackgroundColor = System.Drawing.Color.White
        Me.L1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.L1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.L1_S, Me.L1_Index, Me.L1_DateiNamen, Me.L1_CadBezeichnung1, Me.L1_CadBezeichnung2, Me.L1_CadZeichnungsNamen, Me.L1_CadErstellerNamen, Me.L1_CadErstellDatum, Me.L1_CadWaermebehandlung, Me.L1_CadOberflaeche, Me.L1_CadMassstab, Me.L1_CadWerkstoff, Me.L1_CadGewicht, Me.L1_Bemerkung})
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.L1.GridColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L1.Location = New System.Drawing.Point(0, 0)
        Me.L1.Margin = New System.Windows.Forms.Padding(2)
        Me.L1.Name = "L1"
        Me.L1.ReadOnly = True
        Me.L1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L1.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.L1.RowHeadersVisible = False
        Me.L1.RowHeadersWidth = 45
        Me.L1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.L1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L1.ShowCellErrors = False
        Me.L1.ShowEditingIcon = False
        Me.L1.ShowRowErrors = False
        Me.L1.Size = New System.Drawing.Size(582, 444)
        Me.L1.TabIndex = 48
        '
        'L1_Ts
        '
        Me.L1_Ts.AllowMerge = False
        Me.L1_Ts.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.L1_Ts.Dock = System.Windows.Forms.DockStyle.None
        Me.L1_Ts.ImageScalingSize = New System.Drawing.Size(10, 10)
        Me.L1_Ts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.L1_Ts_Öffnen, Me.L1_Ts_Schließen, Me.L1_Ts_Umbenennen, Me.L1_Ts_Löschen, Me.L1_Ts_TSS1, Me.L1_Ts_DWT, Me.L1_Ts_Kopieren, Me.L1_Ts_Anlegen, Me.L1_Ts_BaugruppeAnlegen, Me.L1_Ts_TSS2, Me.L1_Ts_KonstruktionsElementHinzu, Me.L1_Ts_KonstruktionsElementAktualisieren, Me.L1_Ts_TSS3, Me.L1_Ts_Einfügen, Me.L1_Ts_EinfügenMB, Me.L1_Ts_TSS4, Me.L1_Ts_Edit, Me.L1_Ts_TSS5, Me.L1_Ts_Suchen, Me.L1_Ts_3dDruck})
        Me.L1_Ts.Location = New System.Drawing.Point(0, 0)
        Me.L1_Ts.Name = "L1_Ts"
        Me.L1_Ts.Padding = New System.Windows.Forms.Padding(0)
        Me.L1_Ts.Size = New System.Drawing.Size(582, 27)
        Me.L1_Ts.Stretch = True
        Me.L1_Ts.TabIndex = 79
        Me.L1_Ts.Text = "L1_Ts"
        '
        'L1_Ts_Öffnen
        '
        Me.L1_Ts_Öffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Öffnen.Image = My.Resources.Resources.mnuPV_oeffnen
        Me.L1_Ts_Öffnen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Öffnen.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_Öffnen.Name = "L1_Ts_Öffnen"
        Me.L1_Ts_Öffnen.Size = New System.Drawing.Size(23, 23)
        '
        'L1_Ts_Schließen
        '
        Me.L1_Ts_Schließen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Schließen.Image = My.Resources.Resources.mnuPV_schliessen
        Me.L1_Ts_Schließen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Schließen.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_Schließen.Name = "L1_Ts_Schließen"
        Me.L1_Ts_Schließen.Size = New System.Drawing.Size(23, 23)
        '
        'L1_Ts_Umbenennen
        '
        Me.L1_Ts_Umbenennen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Umbenennen.Image = My.Resources.Resources.mnuTsUmbenennen
        Me.L1_Ts_Umbenennen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Umbenennen.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_Umbenennen.Name = "L1_Ts_Umbenennen"
        Me.L1_Ts_Umbenennen.Size = New System.Drawing.Size(23, 23)
        '
        'L1_Ts_Löschen
        '
        Me.L1_Ts_Löschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Löschen.Image = My.Resources.Resources.mnuPV_loeschen
        Me.L1_Ts_Löschen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Löschen.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_Löschen.Name = "L1_Ts_Löschen"
        Me.L1_Ts_Löschen.Size = New System.Drawing.Size(23, 23)
        '
        'L1_Ts_TSS1
        '
        Me.L1_Ts_TSS1.Margin = New System.Windows.Forms.Padding(10, 2, 10, 2)
        Me.L1_Ts_TSS1.Name = "L1_Ts_TSS1"
        Me.L1_Ts_TSS1.Size = New System.Drawing.Size(6, 23)
        '
        'L1_Ts_DWT
        '
        Me.L1_Ts_DWT.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_DWT.Image = My.Resources.Resources.mnuPV_neu
        Me.L1_Ts_DWT.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_DWT.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_DWT.Name = "L1_Ts_DWT"
        Me.L1_Ts_DWT.Size = New System.Drawing.Size(23, 23)
        '
        'L1_Ts_Kopieren
        '
        Me.L1_Ts_Kopieren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Kopieren.Image = My.Resources.Resources.mnuPV_Kopieren
        Me.L1_Ts_Kopieren.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Kopieren.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_Kopieren.Name = "L1_Ts_Kopieren"
        Me.L1_Ts_Kopieren.Size = New System.Drawing.Size(23, 23)
        '
        'L1_Ts_Anlegen
        '
        Me.L1_Ts_Anlegen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Anlegen.Image = My.Resources.Resources.mnuPV_block
        Me.L1_Ts_Anlegen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Anlegen.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_Anlegen.Name = "L1_Ts_Anlegen"
        Me.L1_Ts_Anlegen.Size = New System.Drawing.Size(23, 23)
        '
        'L1_Ts_BaugruppeAnlegen
        '
        Me.L1_Ts_BaugruppeAnlegen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_BaugruppeAnlegen.Image = My.Resources.Resources.mnuPV_gruppe
        Me.L1_Ts_BaugruppeAnlegen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_BaugruppeAnlegen.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_BaugruppeAnlegen.Name = "L1_Ts_BaugruppeAnlegen"
        Me.L1_Ts_BaugruppeAnlegen.Size = New System.Drawing.Size(23, 23)
        '
        'L1_Ts_TSS2
        '
        Me.L1_Ts_TSS2.Margin = New System.Windows.Forms.Padding(10, 2, 10, 2)
        Me.L1_Ts_TSS2.Name = "L1_Ts_TSS2"
        Me.L1_Ts_TSS2.Size = New System.Drawing.Size(6, 23)
        '
        'L1_Ts_KonstruktionsElementHinzu
        '
        Me.L1_Ts_KonstruktionsElementHinzu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_KonstruktionsElementHinzu.Image = My.Resources.Resources.mnuPV_Kopieren2
        Me.L1_Ts_KonstruktionsElementHinzu.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_KonstruktionsElementHinzu.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_KonstruktionsElementHinzu.Name = "L1_Ts_KonstruktionsElementHinzu"
        Me.L1_Ts_KonstruktionsElementHinzu.Size = New System.Drawing.Size(23, 23)
        '
        'L1_Ts_KonstruktionsElementAktualisieren
        '
        Me.L1_Ts_KonstruktionsElementAktualisieren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_KonstruktionsElementAktualisieren.Image = My.Resources.Resources.mnuPV_aendern
        Me.L1_Ts_KonstruktionsElementAktualisieren.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_KonstruktionsElementAktualisieren.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_KonstruktionsElementAktualisieren.Name = "L1_Ts_KonstruktionsElementAktualisieren"
        Me.L1_Ts_KonstruktionsElementAktualisieren.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.L1_Ts_KonstruktionsElementAktualisieren.Size = New System.Drawing.Size(23, 23)
        '
        'L1_Ts_TSS3
        '
        Me.L1_Ts_TSS3.Margin = New System.Windows.Forms.Padding(10, 2, 10, 2)
        Me.L1_Ts_TSS3.Name = "L1_Ts_TSS3"
        Me.L1_Ts_TSS3.Size = New System.Drawing.Size(6, 23)
        '
        'L1_Ts_Einfügen
        '
        Me.L1_Ts_Einfügen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Einfügen.Image = My.Resources.Resources.mnuPV_einfügen_B
        Me.L1_Ts_Einfügen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Einfügen.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_Einfügen.Name = "L1_Ts_Einfügen"
        Me.L1_Ts_Einfügen.Size = New System.Drawing.Size(23, 23)
        '
        'L1_Ts_EinfügenMB
        '
        Me.L1_Ts_EinfügenMB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_EinfügenMB.Image = My.Resources.Resources.mnuPV_einfügen_M
        Me.L1_Ts_EinfügenMB.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_EinfügenMB.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_EinfügenMB.Name = "L1_Ts_EinfügenMB"
        Me.L1_Ts_EinfügenMB.Size = New System.Drawing.Size(23, 23)
        '
        'L1_Ts_TSS4
        '
        Me.L1_Ts_TSS4.Margin = New System.Windows.Forms.Padding(10, 2, 10, 2)
        Me.L1_Ts_TSS4.Name = "L1_Ts_TSS4"
        Me.L1_Ts_TSS4.Size = New System.Drawing.Size(6, 23)
        '
        'L1_Ts_Edit
        '
        Me.L1_Ts_Edit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Edit.Image = My.Resources.Resources.mnuTsEditor
        Me.L1_Ts_Edit.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Edit.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_Edit.Name = "L1_Ts_Edit"
        Me.L1_Ts_Edit.Size = New System.Drawing.Size(23, 23)
        '
        'L1_Ts_TSS5
        '
        Me.L1_Ts_TSS5.Margin = New System.Windows.Forms.Padding(10, 2, 10, 2)
        Me.L1_Ts_TSS5.Name = "L1_Ts_TSS5"
        Me.L1_Ts_TSS5.Size = New System.Drawing.Size(6, 23)
        '
        'L1_Ts_Suchen
        '
        Me.L1_Ts_Suchen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Suchen.Image = My.Resources.Resources.mnuTsSuchen
        Me.L1_Ts_Suchen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Suchen.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_Suchen.Name = "L1_Ts_Suchen"
        Me.L1_Ts_Suchen.Size = New System.Drawing.Size(23, 23)
        '
        'L1_Ts_3dDruck
        '
        Me.L1_Ts_3dDruck.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_3dDruck.Image = My.Resources.Resources.mnuTsDrucken3D
        Me.L1_Ts_3dDruck.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_3dDruck.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_3dDruck.Name = "L1_Ts_3dDruck"
        Me.L1_Ts_3dDruck.Size = New System.Drawing.Size(23, 23)
        '
        'L1Meldung
        '
        Me.L1Meldung.BackColor = System.Drawing.Color.White
        Me.L1Meldung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L1Meldung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L1Meldung.ForeColor = System.Drawing.Color.Red
        Me.L1Meldung.Location = New System.Drawing.Point(0, 0)
        Me.L1Meldung.Name = "L1Meldung"
        Me.L1Meldung.Size = New System.Drawing.Size(582, 471)
        Me.L1Meldung.TabIndex = 81
        Me.L1Meldung.Text = "L1Meldung"
        Me.L1Meldung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L1_CMS_NurAktiveAnzeigen
        '
        Me.L1_CMS_NurAktiveAnzeigen.Name = "L1_CMS_NurAktiveAnzeigen"
        Me.L1_CMS_NurAktiveAnzeigen.Size = New System.Drawing.Size(223, 22)
        Me.L1_CMS_NurAktiveAnzeigen.Text = "L1_CMS_NurAktiveAnzeigen"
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
        Me.SC1.Panel1.Controls.Add(Me.SC2)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.TabOp)
        Me.SC1.Size = New System.Drawing.Size(1176, 471)
        Me.SC1.SplitterDistance = 837
        Me.SC1.TabIndex = 62
        '
        'TabOp
        '
        Me.TabOp.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabOp.Controls.Add(Me.TabOpSuchen)
        Me.TabOp.Controls.Add(Me.TabOpVorschaubild)
        Me.TabOp.Controls.Add(Me.TabOpProgramm)
        Me.TabOp.Controls.Add(Me.TabOpSpalten)
        Me.TabOp.Controls.Add(Me.TabOpDatenbank)
        Me.TabOp.Controls.Add(Me.TabOpDateien)
        Me.TabOp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TabOp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabOp.Location = New System.Drawing.Point(0, 0)
        Me.TabOp.Name = "TabOp"
        Me.TabOp.SelectedIndex = 0
        Me.TabOp.Size = New System.Drawing.Size(335, 471)
        Me.TabOp.TabIndex = 83
        Me.TabOp.Tag = "0"
        '
        'TabOpSuchen
        '
        Me.TabOpSuchen.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TabOpSuchen.Controls.Add(Me.Panel2)
        Me.TabOpSuchen.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TabOpSuchen.Location = New System.Drawing.Point(4, 4)
        Me.TabOpSuchen.Name = "TabOpSuchen"
        Me.TabOpSuchen.Padding = New System.Windows.Forms.Padding(3)
        Me.TabOpSuchen.Size = New System.Drawing.Size(327, 445)
        Me.TabOpSuchen.TabIndex = 5
        Me.TabOpSuchen.Text = "TabOpSuchen"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.OpSuchWei)
        Me.Panel2.Controls.Add(Me.OpSuchListe)
        Me.Panel2.Controls.Add(Me.OpSuchVor)
        Me.Panel2.Controls.Add(Me.OpSuchNurSichtbare)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(3, 242)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(321, 200)
        Me.Panel2.TabIndex = 129
        '
        'OpSuchWei
        '
        Me.OpSuchWei.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OpSuchWei.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OpSuchWei.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OpSuchWei.Image = My.Resources.Resources.mnuTsSuchen
        Me.OpSuchWei.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OpSuchWei.Location = New System.Drawing.Point(3, 164)
        Me.OpSuchWei.Name = "OpSuchWei"
        Me.OpSuchWei.Size = New System.Drawing.Size(314, 30)
        Me.OpSuchWei.TabIndex = 128
        Me.OpSuchWei.Text = "OpSuchWei"
        '
        'OpSuchListe
        '
        Me.OpSuchListe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OpSuchListe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OpSuchListe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OpSuchListe.FormattingEnabled = True
        Me.OpSuchListe.Location = New System.Drawing.Point(3, 74)
        Me.OpSuchListe.Name = "OpSuchListe"
        Me.OpSuchListe.Size = New System.Drawing.Size(314, 21)
        Me.OpSuchListe.TabIndex = 125
        '
        'OpSuchVor
        '
        Me.OpSuchVor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OpSuchVor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OpSuchVor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OpSuchVor.Image = My.Resources.Resources.mnuTsSuchen
        Me.OpSuchVor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OpSuchVor.Location = New System.Drawing.Point(3, 124)
        Me.OpSuchVor.Name = "OpSuchVor"
        Me.OpSuchVor.Size = New System.Drawing.Size(314, 30)
        Me.OpSuchVor.TabIndex = 127
        Me.OpSuchVor.Text = "OpSuchVor"
        '
        'OpSuchNurSichtbare
        '
        Me.OpSuchNurSichtbare.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OpSuchNurSichtbare.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OpSuchNurSichtbare.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OpSuchNurSichtbare.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OpSuchNurSichtbare.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OpSuchNurSichtbare.Location = New System.Drawing.Point(3, 36)
        Me.OpSuchNurSichtbare.Name = "OpSuchNurSichtbare"
        Me.OpSuchNurSichtbare.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OpSuchNurSichtbare.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpSuchNurSichtbare.Size = New System.Drawing.Size(314, 20)
        Me.OpSuchNurSichtbare.TabIndex = 126
        Me.OpSuchNurSichtbare.TabStop = False
        Me.OpSuchNurSichtbare.Text = "OpSuchNurSichtbare"
        Me.OpSuchNurSichtbare.UseVisualStyleBackColor = False
        '
        'TabOpVorschaubild
        '
        Me.TabOpVorschaubild.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TabOpVorschaubild.Controls.Add(Me.Panel3)
        Me.TabOpVorschaubild.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TabOpVorschaubild.Location = New System.Drawing.Point(4, 4)
        Me.TabOpVorschaubild.Name = "TabOpVorschaubild"
        Me.TabOpVorschaubild.Padding = New System.Windows.Forms.Padding(3)
        Me.TabOpVorschaubild.Size = New System.Drawing.Size(327, 445)
        Me.TabOpVorschaubild.TabIndex = 4
        Me.TabOpVorschaubild.Tag = "3"
        Me.TabOpVorschaubild.Text = "TabOpVorschaubild"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.OP_GbHintergrundFarbe)
        Me.Panel3.Controls.Add(Me.OP_GbVisualStile)
        Me.Panel3.Controls.Add(Me.ZoomGrenzen)
        Me.Panel3.Controls.Add(Me.ListeLayout)
        Me.Panel3.Controls.Add(Me.NurModel)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(3, -42)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(321, 484)
        Me.Panel3.TabIndex = 107
        '
        'OP_GbHintergrundFarbe
        '
        Me.OP_GbHintergrundFarbe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_GbHintergrundFarbe.Controls.Add(Me.OP_GbHintergrundFarbe0)
        Me.OP_GbHintergrundFarbe.Controls.Add(Me.OP_GbHintergrundFarbe3)
        Me.OP_GbHintergrundFarbe.Controls.Add(Me.OP_GbHintergrundFarbe1)
        Me.OP_GbHintergrundFarbe.Controls.Add(Me.OP_GbHintergrundFarbe2)
        Me.OP_GbHintergrundFarbe.Location = New System.Drawing.Point(4, 374)
        Me.OP_GbHintergrundFarbe.Name = "OP_GbHintergrundFarbe"
        Me.OP_GbHintergrundFarbe.Size = New System.Drawing.Size(314, 105)
        Me.OP_GbHintergrundFarbe.TabIndex = 110
        Me.OP_GbHintergrundFarbe.TabStop = False
        Me.OP_GbHintergrundFarbe.Text = "OP_GbHintergrundFarbe"
        '
        'OP_GbHintergrundFarbe0
        '
        Me.OP_GbHintergrundFarbe0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_GbHintergrundFarbe0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OP_GbHintergrundFarbe0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OP_GbHintergrundFarbe0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_GbHintergrundFarbe0.FlatAppearance.BorderSize = 0
        Me.OP_GbHintergrundFarbe0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_GbHintergrundFarbe0.Location = New System.Drawing.Point(64, 15)
        Me.OP_GbHintergrundFarbe0.Margin = New System.Windows.Forms.Padding(0)
        Me.OP_GbHintergrundFarbe0.Name = "OP_GbHintergrundFarbe0"
        Me.OP_GbHintergrundFarbe0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OP_GbHintergrundFarbe0.Size = New System.Drawing.Size(249, 18)
        Me.OP_GbHintergrundFarbe0.TabIndex = 104
        Me.OP_GbHintergrundFarbe0.TabStop = True
        Me.OP_GbHintergrundFarbe0.Tag = "0"
        Me.OP_GbHintergrundFarbe0.Text = "OP_GbHintergrundFarbe0"
        Me.OP_GbHintergrundFarbe0.UseVisualStyleBackColor = False
        '
        'OP_GbHintergrundFarbe3
        '
        Me.OP_GbHintergrundFarbe3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_GbHintergrundFarbe3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OP_GbHintergrundFarbe3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OP_GbHintergrundFarbe3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_GbHintergrundFarbe3.FlatAppearance.BorderSize = 0
        Me.OP_GbHintergrundFarbe3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_GbHintergrundFarbe3.Location = New System.Drawing.Point(64, 81)
        Me.OP_GbHintergrundFarbe3.Margin = New System.Windows.Forms.Padding(0)
        Me.OP_GbHintergrundFarbe3.Name = "OP_GbHintergrundFarbe3"
        Me.OP_GbHintergrundFarbe3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OP_GbHintergrundFarbe3.Size = New System.Drawing.Size(249, 18)
        Me.OP_GbHintergrundFarbe3.TabIndex = 107
        Me.OP_GbHintergrundFarbe3.Tag = "3"
        Me.OP_GbHintergrundFarbe3.Text = "OP_GbHintergrundFarbe3"
        Me.OP_GbHintergrundFarbe3.UseVisualStyleBackColor = False
        '
        'OP_GbHintergrundFarbe1
        '
        Me.OP_GbHintergrundFarbe1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_GbHintergrundFarbe1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OP_GbHintergrundFarbe1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OP_GbHintergrundFarbe1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_GbHintergrundFarbe1.FlatAppearance.BorderSize = 0
        Me.OP_GbHintergrundFarbe1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_GbHintergrundFarbe1.Location = New System.Drawing.Point(64, 37)
        Me.OP_GbHintergrundFarbe1.Margin = New System.Windows.Forms.Padding(0)
        Me.OP_GbHintergrundFarbe1.Name = "OP_GbHintergrundFarbe1"
        Me.OP_GbHintergrundFarbe1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OP_GbHintergrundFarbe1.Size = New System.Drawing.Size(249, 18)
        Me.OP_GbHintergrundFarbe1.TabIndex = 105
        Me.OP_GbHintergrundFarbe1.Tag = "1"
        Me.OP_GbHintergrundFarbe1.Text = "OP_GbHintergrundFarbe1"
        Me.OP_GbHintergrundFarbe1.UseVisualStyleBackColor = False
        '
        'OP_GbHintergrundFarbe2
        '
        Me.OP_GbHintergrundFarbe2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_GbHintergrundFarbe2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OP_GbHintergrundFarbe2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OP_GbHintergrundFarbe2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_GbHintergrundFarbe2.FlatAppearance.BorderSize = 0
        Me.OP_GbHintergrundFarbe2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_GbHintergrundFarbe2.Location = New System.Drawing.Point(64, 59)
        Me.OP_GbHintergrundFarbe2.Margin = New System.Windows.Forms.Padding(0)
        Me.OP_GbHintergrundFarbe2.Name = "OP_GbHintergrundFarbe2"
        Me.OP_GbHintergrundFarbe2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OP_GbHintergrundFarbe2.Size = New System.Drawing.Size(249, 18)
        Me.OP_GbHintergrundFarbe2.TabIndex = 106
        Me.OP_GbHintergrundFarbe2.Tag = "2"
        Me.OP_GbHintergrundFarbe2.Text = "OP_GbHintergrundFarbe2"
        Me.OP_GbHintergrundFarbe2.UseVisualStyleBackColor = False
        '
        'OP_GbVisualStile
        '
        Me.OP_GbVisualStile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_GbVisualStile.Controls.Add(Me.WieAngezeigt4)
        Me.OP_GbVisualStile.Controls.Add(Me.WieAngezeigt0)
        Me.OP_GbVisualStile.Controls.Add(Me.WieAngezeigt3)
        Me.OP_GbVisualStile.Controls.Add(Me.WieAngezeigt1)
        Me.OP_GbVisualStile.Controls.Add(Me.WieAngezeigt2)
        Me.OP_GbVisualStile.Location = New System.Drawing.Point(4, 223)
        Me.OP_GbVisualStile.Name = "OP_GbVisualStile"
        Me.OP_GbVisualStile.Size = New System.Drawing.Size(314, 129)
        Me.OP_GbVisualStile.TabIndex = 109
        Me.OP_GbVisualStile.TabStop = False
        Me.OP_GbVisualStile.Text = "OP_GbVisualStile"
        '
        'WieAngezeigt4
        '
        Me.WieAngezeigt4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WieAngezeigt4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.WieAngezeigt4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.WieAngezeigt4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.WieAngezeigt4.FlatAppearance.BorderSize = 0
        Me.WieAngezeigt4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WieAngezeigt4.Location = New System.Drawing.Point(64, 108)
        Me.WieAngezeigt4.Margin = New System.Windows.Forms.Padding(0)
        Me.WieAngezeigt4.Name = "WieAngezeigt4"
        Me.WieAngezeigt4.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WieAngezeigt4.Size = New System.Drawing.Size(249, 18)
        Me.WieAngezeigt4.TabIndex = 108
        Me.WieAngezeigt4.Tag = "4"
        Me.WieAngezeigt4.Text = "WieAngezeigt4"
        Me.WieAngezeigt4.UseVisualStyleBackColor = False
        '
        'WieAngezeigt0
        '
        Me.WieAngezeigt0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WieAngezeigt0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.WieAngezeigt0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.WieAngezeigt0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.WieAngezeigt0.FlatAppearance.BorderSize = 0
        Me.WieAngezeigt0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WieAngezeigt0.Location = New System.Drawing.Point(64, 19)
        Me.WieAngezeigt0.Margin = New System.Windows.Forms.Padding(0)
        Me.WieAngezeigt0.Name = "WieAngezeigt0"
        Me.WieAngezeigt0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WieAngezeigt0.Size = New System.Drawing.Size(249, 18)
        Me.WieAngezeigt0.TabIndex = 104
        Me.WieAngezeigt0.Tag = "0"
        Me.WieAngezeigt0.Text = "WieAngezeigt0"
        Me.WieAngezeigt0.UseVisualStyleBackColor = False
        '
        'WieAngezeigt3
        '
        Me.WieAngezeigt3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WieAngezeigt3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.WieAngezeigt3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.WieAngezeigt3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.WieAngezeigt3.FlatAppearance.BorderSize = 0
        Me.WieAngezeigt3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WieAngezeigt3.Location = New System.Drawing.Point(64, 85)
        Me.WieAngezeigt3.Margin = New System.Windows.Forms.Padding(0)
        Me.WieAngezeigt3.Name = "WieAngezeigt3"
        Me.WieAngezeigt3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WieAngezeigt3.Size = New System.Drawing.Size(249, 18)
        Me.WieAngezeigt3.TabIndex = 107
        Me.WieAngezeigt3.Tag = "3"
        Me.WieAngezeigt3.Text = "WieAngezeigt3"
        Me.WieAngezeigt3.UseVisualStyleBackColor = False
        '
        'WieAngezeigt1
        '
        Me.WieAngezeigt1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WieAngezeigt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.WieAngezeigt1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.WieAngezeigt1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.WieAngezeigt1.FlatAppearance.BorderSize = 0
        Me.WieAngezeigt1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WieAngezeigt1.Location = New System.Drawing.Point(64, 41)
        Me.WieAngezeigt1.Margin = New System.Windows.Forms.Padding(0)
        Me.WieAngezeigt1.Name = "WieAngezeigt1"
        Me.WieAngezeigt1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WieAngezeigt1.Size = New System.Drawing.Size(249, 18)
        Me.WieAngezeigt1.TabIndex = 105
        Me.WieAngezeigt1.Tag = "1"
        Me.WieAngezeigt1.Text = "WieAngezeigt1"
        Me.WieAngezeigt1.UseVisualStyleBackColor = False
        '
        'WieAngezeigt2
        '
        Me.WieAngezeigt2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WieAngezeigt2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.WieAngezeigt2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.WieAngezeigt2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.WieAngezeigt2.FlatAppearance.BorderSize = 0
        Me.WieAngezeigt2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WieAngezeigt2.Location = New System.Drawing.Point(64, 63)
        Me.WieAngezeigt2.Margin = New System.Windows.Forms.Padding(0)
        Me.WieAngezeigt2.Name = "WieAngezeigt2"
        Me.WieAngezeigt2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WieAngezeigt2.Size = New System.Drawing.Size(249, 18)
        Me.WieAngezeigt2.TabIndex = 106
        Me.WieAngezeigt2.Tag = "2"
        Me.WieAngezeigt2.Text = "WieAngezeigt2"
        Me.WieAngezeigt2.UseVisualStyleBackColor = False
        '
        'ZoomGrenzen
        '
        Me.ZoomGrenzen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZoomGrenzen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZoomGrenzen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZoomGrenzen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ZoomGrenzen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ZoomGrenzen.Location = New System.Drawing.Point(4, 73)
        Me.ZoomGrenzen.Name = "ZoomGrenzen"
        Me.ZoomGrenzen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ZoomGrenzen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ZoomGrenzen.Size = New System.Drawing.Size(314, 20)
        Me.ZoomGrenzen.TabIndex = 103
        Me.ZoomGrenzen.TabStop = False
        Me.ZoomGrenzen.Text = "ZoomGrenzen"
        Me.ZoomGrenzen.UseVisualStyleBackColor = False
        '
        'ListeLayout
        '
        Me.ListeLayout.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListeLayout.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListeLayout.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListeLayout.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeLayout.FormattingEnabled = True
        Me.ListeLayout.ItemHeight = 16
        Me.ListeLayout.Location = New System.Drawing.Point(68, 121)
        Me.ListeLayout.Name = "ListeLayout"
        Me.ListeLayout.ScrollAlwaysVisible = True
        Me.ListeLayout.Size = New System.Drawing.Size(249, 80)
        Me.ListeLayout.TabIndex = 101
        '
        'NurModel
        '
        Me.NurModel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NurModel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.NurModel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NurModel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NurModel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.NurModel.Location = New System.Drawing.Point(3, 99)
        Me.NurModel.Name = "NurModel"
        Me.NurModel.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.NurModel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NurModel.Size = New System.Drawing.Size(314, 20)
        Me.NurModel.TabIndex = 102
        Me.NurModel.TabStop = False
        Me.NurModel.Text = "NurModel"
        Me.NurModel.UseVisualStyleBackColor = False
        '
        'TabOpProgramm
        '
        Me.TabOpProgramm.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TabOpProgramm.Controls.Add(Me.Panel1)
        Me.TabOpProgramm.Controls.Add(Me.Label1)
        Me.TabOpProgramm.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TabOpProgramm.Location = New System.Drawing.Point(4, 4)
        Me.TabOpProgramm.Name = "TabOpProgramm"
        Me.TabOpProgramm.Padding = New System.Windows.Forms.Padding(3)
        Me.TabOpProgramm.Size = New System.Drawing.Size(327, 445)
        Me.TabOpProgramm.TabIndex = 0
        Me.TabOpProgramm.Text = "TabOpProgramm"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.OP_Programm_3dDruckerPfad)
        Me.Panel1.Controls.Add(Me.OP_Programm_3dDruckerV)
        Me.Panel1.Controls.Add(Me.OP_Programm_3dDruckerT)
        Me.Panel1.Controls.Add(Me.OP_IconGröße_T)
        Me.Panel1.Controls.Add(Me.OP_IconGröße)
        Me.Panel1.Controls.Add(Me.XDWGFADECTL)
        Me.Panel1.Controls.Add(Me.XDWGFADECTL_text)
        Me.Panel1.Controls.Add(Me.OP_BildEin)
        Me.Panel1.Controls.Add(Me.OP_VerzeichnissEin)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(3, 167)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(321, 275)
        Me.Panel1.TabIndex = 107
        '
        'OP_Programm_3dDruckerPfad
        '
        Me.OP_Programm_3dDruckerPfad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_Programm_3dDruckerPfad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.OP_Programm_3dDruckerPfad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OP_Programm_3dDruckerPfad.Location = New System.Drawing.Point(26, 110)
        Me.OP_Programm_3dDruckerPfad.Name = "OP_Programm_3dDruckerPfad"
        Me.OP_Programm_3dDruckerPfad.ReadOnly = True
        Me.OP_Programm_3dDruckerPfad.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.OP_Programm_3dDruckerPfad.Size = New System.Drawing.Size(270, 15)
        Me.OP_Programm_3dDruckerPfad.TabIndex = 129
        Me.OP_Programm_3dDruckerPfad.WordWrap = False
        '
        'OP_Programm_3dDruckerV
        '
        Me.OP_Programm_3dDruckerV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_Programm_3dDruckerV.BackgroundImage = My.Resources.Resources.mnuTsVerzeichnisImExplorerÖffnen
        Me.OP_Programm_3dDruckerV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OP_Programm_3dDruckerV.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_Programm_3dDruckerV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_Programm_3dDruckerV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OP_Programm_3dDruckerV.Location = New System.Drawing.Point(297, 108)
        Me.OP_Programm_3dDruckerV.Name = "OP_Programm_3dDruckerV"
        Me.OP_Programm_3dDruckerV.Size = New System.Drawing.Size(20, 20)
        Me.OP_Programm_3dDruckerV.TabIndex = 128
        '
        'OP_Programm_3dDruckerT
        '
        Me.OP_Programm_3dDruckerT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_Programm_3dDruckerT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OP_Programm_3dDruckerT.Location = New System.Drawing.Point(3, 94)
        Me.OP_Programm_3dDruckerT.Name = "OP_Programm_3dDruckerT"
        Me.OP_Programm_3dDruckerT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OP_Programm_3dDruckerT.Size = New System.Drawing.Size(314, 13)
        Me.OP_Programm_3dDruckerT.TabIndex = 107
        Me.OP_Programm_3dDruckerT.Text = "OP_Programm_3dDruckerT"
        Me.OP_Programm_3dDruckerT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OP_IconGröße_T
        '
        Me.OP_IconGröße_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_IconGröße_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OP_IconGröße_T.Location = New System.Drawing.Point(3, 154)
        Me.OP_IconGröße_T.Name = "OP_IconGröße_T"
        Me.OP_IconGröße_T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OP_IconGröße_T.Size = New System.Drawing.Size(314, 13)
        Me.OP_IconGröße_T.TabIndex = 105
        Me.OP_IconGröße_T.Text = "OP_IconGröße_T"
        Me.OP_IconGröße_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OP_IconGröße
        '
        Me.OP_IconGröße.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_IconGröße.AutoSize = False
        Me.OP_IconGröße.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.OP_IconGröße.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_IconGröße.LargeChange = 10
        Me.OP_IconGröße.Location = New System.Drawing.Point(26, 168)
        Me.OP_IconGröße.Maximum = 90
        Me.OP_IconGröße.Minimum = 10
        Me.OP_IconGröße.Name = "OP_IconGröße"
        Me.OP_IconGröße.Size = New System.Drawing.Size(291, 32)
        Me.OP_IconGröße.SmallChange = 10
        Me.OP_IconGröße.TabIndex = 106
        Me.OP_IconGröße.TickFrequency = 5
        Me.OP_IconGröße.Value = 10
        '
        'XDWGFADECTL
        '
        Me.XDWGFADECTL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XDWGFADECTL.AutoSize = False
        Me.XDWGFADECTL.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.XDWGFADECTL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.XDWGFADECTL.Location = New System.Drawing.Point(26, 236)
        Me.XDWGFADECTL.Maximum = 90
        Me.XDWGFADECTL.Name = "XDWGFADECTL"
        Me.XDWGFADECTL.Size = New System.Drawing.Size(293, 32)
        Me.XDWGFADECTL.SmallChange = 10
        Me.XDWGFADECTL.TabIndex = 0
        Me.XDWGFADECTL.TickFrequency = 5
        '
        'XDWGFADECTL_text
        '
        Me.XDWGFADECTL_text.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XDWGFADECTL_text.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.XDWGFADECTL_text.Location = New System.Drawing.Point(3, 223)
        Me.XDWGFADECTL_text.Name = "XDWGFADECTL_text"
        Me.XDWGFADECTL_text.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.XDWGFADECTL_text.Size = New System.Drawing.Size(314, 13)
        Me.XDWGFADECTL_text.TabIndex = 1
        Me.XDWGFADECTL_text.Text = "XDWGFADECTL_text"
        Me.XDWGFADECTL_text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OP_BildEin
        '
        Me.OP_BildEin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_BildEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OP_BildEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_BildEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_BildEin.Location = New System.Drawing.Point(3, 25)
        Me.OP_BildEin.Margin = New System.Windows.Forms.Padding(1)
        Me.OP_BildEin.Name = "OP_BildEin"
        Me.OP_BildEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OP_BildEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OP_BildEin.Size = New System.Drawing.Size(314, 16)
        Me.OP_BildEin.TabIndex = 100
        Me.OP_BildEin.TabStop = False
        Me.OP_BildEin.Text = "OP_BildEin"
        Me.OP_BildEin.UseVisualStyleBackColor = False
        '
        'OP_VerzeichnissEin
        '
        Me.OP_VerzeichnissEin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_VerzeichnissEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OP_VerzeichnissEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_VerzeichnissEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_VerzeichnissEin.Location = New System.Drawing.Point(3, 49)
        Me.OP_VerzeichnissEin.Margin = New System.Windows.Forms.Padding(1)
        Me.OP_VerzeichnissEin.Name = "OP_VerzeichnissEin"
        Me.OP_VerzeichnissEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OP_VerzeichnissEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OP_VerzeichnissEin.Size = New System.Drawing.Size(314, 16)
        Me.OP_VerzeichnissEin.TabIndex = 101
        Me.OP_VerzeichnissEin.TabStop = False
        Me.OP_VerzeichnissEin.Text = "OP_VerzeichnissEin"
        Me.OP_VerzeichnissEin.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(115, 297)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 102
        '
        'TabOpSpalten
        '
        Me.TabOpSpalten.Controls.Add(Me.L2)
        Me.TabOpSpalten.Controls.Add(Me.L2_T)
        Me.TabOpSpalten.Controls.Add(Me.L2_Ts)
        Me.TabOpSpalten.Controls.Add(Me.Panel7)
        Me.TabOpSpalten.Location = New System.Drawing.Point(4, 4)
        Me.TabOpSpalten.Name = "TabOpSpalten"
        Me.TabOpSpalten.Padding = New System.Windows.Forms.Padding(3)
        Me.TabOpSpalten.Size = New System.Drawing.Size(327, 445)
        Me.TabOpSpalten.TabIndex = 1
        Me.TabOpSpalten.Text = "TabOpSpalten"
        Me.TabOpSpalten.UseVisualStyleBackColor = True
        '
        'L2
        '
        Me.L2.AllowUserToAddRows = False
        Me.L2.AllowUserToDeleteRows = False
        Me.L2.AllowUserToResizeColumns = False
        Me.L2.AllowUserToResizeRows = False
        Me.L2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.L2.BackgroundColor = System.Drawing.Color.White
        Me.L2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L2.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.L2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.L2.ColumnHeadersVisible = False
        Me.L2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SP1, Me.SP2, Me.SP3})
        Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L2.Location = New System.Drawing.Point(3, 17)
        Me.L2.MultiSelect = False
        Me.L2.Name = "L2"
        Me.L2.ReadOnly = True
        Me.L2.RowHeadersVisible = False
        Me.L2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L2.Size = New System.Drawing.Size(321, 354)
        Me.L2.TabIndex = 62
        '
        'SP1
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle13.NullValue = False
        Me.SP1.DefaultCellStyle = DataGridViewCellStyle13
        Me.SP1.FillWeight = 20.0!
        Me.SP1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SP1.Frozen = True
        Me.SP1.HeaderText = "SP1"
        Me.SP1.Name = "SP1"
        Me.SP1.ReadOnly = True
        Me.SP1.Width = 5
        '
        'SP2
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.SP2.DefaultCellStyle = DataGridViewCellStyle14
        Me.SP2.HeaderText = "SP2"
        Me.SP2.Name = "SP2"
        Me.SP2.ReadOnly = True
        Me.SP2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SP2.Width = 5
        '
        'SP3
        '
        Me.SP3.HeaderText = "SP3"
        Me.SP3.Name = "SP3"
        Me.SP3.ReadOnly = True
        Me.SP3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SP3.Visible = False
        Me.SP3.Width = 5
        '
        'L2_T
        '
        Me.L2_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L2_T.Dock = System.Windows.Forms.DockStyle.Top
        Me.L2_T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2_T.Location = New System.Drawing.Point(3, 3)
        Me.L2_T.Name = "L2_T"
        Me.L2_T.Size = New System.Drawing.Size(321, 14)
        Me.L2_T.TabIndex = 6
        Me.L2_T.Text = "L2_T"
        Me.L2_T.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'L2_Ts
        '
        Me.L2_Ts.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L2_Ts.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.L2_Ts.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.L2_Ts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.L2_TsAlleEin, Me.L2_TsAlleAus})
        Me.L2_Ts.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.L2_Ts.Location = New System.Drawing.Point(3, 371)
        Me.L2_Ts.Name = "L2_Ts"
        Me.L2_Ts.Padding = New System.Windows.Forms.Padding(5)
        Me.L2_Ts.Size = New System.Drawing.Size(321, 35)
        Me.L2_Ts.Stretch = True
        Me.L2_Ts.TabIndex = 64
        '
        'L2_TsAlleEin
        '
        Me.L2_TsAlleEin.AutoSize = False
        Me.L2_TsAlleEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.L2_TsAlleEin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.L2_TsAlleEin.Image = CType(resources.GetObject("L2_TsAlleEin.Image"), System.Drawing.Image)
        Me.L2_TsAlleEin.ImageTransparentColor = System.Drawing.Color.White
        Me.L2_TsAlleEin.Margin = New System.Windows.Forms.Padding(13, 3, 3, 3)
        Me.L2_TsAlleEin.Name = "L2_TsAlleEin"
        Me.L2_TsAlleEin.Size = New System.Drawing.Size(100, 19)
        Me.L2_TsAlleEin.Text = "L2_TsAlleEin"
        '
        'L2_TsAlleAus
        '
        Me.L2_TsAlleAus.AutoSize = False
        Me.L2_TsAlleAus.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.L2_TsAlleAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.L2_TsAlleAus.Image = CType(resources.GetObject("L2_TsAlleAus.Image"), System.Drawing.Image)
        Me.L2_TsAlleAus.ImageTransparentColor = System.Drawing.Color.White
        Me.L2_TsAlleAus.Margin = New System.Windows.Forms.Padding(15, 3, 3, 3)
        Me.L2_TsAlleAus.Name = "L2_TsAlleAus"
        Me.L2_TsAlleAus.Size = New System.Drawing.Size(100, 19)
        Me.L2_TsAlleAus.Text = "L2_TsAlleAus"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.L1_AufDatenAusrichten)
        Me.Panel7.Controls.Add(Me.L1_AufKopfAusrichten)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(3, 406)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(321, 36)
        Me.Panel7.TabIndex = 65
        '
        'L1_AufDatenAusrichten
        '
        Me.L1_AufDatenAusrichten.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L1_AufDatenAusrichten.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.L1_AufDatenAusrichten.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1_AufDatenAusrichten.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.L1_AufDatenAusrichten.FlatAppearance.BorderSize = 0
        Me.L1_AufDatenAusrichten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L1_AufDatenAusrichten.Location = New System.Drawing.Point(0, 18)
        Me.L1_AufDatenAusrichten.Margin = New System.Windows.Forms.Padding(0)
        Me.L1_AufDatenAusrichten.Name = "L1_AufDatenAusrichten"
        Me.L1_AufDatenAusrichten.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.L1_AufDatenAusrichten.Size = New System.Drawing.Size(321, 18)
        Me.L1_AufDatenAusrichten.TabIndex = 106
        Me.L1_AufDatenAusrichten.Tag = "1"
        Me.L1_AufDatenAusrichten.Text = "L1_AufDatenAusrichten"
        Me.L1_AufDatenAusrichten.UseVisualStyleBackColor = False
        '
        'L1_AufKopfAusrichten
        '
        Me.L1_AufKopfAusrichten.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L1_AufKopfAusrichten.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.L1_AufKopfAusrichten.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1_AufKopfAusrichten.Dock = System.Windows.Forms.DockStyle.Top
        Me.L1_AufKopfAusrichten.FlatAppearance.BorderSize = 0
        Me.L1_AufKopfAusrichten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L1_AufKopfAusrichten.Location = New System.Drawing.Point(0, 0)
        Me.L1_AufKopfAusrichten.Margin = New System.Windows.Forms.Padding(0)
        Me.L1_AufKopfAusrichten.Name = "L1_AufKopfAusrichten"
        Me.L1_AufKopfAusrichten.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.L1_AufKopfAusrichten.Size = New System.Drawing.Size(321, 18)
        Me.L1_AufKopfAusrichten.TabIndex = 105
        Me.L1_AufKopfAusrichten.Tag = "0"
        Me.L1_AufKopfAusrichten.Text = "L1_AufKopfAusrichten"
        Me.L1_AufKopfAusrichten.UseVisualStyleBackColor = False
        '
        'TabOpDatenbank
        '
        Me.TabOpDatenbank.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TabOpDatenbank.Controls.Add(Me.OP_DatenInfo)
        Me.TabOpDatenbank.Controls.Add(Me.Panel4)
        Me.TabOpDatenbank.Location = New System.Drawing.Point(4, 4)
        Me.TabOpDatenbank.Name = "TabOpDatenbank"
        Me.TabOpDatenbank.Padding = New System.Windows.Forms.Padding(3)
        Me.TabOpDatenbank.Size = New System.Drawing.Size(327, 445)
        Me.TabOpDatenbank.TabIndex = 2
        Me.TabOpDatenbank.Tag = "1"
        Me.TabOpDatenbank.Text = "TabOpDatenbank"
        '
        'OP_DatenInfo
        '
        Me.OP_DatenInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.OP_DatenInfo.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.OP_DatenInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OP_DatenInfo.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OP_DatenInfo.FormattingEnabled = True
        Me.OP_DatenInfo.HorizontalScrollbar = True
        Me.OP_DatenInfo.ItemHeight = 15
        Me.OP_DatenInfo.Items.AddRange(New Object() {"OP_DatenInfo"})
        Me.OP_DatenInfo.Location = New System.Drawing.Point(3, 3)
        Me.OP_DatenInfo.Name = "OP_DatenInfo"
        Me.OP_DatenInfo.Size = New System.Drawing.Size(321, 230)
        Me.OP_DatenInfo.TabIndex = 126
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.moBild)
        Me.Panel4.Controls.Add(Me.mo_OK)
        Me.Panel4.Controls.Add(Me.moCad1)
        Me.Panel4.Controls.Add(Me.moCad2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(3, 233)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(321, 209)
        Me.Panel4.TabIndex = 127
        '
        'moBild
        '
        Me.moBild.Controls.Add(Me.moBild3)
        Me.moBild.Controls.Add(Me.moBild1)
        Me.moBild.Controls.Add(Me.moBild2)
        Me.moBild.Location = New System.Drawing.Point(43, 64)
        Me.moBild.Name = "moBild"
        Me.moBild.Size = New System.Drawing.Size(361, 74)
        Me.moBild.TabIndex = 117
        '
        'moBild3
        '
        Me.moBild3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.moBild3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.moBild3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.moBild3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.moBild3.FlatAppearance.BorderSize = 0
        Me.moBild3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.moBild3.Location = New System.Drawing.Point(0, 48)
        Me.moBild3.Margin = New System.Windows.Forms.Padding(0)
        Me.moBild3.Name = "moBild3"
        Me.moBild3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.moBild3.Size = New System.Drawing.Size(361, 18)
        Me.moBild3.TabIndex = 108
        Me.moBild3.Text = "moBild3"
        Me.moBild3.UseVisualStyleBackColor = False
        '
        'moBild1
        '
        Me.moBild1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.moBild1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.moBild1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.moBild1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.moBild1.FlatAppearance.BorderSize = 0
        Me.moBild1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.moBild1.Location = New System.Drawing.Point(0, 4)
        Me.moBild1.Margin = New System.Windows.Forms.Padding(0)
        Me.moBild1.Name = "moBild1"
        Me.moBild1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.moBild1.Size = New System.Drawing.Size(361, 18)
        Me.moBild1.TabIndex = 106
        Me.moBild1.Text = "moBild1"
        Me.moBild1.UseVisualStyleBackColor = False
        '
        'moBild2
        '
        Me.moBild2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.moBild2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.moBild2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.moBild2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.moBild2.FlatAppearance.BorderSize = 0
        Me.moBild2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.moBild2.Location = New System.Drawing.Point(0, 26)
        Me.moBild2.Margin = New System.Windows.Forms.Padding(0)
        Me.moBild2.Name = "moBild2"
        Me.moBild2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.moBild2.Size = New System.Drawing.Size(361, 18)
        Me.moBild2.TabIndex = 107
        Me.moBild2.Text = "moBild2"
        Me.moBild2.UseVisualStyleBackColor = False
        '
        'mo_OK
        '
        Me.mo_OK.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mo_OK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mo_OK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mo_OK.Location = New System.Drawing.Point(3, 168)
        Me.mo_OK.Name = "mo_OK"
        Me.mo_OK.Size = New System.Drawing.Size(314, 23)
        Me.mo_OK.TabIndex = 111
        Me.mo_OK.Text = "OK"
        '
        'moCad1
        '
        Me.moCad1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.moCad1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.moCad1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.moCad1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.moCad1.FlatAppearance.BorderSize = 0
        Me.moCad1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.moCad1.Location = New System.Drawing.Point(3, 13)
        Me.moCad1.Margin = New System.Windows.Forms.Padding(0)
        Me.moCad1.Name = "moCad1"
        Me.moCad1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.moCad1.Size = New System.Drawing.Size(314, 18)
        Me.moCad1.TabIndex = 106
        Me.moCad1.Text = "moCad1"
        Me.moCad1.UseVisualStyleBackColor = False
        '
        'moCad2
        '
        Me.moCad2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.moCad2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.moCad2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.moCad2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.moCad2.FlatAppearance.BorderSize = 0
        Me.moCad2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.moCad2.Location = New System.Drawing.Point(3, 40)
        Me.moCad2.Margin = New System.Windows.Forms.Padding(0)
        Me.moCad2.Name = "moCad2"
        Me.moCad2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.moCad2.Size = New System.Drawing.Size(314, 18)
        Me.moCad2.TabIndex = 107
        Me.moCad2.Text = "moCad2"
        Me.moCad2.UseVisualStyleBackColor = False
        '
        'TabOpDateien
        '
        Me.TabOpDateien.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TabOpDateien.Controls.Add(Me.Panel6)
        Me.TabOpDateien.Controls.Add(Me.OP_DateienInfo)
        Me.TabOpDateien.Controls.Add(Me.Panel5)
        Me.TabOpDateien.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TabOpDateien.Location = New System.Drawing.Point(4, 4)
        Me.TabOpDateien.Name = "TabOpDateien"
        Me.TabOpDateien.Padding = New System.Windows.Forms.Padding(3)
        Me.TabOpDateien.Size = New System.Drawing.Size(327, 445)
        Me.TabOpDateien.TabIndex = 3
        Me.TabOpDateien.Tag = "2"
        Me.TabOpDateien.Text = "TabOpDateien"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.OP_dateien_WB6)
        Me.Panel6.Controls.Add(Me.Wahl_0)
        Me.Panel6.Controls.Add(Me.OP_dateien_WB5)
        Me.Panel6.Controls.Add(Me.Wahl_2)
        Me.Panel6.Controls.Add(Me.OP_dateien_WB4)
        Me.Panel6.Controls.Add(Me.Wahl_3)
        Me.Panel6.Controls.Add(Me.OP_dateien_WB3)
        Me.Panel6.Controls.Add(Me.Wahl_1)
        Me.Panel6.Controls.Add(Me.OP_dateien_WB2)
        Me.Panel6.Controls.Add(Me.Wahl_4)
        Me.Panel6.Controls.Add(Me.OP_dateien_WB1)
        Me.Panel6.Controls.Add(Me.Wahl_5)
        Me.Panel6.Controls.Add(Me.OP_dateien_WB0)
        Me.Panel6.Controls.Add(Me.Wahl_6)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(3, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(321, 201)
        Me.Panel6.TabIndex = 129
        '
        'OP_dateien_WB6
        '
        Me.OP_dateien_WB6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_dateien_WB6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_dateien_WB6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.OP_dateien_WB6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.OP_dateien_WB6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_dateien_WB6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OP_dateien_WB6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OP_dateien_WB6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OP_dateien_WB6.Location = New System.Drawing.Point(285, 170)
        Me.OP_dateien_WB6.Name = "OP_dateien_WB6"
        Me.OP_dateien_WB6.Size = New System.Drawing.Size(26, 22)
        Me.OP_dateien_WB6.TabIndex = 124
        Me.OP_dateien_WB6.Tag = "6"
        Me.OP_dateien_WB6.Text = "!"
        '
        'Wahl_0
        '
        Me.Wahl_0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Wahl_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Wahl_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Wahl_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Wahl_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wahl_0.Location = New System.Drawing.Point(10, 6)
        Me.Wahl_0.Name = "Wahl_0"
        Me.Wahl_0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Wahl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wahl_0.Size = New System.Drawing.Size(264, 22)
        Me.Wahl_0.TabIndex = 111
        Me.Wahl_0.TabStop = False
        Me.Wahl_0.Tag = "0"
        Me.Wahl_0.Text = "Wahl_0"
        Me.Wahl_0.UseVisualStyleBackColor = False
        '
        'OP_dateien_WB5
        '
        Me.OP_dateien_WB5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_dateien_WB5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_dateien_WB5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.OP_dateien_WB5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.OP_dateien_WB5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_dateien_WB5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OP_dateien_WB5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OP_dateien_WB5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OP_dateien_WB5.Location = New System.Drawing.Point(285, 144)
        Me.OP_dateien_WB5.Name = "OP_dateien_WB5"
        Me.OP_dateien_WB5.Size = New System.Drawing.Size(26, 22)
        Me.OP_dateien_WB5.TabIndex = 123
        Me.OP_dateien_WB5.Tag = "5"
        Me.OP_dateien_WB5.Text = "!"
        '
        'Wahl_2
        '
        Me.Wahl_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Wahl_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Wahl_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Wahl_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Wahl_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wahl_2.Location = New System.Drawing.Point(10, 62)
        Me.Wahl_2.Name = "Wahl_2"
        Me.Wahl_2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Wahl_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wahl_2.Size = New System.Drawing.Size(264, 22)
        Me.Wahl_2.TabIndex = 113
        Me.Wahl_2.TabStop = False
        Me.Wahl_2.Tag = "2"
        Me.Wahl_2.Text = "Wahl_2"
        Me.Wahl_2.UseVisualStyleBackColor = False
        '
        'OP_dateien_WB4
        '
        Me.OP_dateien_WB4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_dateien_WB4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_dateien_WB4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.OP_dateien_WB4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.OP_dateien_WB4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_dateien_WB4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OP_dateien_WB4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OP_dateien_WB4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OP_dateien_WB4.Location = New System.Drawing.Point(285, 118)
        Me.OP_dateien_WB4.Name = "OP_dateien_WB4"
        Me.OP_dateien_WB4.Size = New System.Drawing.Size(26, 22)
        Me.OP_dateien_WB4.TabIndex = 122
        Me.OP_dateien_WB4.Tag = "4"
        Me.OP_dateien_WB4.Text = "!"
        '
        'Wahl_3
        '
        Me.Wahl_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Wahl_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Wahl_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Wahl_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Wahl_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wahl_3.Location = New System.Drawing.Point(10, 90)
        Me.Wahl_3.Name = "Wahl_3"
        Me.Wahl_3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Wahl_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wahl_3.Size = New System.Drawing.Size(264, 22)
        Me.Wahl_3.TabIndex = 114
        Me.Wahl_3.TabStop = False
        Me.Wahl_3.Tag = "3"
        Me.Wahl_3.Text = "Wahl_3"
        Me.Wahl_3.UseVisualStyleBackColor = False
        '
        'OP_dateien_WB3
        '
        Me.OP_dateien_WB3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_dateien_WB3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_dateien_WB3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.OP_dateien_WB3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.OP_dateien_WB3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_dateien_WB3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OP_dateien_WB3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OP_dateien_WB3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OP_dateien_WB3.Location = New System.Drawing.Point(285, 90)
        Me.OP_dateien_WB3.Name = "OP_dateien_WB3"
        Me.OP_dateien_WB3.Size = New System.Drawing.Size(26, 22)
        Me.OP_dateien_WB3.TabIndex = 121
        Me.OP_dateien_WB3.Tag = "3"
        Me.OP_dateien_WB3.Text = "!"
        '
        'Wahl_1
        '
        Me.Wahl_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Wahl_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Wahl_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Wahl_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Wahl_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wahl_1.Location = New System.Drawing.Point(10, 34)
        Me.Wahl_1.Name = "Wahl_1"
        Me.Wahl_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Wahl_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wahl_1.Size = New System.Drawing.Size(264, 22)
        Me.Wahl_1.TabIndex = 112
        Me.Wahl_1.TabStop = False
        Me.Wahl_1.Tag = "1"
        Me.Wahl_1.Text = "Wahl_1"
        Me.Wahl_1.UseVisualStyleBackColor = False
        '
        'OP_dateien_WB2
        '
        Me.OP_dateien_WB2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_dateien_WB2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_dateien_WB2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.OP_dateien_WB2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.OP_dateien_WB2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_dateien_WB2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OP_dateien_WB2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OP_dateien_WB2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OP_dateien_WB2.Location = New System.Drawing.Point(285, 62)
        Me.OP_dateien_WB2.Name = "OP_dateien_WB2"
        Me.OP_dateien_WB2.Size = New System.Drawing.Size(26, 22)
        Me.OP_dateien_WB2.TabIndex = 120
        Me.OP_dateien_WB2.Tag = "2"
        Me.OP_dateien_WB2.Text = "!"
        '
        'Wahl_4
        '
        Me.Wahl_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Wahl_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Wahl_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Wahl_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Wahl_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wahl_4.Location = New System.Drawing.Point(10, 118)
        Me.Wahl_4.Name = "Wahl_4"
        Me.Wahl_4.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Wahl_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wahl_4.Size = New System.Drawing.Size(264, 22)
        Me.Wahl_4.TabIndex = 115
        Me.Wahl_4.TabStop = False
        Me.Wahl_4.Tag = "4"
        Me.Wahl_4.Text = "Wahl_4"
        Me.Wahl_4.UseVisualStyleBackColor = False
        '
        'OP_dateien_WB1
        '
        Me.OP_dateien_WB1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_dateien_WB1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_dateien_WB1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.OP_dateien_WB1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.OP_dateien_WB1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_dateien_WB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OP_dateien_WB1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OP_dateien_WB1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OP_dateien_WB1.Location = New System.Drawing.Point(285, 35)
        Me.OP_dateien_WB1.Name = "OP_dateien_WB1"
        Me.OP_dateien_WB1.Size = New System.Drawing.Size(26, 22)
        Me.OP_dateien_WB1.TabIndex = 119
        Me.OP_dateien_WB1.Tag = "1"
        Me.OP_dateien_WB1.Text = "!"
        '
        'Wahl_5
        '
        Me.Wahl_5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Wahl_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Wahl_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Wahl_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Wahl_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wahl_5.Location = New System.Drawing.Point(10, 144)
        Me.Wahl_5.Name = "Wahl_5"
        Me.Wahl_5.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Wahl_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wahl_5.Size = New System.Drawing.Size(264, 22)
        Me.Wahl_5.TabIndex = 116
        Me.Wahl_5.TabStop = False
        Me.Wahl_5.Tag = "5"
        Me.Wahl_5.Text = "Wahl_5"
        Me.Wahl_5.UseVisualStyleBackColor = False
        '
        'OP_dateien_WB0
        '
        Me.OP_dateien_WB0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_dateien_WB0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_dateien_WB0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.OP_dateien_WB0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.OP_dateien_WB0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_dateien_WB0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OP_dateien_WB0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OP_dateien_WB0.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OP_dateien_WB0.Location = New System.Drawing.Point(285, 6)
        Me.OP_dateien_WB0.Name = "OP_dateien_WB0"
        Me.OP_dateien_WB0.Size = New System.Drawing.Size(26, 22)
        Me.OP_dateien_WB0.TabIndex = 118
        Me.OP_dateien_WB0.Tag = "0"
        Me.OP_dateien_WB0.Text = "!"
        '
        'Wahl_6
        '
        Me.Wahl_6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Wahl_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Wahl_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Wahl_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Wahl_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wahl_6.Location = New System.Drawing.Point(11, 170)
        Me.Wahl_6.Name = "Wahl_6"
        Me.Wahl_6.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Wahl_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wahl_6.Size = New System.Drawing.Size(264, 22)
        Me.Wahl_6.TabIndex = 117
        Me.Wahl_6.TabStop = False
        Me.Wahl_6.Tag = "6"
        Me.Wahl_6.Text = "Wahl_6"
        Me.Wahl_6.UseVisualStyleBackColor = False
        '
        'OP_DateienInfo
        '
        Me.OP_DateienInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.OP_DateienInfo.Cursor = System.Windows.Forms.Cursors.No
        Me.OP_DateienInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OP_DateienInfo.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OP_DateienInfo.FormattingEnabled = True
        Me.OP_DateienInfo.HorizontalScrollbar = True
        Me.OP_DateienInfo.ItemHeight = 15
        Me.OP_DateienInfo.Items.AddRange(New Object() {"OP_DateienInfo"})
        Me.OP_DateienInfo.Location = New System.Drawing.Point(3, 3)
        Me.OP_DateienInfo.Name = "OP_DateienInfo"
        Me.OP_DateienInfo.Size = New System.Drawing.Size(321, 290)
        Me.OP_DateienInfo.TabIndex = 125
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.OP_ProjektPfadÖffnen)
        Me.Panel5.Controls.Add(Me.PictureBox1)
        Me.Panel5.Controls.Add(Me.BereinigungStart)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(3, 293)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel5.Size = New System.Drawing.Size(321, 149)
        Me.Panel5.TabIndex = 128
        '
        'OP_ProjektPfadÖffnen
        '
        Me.OP_ProjektPfadÖffnen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_ProjektPfadÖffnen.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.OP_ProjektPfadÖffnen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_ProjektPfadÖffnen.Image = My.Resources.Resources.mnuTsVerzeichnisImExplorerÖffnen
        Me.OP_ProjektPfadÖffnen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OP_ProjektPfadÖffnen.Location = New System.Drawing.Point(10, 98)
        Me.OP_ProjektPfadÖffnen.Name = "OP_ProjektPfadÖffnen"
        Me.OP_ProjektPfadÖffnen.Size = New System.Drawing.Size(301, 41)
        Me.OP_ProjektPfadÖffnen.TabIndex = 127
        Me.OP_ProjektPfadÖffnen.Text = "OP_ProjektPfadÖffnen"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.MSG_Abbruch
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.InitialImage = My.Resources.Resources.MSG_Abbruch
        Me.PictureBox1.Location = New System.Drawing.Point(10, 14)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(59, 64)
        Me.PictureBox1.TabIndex = 126
        Me.PictureBox1.TabStop = False
        '
        'BereinigungStart
        '
        Me.BereinigungStart.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BereinigungStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BereinigungStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BereinigungStart.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BereinigungStart.Location = New System.Drawing.Point(78, 14)
        Me.BereinigungStart.Name = "BereinigungStart"
        Me.BereinigungStart.Size = New System.Drawing.Size(233, 64)
        Me.BereinigungStart.TabIndex = 116
        Me.BereinigungStart.Text = "BereinigungStart"
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'mnuTS
        '
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsMin, Me.mnuTsHilf})
        Me.mnuTS.Location = New System.Drawing.Point(0, 471)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(1176, 25)
        Me.mnuTS.Stretch = True
        Me.mnuTS.TabIndex = 76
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
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = My.Resources.Resources.mnuTsMin
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsMin.Size = New System.Drawing.Size(23, 25)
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
        'DWL_VerzeichnisPrüfen
        '
        Me.DWL_VerzeichnisPrüfen.EnableRaisingEvents = True
        Me.DWL_VerzeichnisPrüfen.Filter = "*.DWL2"
        Me.DWL_VerzeichnisPrüfen.NotifyFilter = CType((System.IO.NotifyFilters.FileName Or System.IO.NotifyFilters.LastWrite), System.IO.NotifyFilters)
        Me.DWL_VerzeichnisPrüfen.SynchronizingObject = Me
        '
        'DBL_VerzeichnisPrüfen
        '
        Me.DBL_VerzeichnisPrüfen.EnableRaisingEvents = True
        Me.DBL_VerzeichnisPrüfen.Filter = "*.DBL"
        Me.DBL_VerzeichnisPrüfen.NotifyFilter = CType((System.IO.NotifyFilters.FileName Or System.IO.NotifyFilters.LastWrite), System.IO.NotifyFilters)
        Me.DBL_VerzeichnisPrüfen.SynchronizingObject = Me
        '
        'DWL_Timer
        '
        Me.DWL_Timer.Interval = 1000
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DataGridViewImageColumn1.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewImageColumn1.FillWeight = 22.0!
        Me.DataGridViewImageColumn1.Frozen = True
        Me.DataGridViewImageColumn1.HeaderText = "L1_S"
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.Liste_00_KeinUser
        Me.DataGridViewImageColumn1.MinimumWidth = 25
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewImageColumn1.Width = 25
        '
        'OFD
        '
        Me.OFD.FileName = "OPD"
        '
        'L1_S
        '
        Me.L1_S.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.NullValue = Nothing
        Me.L1_S.DefaultCellStyle = DataGridViewCellStyle11
        Me.L1_S.FillWeight = 22.0!
        Me.L1_S.Frozen = True
        Me.L1_S.HeaderText = "L1_S"
        Me.L1_S.Image = My.Resources.Resources.Liste_00_KeinUser
        Me.L1_S.MinimumWidth = 25
        Me.L1_S.Name = "L1_S"
        Me.L1_S.ReadOnly = True
        Me.L1_S.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.L1_S.Width = 25
        '
        'L1_Index
        '
        Me.L1_Index.HeaderText = "L1_Index"
        Me.L1_Index.Name = "L1_Index"
        Me.L1_Index.ReadOnly = True
        Me.L1_Index.Visible = False
        '
        'L1_DateiNamen
        '
        Me.L1_DateiNamen.HeaderText = "L1_DateiNamen"
        Me.L1_DateiNamen.Name = "L1_DateiNamen"
        Me.L1_DateiNamen.ReadOnly = True
        Me.L1_DateiNamen.Width = 109
        '
        'L1_CadBezeichnung1
        '
        Me.L1_CadBezeichnung1.HeaderText = "L1_CadBezeichnung1"
        Me.L1_CadBezeichnung1.Name = "L1_CadBezeichnung1"
        Me.L1_CadBezeichnung1.ReadOnly = True
        Me.L1_CadBezeichnung1.Width = 137
        '
        'L1_CadBezeichnung2
        '
        Me.L1_CadBezeichnung2.HeaderText = "L1_CadBezeichnung2"
        Me.L1_CadBezeichnung2.Name = "L1_CadBezeichnung2"
        Me.L1_CadBezeichnung2.ReadOnly = True
        Me.L1_CadBezeichnung2.Width = 137
        '
        'L1_CadZeichnungsNamen
        '
        Me.L1_CadZeichnungsNamen.HeaderText = "L1_CadZeichnungsNamen"
        Me.L1_CadZeichnungsNamen.Name = "L1_CadZeichnungsNamen"
        Me.L1_CadZeichnungsNamen.ReadOnly = True
        Me.L1_CadZeichnungsNamen.Width = 159
        '
        'L1_CadErstellerNamen
        '
        Me.L1_CadErstellerNamen.HeaderText = "L1_CadErstellerNamen"
        Me.L1_CadErstellerNamen.Name = "L1_CadErstellerNamen"
        Me.L1_CadErstellerNamen.ReadOnly = True
        Me.L1_CadErstellerNamen.Width = 140
        '
        'L1_CadErstellDatum
        '
        Me.L1_CadErstellDatum.HeaderText = "L1_CadErstellDatum"
        Me.L1_CadErstellDatum.Name = "L1_CadErstellDatum"
        Me.L1_CadErstellDatum.ReadOnly = True
        Me.L1_CadErstellDatum.Width = 128
        '
        'L1_CadWaermebehandlung
        '
        Me.L1_CadWaermebehandlung.HeaderText = "L1_CadWaermebehandlung"
        Me.L1_CadWaermebehandlung.Name = "L1_CadWaermebehandlung"
        Me.L1_CadWaermebehandlung.ReadOnly = True
        Me.L1_CadWaermebehandlung.Width = 165
        '
        'L1_CadOberflaeche
        '
        Me.L1_CadOberflaeche.HeaderText = "L1_CadOberflaeche"
        Me.L1_CadOberflaeche.Name = "L1_CadOberflaeche"
        Me.L1_CadOberflaeche.ReadOnly = True
        Me.L1_CadOberflaeche.Width = 127
        '
        'L1_CadMassstab
        '
        Me.L1_CadMassstab.HeaderText = "L1_CadMassstab"
        Me.L1_CadMassstab.Name = "L1_CadMassstab"
        Me.L1_CadMassstab.ReadOnly = True
        Me.L1_CadMassstab.Width = 114
        '
        'L1_CadWerkstoff
        '
        Me.L1_CadWerkstoff.HeaderText = "L1_CadWerkstoff"
        Me.L1_CadWerkstoff.Name = "L1_CadWerkstoff"
        Me.L1_CadWerkstoff.ReadOnly = True
        Me.L1_CadWerkstoff.Width = 115
        '
        'L1_CadGewicht
        '
        Me.L1_CadGewicht.HeaderText = "L1_CadGewicht"
        Me.L1_CadGewicht.Name = "L1_CadGewicht"
        Me.L1_CadGewicht.ReadOnly = True
        Me.L1_CadGewicht.Width = 108
        '
        'L1_Bemerkung
        '
        Me.L1_Bemerkung.HeaderText = "L1_Bemerkung"
        Me.L1_Bemerkung.Name = "L1_Bemerkung"
        Me.L1_Bemerkung.ReadOnly = True
        Me.L1_Bemerkung.Width = 104
        '
        'ProjektVerwaltung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(1176, 496)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ProjektVerwaltung"
        Me.Text = "ProjektVerwaltung"
        Me.SC2.Panel1.ResumeLayout(False)
        Me.SC2.Panel2.ResumeLayout(False)
        CType(Me.SC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC2.ResumeLayout(False)
        Me.SC3.Panel1.ResumeLayout(False)
        Me.SC3.Panel2.ResumeLayout(False)
        CType(Me.SC3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC3.ResumeLayout(False)
        Me.VSB_TSC.ContentPanel.ResumeLayout(False)
        Me.VSB_TSC.TopToolStripPanel.ResumeLayout(False)
        Me.VSB_TSC.TopToolStripPanel.PerformLayout()
        Me.VSB_TSC.ResumeLayout(False)
        Me.VSB_TSC.PerformLayout()
        CType(Me.VorSchauBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.VSB_TS.ResumeLayout(False)
        Me.VSB_TS.PerformLayout()
        Me.L0_TSC.ContentPanel.ResumeLayout(False)
        Me.L0_TSC.TopToolStripPanel.ResumeLayout(False)
        Me.L0_TSC.TopToolStripPanel.PerformLayout()
        Me.L0_TSC.ResumeLayout(False)
        Me.L0_TSC.PerformLayout()
        Me.L0_Ts.ResumeLayout(False)
        Me.L0_Ts.PerformLayout()
        Me.L1_TSC.ContentPanel.ResumeLayout(False)
        Me.L1_TSC.TopToolStripPanel.ResumeLayout(False)
        Me.L1_TSC.TopToolStripPanel.PerformLayout()
        Me.L1_TSC.ResumeLayout(False)
        Me.L1_TSC.PerformLayout()
        CType(Me.L1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.L1_Ts.ResumeLayout(False)
        Me.L1_Ts.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.TabOp.ResumeLayout(False)
        Me.TabOpSuchen.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TabOpVorschaubild.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.OP_GbHintergrundFarbe.ResumeLayout(False)
        Me.OP_GbVisualStile.ResumeLayout(False)
        Me.TabOpProgramm.ResumeLayout(False)
        Me.TabOpProgramm.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.OP_IconGröße, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XDWGFADECTL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabOpSpalten.ResumeLayout(False)
        Me.TabOpSpalten.PerformLayout()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.L2_Ts.ResumeLayout(False)
        Me.L2_Ts.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.TabOpDatenbank.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.moBild.ResumeLayout(False)
        Me.TabOpDateien.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        CType(Me.DWL_VerzeichnisPrüfen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBL_VerzeichnisPrüfen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
