Partial Class Stk
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

        components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Stk))
        Me.StkListe = New System.Windows.Forms.DataGridView()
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
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.U_PÜT = New System.Windows.Forms.Label()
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
        Me.SchriftkopfPanel = New System.Windows.Forms.Panel()
        Me.U_SÜT = New System.Windows.Forms.Label()
        Me.U_RGB2 = New System.Windows.Forms.Button()
        Me.U_RGB1 = New System.Windows.Forms.Button()
        Me.U_RG = New System.Windows.Forms.TextBox()
        Me.U_RGT = New System.Windows.Forms.Label()
        Me.U_DET = New System.Windows.Forms.Label()
        Me.U_D = New System.Windows.Forms.DateTimePicker()
        Me.U_N = New System.Windows.Forms.TextBox()
        Me.U_B2 = New System.Windows.Forms.TextBox()
        Me.U_B1 = New System.Windows.Forms.TextBox()
        Me.U_ZN = New System.Windows.Forms.TextBox()
        Me.U_DT = New System.Windows.Forms.Label()
        Me.U_NT = New System.Windows.Forms.Label()
        Me.U_B2T = New System.Windows.Forms.Label()
        Me.U_B1T = New System.Windows.Forms.Label()
        Me.U_ZNT = New System.Windows.Forms.Label()
        Me.ZeileListe = New System.Windows.Forms.DataGridView()
        Me.ZeileListeBezeichnug = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZeileListeWert = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.O_SchriftkopfAK = New System.Windows.Forms.CheckBox()
        Me.O_StkBreiteSkalierenMessen = New System.Windows.Forms.Button()
        Me.O_StkBreiteSkalieren = New System.Windows.Forms.NumericUpDown()
        Me.O_SpSk = New System.Windows.Forms.NumericUpDown()
        Me.O_SpSkT = New System.Windows.Forms.Label()
        Me.O_StkBreiteSkalierenEin = New System.Windows.Forms.CheckBox()
        Me.mnuSpLi = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSpLiStandard = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSpLiAlleSpaltenEin = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpLiAlleSpaltenAus = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSpLiAlleSpaltenLinks = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpLiAlleSpaltenRechts = New System.Windows.Forms.ToolStripMenuItem()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAktu = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFehler = New System.Windows.Forms.ToolStripLabel()
        Me.mnuTsZeichnung = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsTabelle = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsExcel = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsPoszeigen = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsPosDoppelteEntfernen = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsRef = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsPosStkEig = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsStK = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsPosSort = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsPos = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsPos3D = New System.Windows.Forms.ToolStripButton()
        Me.PositionsAnzeige = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PositionsNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZeichnungsNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bezeichnung1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bezeichnung2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stückzahl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Länge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Breite = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Höhe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LängenEinheit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gewicht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GewichtsEinheit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PreisStück = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PreisStückEinheit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PreisLGF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PreisLGFEinheit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bemerkung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TeileNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TeileMaß = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Texthöhe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WahlPositionsText = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextPosition = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Symbol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Trennzeichen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Umranden = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FarbeAnpassen = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.UmrandungsArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Volumen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VolumenEinheit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dichte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DichteEinheit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Material = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Objekthöhe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.StkListe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProListeTeile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        CType(Me.KuListeTeile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SchriftkopfPanel.SuspendLayout()
        CType(Me.ZeileListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.O_StkBreiteSkalieren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.O_SpSk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuSpLi.SuspendLayout()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'StkListe
        '
        Me.StkListe.AllowUserToAddRows = False
        Me.StkListe.AllowUserToOrderColumns = True
        Me.StkListe.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.StkListe.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.StkListe.BackgroundColor = System.Drawing.Color.White
        Me.StkListe.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StkListe.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.StkListe.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.StkListe.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PositionsAnzeige, Me.PositionsNr, Me.ZeichnungsNr, Me.Bezeichnung1, Me.Bezeichnung2, Me.Stückzahl, Me.Länge, Me.Breite, Me.Höhe, Me.LängenEinheit, Me.Gewicht, Me.GewichtsEinheit, Me.PreisStück, Me.PreisStückEinheit, Me.PreisLGF, Me.PreisLGFEinheit, Me.Bemerkung, Me.TeileNr, Me.TeileMaß, Me.Texthöhe, Me.WahlPositionsText, Me.TextPosition, Me.Symbol, Me.Trennzeichen, Me.Umranden, Me.FarbeAnpassen, Me.UmrandungsArt, Me.Volumen, Me.VolumenEinheit, Me.Dichte, Me.DichteEinheit, Me.Material, Me.Objekthöhe})
        Me.StkListe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StkListe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StkListe.Location = New System.Drawing.Point(0, 207)
        Me.StkListe.Margin = New System.Windows.Forms.Padding(10)
        Me.StkListe.MultiSelect = False
        Me.StkListe.Name = "StkListe"
        Me.StkListe.RowHeadersWidth = 25
        Me.StkListe.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.StkListe.Size = New System.Drawing.Size(682, 239)
        Me.StkListe.TabIndex = 5
        '
        'ProListeTeile
        '
        Me.ProListeTeile.AllowUserToAddRows = False
        Me.ProListeTeile.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.ProListeTeile.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.ProListeTeile.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.ProListeTeile.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ProListeTeile.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ProListeTeile.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.ProListeTeile.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ProListeTeile.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProTeileNr, Me.ProBezeichnung1, Me.ProBezeichnung2, Me.ProNorm0, Me.ProNorm1, Me.ProNorm2, Me.ProNorm3, Me.ProNorm4, Me.ProNorm5})
        Me.ProListeTeile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ProListeTeile.Location = New System.Drawing.Point(3, 640)
        Me.ProListeTeile.Margin = New System.Windows.Forms.Padding(0)
        Me.ProListeTeile.MultiSelect = False
        Me.ProListeTeile.Name = "ProListeTeile"
        Me.ProListeTeile.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ProListeTeile.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.ProListeTeile.RowHeadersWidth = 25
        Me.ProListeTeile.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ProListeTeile.Size = New System.Drawing.Size(857, 59)
        Me.ProListeTeile.TabIndex = 5
        Me.ProListeTeile.Visible = False
        '
        'ProTeileNr
        '
        Me.ProTeileNr.HeaderText = "ProTeileNr"
        Me.ProTeileNr.Name = "ProTeileNr"
        Me.ProTeileNr.Width = 82
        '
        'ProBezeichnung1
        '
        Me.ProBezeichnung1.HeaderText = "ProBezeichnung1"
        Me.ProBezeichnung1.Name = "ProBezeichnung1"
        Me.ProBezeichnung1.Width = 116
        '
        'ProBezeichnung2
        '
        Me.ProBezeichnung2.HeaderText = "ProBezeichnung2"
        Me.ProBezeichnung2.Name = "ProBezeichnung2"
        Me.ProBezeichnung2.Width = 116
        '
        'ProNorm0
        '
        Me.ProNorm0.HeaderText = "ProNorm0"
        Me.ProNorm0.Name = "ProNorm0"
        Me.ProNorm0.Width = 79
        '
        'ProNorm1
        '
        Me.ProNorm1.HeaderText = "ProNorm11"
        Me.ProNorm1.Name = "ProNorm1"
        Me.ProNorm1.Width = 85
        '
        'ProNorm2
        '
        Me.ProNorm2.HeaderText = "ProNorm2"
        Me.ProNorm2.Name = "ProNorm2"
        Me.ProNorm2.Width = 79
        '
        'ProNorm3
        '
        Me.ProNorm3.HeaderText = "ProNorm3"
        Me.ProNorm3.Name = "ProNorm3"
        Me.ProNorm3.Width = 79
        '
        'ProNorm4
        '
        Me.ProNorm4.HeaderText = "ProNorm4"
        Me.ProNorm4.Name = "ProNorm4"
        Me.ProNorm4.Width = 79
        '
        'ProNorm5
        '
        Me.ProNorm5.HeaderText = "ProNorm5"
        Me.ProNorm5.Name = "ProNorm5"
        Me.ProNorm5.Width = 79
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
        Me.SC1.Panel1.BackColor = System.Drawing.Color.White
        Me.SC1.Panel1.Controls.Add(Me.StkListe)
        Me.SC1.Panel1.Controls.Add(Me.U_PÜT)
        Me.SC1.Panel1.Controls.Add(Me.KuListeTeile)
        Me.SC1.Panel1.Controls.Add(Me.ProListeTeile)
        Me.SC1.Panel1.Controls.Add(Me.SchriftkopfPanel)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.Controls.Add(Me.ZeileListe)
        Me.SC1.Panel2.Controls.Add(Me.Panel2)
        Me.SC1.Size = New System.Drawing.Size(898, 446)
        Me.SC1.SplitterDistance = 682
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 88
        '
        'U_PÜT
        '
        Me.U_PÜT.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.U_PÜT.Dock = System.Windows.Forms.DockStyle.Top
        Me.U_PÜT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.U_PÜT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.U_PÜT.Location = New System.Drawing.Point(0, 187)
        Me.U_PÜT.Name = "U_PÜT"
        Me.U_PÜT.Size = New System.Drawing.Size(682, 20)
        Me.U_PÜT.TabIndex = 92
        Me.U_PÜT.Text = "U_PÜT"
        Me.U_PÜT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'KuListeTeile
        '
        Me.KuListeTeile.AllowUserToAddRows = False
        Me.KuListeTeile.AllowUserToOrderColumns = True
        Me.KuListeTeile.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.KuListeTeile.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.KuListeTeile.BackgroundColor = System.Drawing.Color.White
        Me.KuListeTeile.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.KuListeTeile.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.KuListeTeile.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.KuListeTeile.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.KuTeileNr, Me.KuTeileMaß, Me.KuMitMaß, Me.KuZeichnungsNr, Me.KuBezeichnung1, Me.KuBezeichnung2, Me.KuStückzahl, Me.KuLänge, Me.KuBreite, Me.KuHöhe, Me.KuLängenEinheit, Me.KuGewicht, Me.KuGewichtsEinheit, Me.KuPreisStück, Me.KuPreisStückEinheit, Me.KuPreisLGF, Me.KuPreisLGFEinheit, Me.KuBemerkung})
        Me.KuListeTeile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KuListeTeile.Location = New System.Drawing.Point(3, 555)
        Me.KuListeTeile.Margin = New System.Windows.Forms.Padding(10)
        Me.KuListeTeile.MultiSelect = False
        Me.KuListeTeile.Name = "KuListeTeile"
        Me.KuListeTeile.RowHeadersWidth = 25
        Me.KuListeTeile.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.KuListeTeile.Size = New System.Drawing.Size(860, 79)
        Me.KuListeTeile.TabIndex = 91
        Me.KuListeTeile.Visible = False
        '
        'KuTeileNr
        '
        Me.KuTeileNr.HeaderText = "KuTeileNr"
        Me.KuTeileNr.Name = "KuTeileNr"
        Me.KuTeileNr.Width = 79
        '
        'KuTeileMaß
        '
        Me.KuTeileMaß.HeaderText = "KuTeileMaß"
        Me.KuTeileMaß.Name = "KuTeileMaß"
        Me.KuTeileMaß.Width = 89
        '
        'KuMitMaß
        '
        Me.KuMitMaß.HeaderText = "KuMitMaß"
        Me.KuMitMaß.Name = "KuMitMaß"
        Me.KuMitMaß.Width = 61
        '
        'KuZeichnungsNr
        '
        Me.KuZeichnungsNr.HeaderText = "KuZeichnungsNr"
        Me.KuZeichnungsNr.Name = "KuZeichnungsNr"
        Me.KuZeichnungsNr.Width = 112
        '
        'KuBezeichnung1
        '
        Me.KuBezeichnung1.HeaderText = "KuBezeichnung1"
        Me.KuBezeichnung1.Name = "KuBezeichnung1"
        Me.KuBezeichnung1.Width = 113
        '
        'KuBezeichnung2
        '
        Me.KuBezeichnung2.HeaderText = "KuBezeichnung2"
        Me.KuBezeichnung2.Name = "KuBezeichnung2"
        Me.KuBezeichnung2.Width = 113
        '
        'KuStückzahl
        '
        Me.KuStückzahl.HeaderText = "KuStückzahl"
        Me.KuStückzahl.Name = "KuStückzahl"
        Me.KuStückzahl.Width = 92
        '
        'KuLänge
        '
        Me.KuLänge.HeaderText = "KuLänge"
        Me.KuLänge.Name = "KuLänge"
        Me.KuLänge.Width = 75
        '
        'KuBreite
        '
        Me.KuBreite.HeaderText = "KuBreite"
        Me.KuBreite.Name = "KuBreite"
        Me.KuBreite.Width = 72
        '
        'KuHöhe
        '
        Me.KuHöhe.HeaderText = "KuHöhe"
        Me.KuHöhe.Name = "KuHöhe"
        Me.KuHöhe.Width = 71
        '
        'KuLängenEinheit
        '
        Me.KuLängenEinheit.HeaderText = "KuLängenEinheit"
        Me.KuLängenEinheit.Name = "KuLängenEinheit"
        Me.KuLängenEinheit.Width = 113
        '
        'KuGewicht
        '
        Me.KuGewicht.HeaderText = "KuGewicht"
        Me.KuGewicht.Name = "KuGewicht"
        Me.KuGewicht.Width = 84
        '
        'KuGewichtsEinheit
        '
        Me.KuGewichtsEinheit.HeaderText = "KuGewichtsEinheit"
        Me.KuGewichtsEinheit.Name = "KuGewichtsEinheit"
        Me.KuGewichtsEinheit.Width = 121
        '
        'KuPreisStück
        '
        Me.KuPreisStück.HeaderText = "KuPreisStück"
        Me.KuPreisStück.Name = "KuPreisStück"
        Me.KuPreisStück.Width = 96
        '
        'KuPreisStückEinheit
        '
        Me.KuPreisStückEinheit.HeaderText = "KuPreisStückEinheit"
        Me.KuPreisStückEinheit.Name = "KuPreisStückEinheit"
        Me.KuPreisStückEinheit.Width = 128
        '
        'KuPreisLGF
        '
        Me.KuPreisLGF.HeaderText = "KuPreisLGF"
        Me.KuPreisLGF.Name = "KuPreisLGF"
        Me.KuPreisLGF.Width = 88
        '
        'KuPreisLGFEinheit
        '
        Me.KuPreisLGFEinheit.HeaderText = "KuPreisLGFEinheit"
        Me.KuPreisLGFEinheit.Name = "KuPreisLGFEinheit"
        Me.KuPreisLGFEinheit.Width = 120
        '
        'KuBemerkung
        '
        Me.KuBemerkung.HeaderText = "KuBemerkung"
        Me.KuBemerkung.Name = "KuBemerkung"
        Me.KuBemerkung.Width = 99
        '
        'SchriftkopfPanel
        '
        Me.SchriftkopfPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SchriftkopfPanel.Controls.Add(Me.U_SÜT)
        Me.SchriftkopfPanel.Controls.Add(Me.U_RGB2)
        Me.SchriftkopfPanel.Controls.Add(Me.U_RGB1)
        Me.SchriftkopfPanel.Controls.Add(Me.U_RG)
        Me.SchriftkopfPanel.Controls.Add(Me.U_RGT)
        Me.SchriftkopfPanel.Controls.Add(Me.U_DET)
        Me.SchriftkopfPanel.Controls.Add(Me.U_D)
        Me.SchriftkopfPanel.Controls.Add(Me.U_N)
        Me.SchriftkopfPanel.Controls.Add(Me.U_B2)
        Me.SchriftkopfPanel.Controls.Add(Me.U_B1)
        Me.SchriftkopfPanel.Controls.Add(Me.U_ZN)
        Me.SchriftkopfPanel.Controls.Add(Me.U_DT)
        Me.SchriftkopfPanel.Controls.Add(Me.U_NT)
        Me.SchriftkopfPanel.Controls.Add(Me.U_B2T)
        Me.SchriftkopfPanel.Controls.Add(Me.U_B1T)
        Me.SchriftkopfPanel.Controls.Add(Me.U_ZNT)
        Me.SchriftkopfPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.SchriftkopfPanel.Location = New System.Drawing.Point(0, 0)
        Me.SchriftkopfPanel.Name = "SchriftkopfPanel"
        Me.SchriftkopfPanel.Size = New System.Drawing.Size(682, 187)
        Me.SchriftkopfPanel.TabIndex = 88
        '
        'U_SÜT
        '
        Me.U_SÜT.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.U_SÜT.Dock = System.Windows.Forms.DockStyle.Top
        Me.U_SÜT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.U_SÜT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.U_SÜT.Location = New System.Drawing.Point(0, 0)
        Me.U_SÜT.Name = "U_SÜT"
        Me.U_SÜT.Size = New System.Drawing.Size(682, 20)
        Me.U_SÜT.TabIndex = 89
        Me.U_SÜT.Text = "U_SÜT"
        Me.U_SÜT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'U_RGB2
        '
        Me.U_RGB2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.U_RGB2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.U_RGB2.Location = New System.Drawing.Point(14, 149)
        Me.U_RGB2.Name = "U_RGB2"
        Me.U_RGB2.Size = New System.Drawing.Size(616, 23)
        Me.U_RGB2.TabIndex = 88
        Me.U_RGB2.Text = "U_RGB2"
        Me.U_RGB2.UseVisualStyleBackColor = True
        '
        'U_RGB1
        '
        Me.U_RGB1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.U_RGB1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.U_RGB1.Location = New System.Drawing.Point(376, 106)
        Me.U_RGB1.Name = "U_RGB1"
        Me.U_RGB1.Size = New System.Drawing.Size(254, 21)
        Me.U_RGB1.TabIndex = 87
        Me.U_RGB1.Text = "U_RGB1"
        Me.U_RGB1.UseVisualStyleBackColor = True
        '
        'U_RG
        '
        Me.U_RG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.U_RG.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.U_RG.Location = New System.Drawing.Point(510, 82)
        Me.U_RG.Name = "U_RG"
        Me.U_RG.Size = New System.Drawing.Size(120, 19)
        Me.U_RG.TabIndex = 13
        '
        'U_RGT
        '
        Me.U_RGT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.U_RGT.Location = New System.Drawing.Point(376, 82)
        Me.U_RGT.Margin = New System.Windows.Forms.Padding(2)
        Me.U_RGT.Name = "U_RGT"
        Me.U_RGT.Size = New System.Drawing.Size(129, 19)
        Me.U_RGT.TabIndex = 12
        Me.U_RGT.Text = "U_RGT"
        Me.U_RGT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'U_DET
        '
        Me.U_DET.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.U_DET.BackColor = System.Drawing.Color.Transparent
        Me.U_DET.Location = New System.Drawing.Point(627, 32)
        Me.U_DET.Margin = New System.Windows.Forms.Padding(2)
        Me.U_DET.Name = "U_DET"
        Me.U_DET.Size = New System.Drawing.Size(165, 24)
        Me.U_DET.TabIndex = 11
        Me.U_DET.Text = "U_DET"
        Me.U_DET.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'U_D
        '
        Me.U_D.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.U_D.Location = New System.Drawing.Point(510, 39)
        Me.U_D.Margin = New System.Windows.Forms.Padding(0)
        Me.U_D.Name = "U_D"
        Me.U_D.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.U_D.Size = New System.Drawing.Size(120, 20)
        Me.U_D.TabIndex = 10
        '
        'U_N
        '
        Me.U_N.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.U_N.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.U_N.Location = New System.Drawing.Point(144, 108)
        Me.U_N.Name = "U_N"
        Me.U_N.Size = New System.Drawing.Size(206, 19)
        Me.U_N.TabIndex = 7
        '
        'U_B2
        '
        Me.U_B2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.U_B2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.U_B2.Location = New System.Drawing.Point(144, 85)
        Me.U_B2.Name = "U_B2"
        Me.U_B2.Size = New System.Drawing.Size(206, 19)
        Me.U_B2.TabIndex = 5
        '
        'U_B1
        '
        Me.U_B1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.U_B1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.U_B1.Location = New System.Drawing.Point(144, 62)
        Me.U_B1.Name = "U_B1"
        Me.U_B1.Size = New System.Drawing.Size(206, 19)
        Me.U_B1.TabIndex = 3
        '
        'U_ZN
        '
        Me.U_ZN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.U_ZN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.U_ZN.Location = New System.Drawing.Point(144, 39)
        Me.U_ZN.Name = "U_ZN"
        Me.U_ZN.Size = New System.Drawing.Size(206, 19)
        Me.U_ZN.TabIndex = 1
        '
        'U_DT
        '
        Me.U_DT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.U_DT.Location = New System.Drawing.Point(373, 39)
        Me.U_DT.Margin = New System.Windows.Forms.Padding(2)
        Me.U_DT.Name = "U_DT"
        Me.U_DT.Size = New System.Drawing.Size(132, 19)
        Me.U_DT.TabIndex = 8
        Me.U_DT.Text = "U_DT"
        Me.U_DT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'U_NT
        '
        Me.U_NT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.U_NT.Location = New System.Drawing.Point(11, 106)
        Me.U_NT.Margin = New System.Windows.Forms.Padding(2)
        Me.U_NT.Name = "U_NT"
        Me.U_NT.Size = New System.Drawing.Size(132, 19)
        Me.U_NT.TabIndex = 6
        Me.U_NT.Text = "U_NT"
        Me.U_NT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'U_B2T
        '
        Me.U_B2T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.U_B2T.Location = New System.Drawing.Point(11, 83)
        Me.U_B2T.Margin = New System.Windows.Forms.Padding(2)
        Me.U_B2T.Name = "U_B2T"
        Me.U_B2T.Size = New System.Drawing.Size(132, 19)
        Me.U_B2T.TabIndex = 4
        Me.U_B2T.Text = "U_B2T"
        Me.U_B2T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'U_B1T
        '
        Me.U_B1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.U_B1T.Location = New System.Drawing.Point(11, 60)
        Me.U_B1T.Margin = New System.Windows.Forms.Padding(2)
        Me.U_B1T.Name = "U_B1T"
        Me.U_B1T.Size = New System.Drawing.Size(132, 19)
        Me.U_B1T.TabIndex = 2
        Me.U_B1T.Text = "U_B1T"
        Me.U_B1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'U_ZNT
        '
        Me.U_ZNT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.U_ZNT.Location = New System.Drawing.Point(11, 37)
        Me.U_ZNT.Margin = New System.Windows.Forms.Padding(2)
        Me.U_ZNT.Name = "U_ZNT"
        Me.U_ZNT.Size = New System.Drawing.Size(132, 19)
        Me.U_ZNT.TabIndex = 0
        Me.U_ZNT.Text = "U_ZNT"
        Me.U_ZNT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ZeileListe
        '
        Me.ZeileListe.AllowUserToAddRows = False
        Me.ZeileListe.AllowUserToDeleteRows = False
        Me.ZeileListe.AllowUserToOrderColumns = True
        Me.ZeileListe.AllowUserToResizeColumns = False
        Me.ZeileListe.AllowUserToResizeRows = False
        Me.ZeileListe.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.ZeileListe.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.ZeileListe.BackgroundColor = System.Drawing.Color.White
        Me.ZeileListe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ZeileListe.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.ZeileListe.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ZeileListe.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.ZeileListe.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ZeileListe.ColumnHeadersVisible = False
        Me.ZeileListe.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ZeileListeBezeichnug, Me.ZeileListeWert})
        Me.ZeileListe.Cursor = System.Windows.Forms.Cursors.Default
        Me.ZeileListe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ZeileListe.Location = New System.Drawing.Point(0, 0)
        Me.ZeileListe.Margin = New System.Windows.Forms.Padding(10)
        Me.ZeileListe.MultiSelect = False
        Me.ZeileListe.Name = "ZeileListe"
        Me.ZeileListe.RowHeadersVisible = False
        Me.ZeileListe.RowHeadersWidth = 25
        Me.ZeileListe.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ZeileListe.Size = New System.Drawing.Size(211, 343)
        Me.ZeileListe.TabIndex = 135
        '
        'ZeileListeBezeichnug
        '
        Me.ZeileListeBezeichnug.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ZeileListeBezeichnug.DefaultCellStyle = DataGridViewCellStyle15
        Me.ZeileListeBezeichnug.HeaderText = "ZeileListeBezeichnug"
        Me.ZeileListeBezeichnug.Name = "ZeileListeBezeichnug"
        Me.ZeileListeBezeichnug.ReadOnly = True
        Me.ZeileListeBezeichnug.Width = 5
        '
        'ZeileListeWert
        '
        Me.ZeileListeWert.HeaderText = "ZeileListeWert"
        Me.ZeileListeWert.Name = "ZeileListeWert"
        Me.ZeileListeWert.ReadOnly = True
        Me.ZeileListeWert.Width = 5
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel2.Controls.Add(Me.O_SchriftkopfAK)
        Me.Panel2.Controls.Add(Me.O_StkBreiteSkalierenMessen)
        Me.Panel2.Controls.Add(Me.O_StkBreiteSkalieren)
        Me.Panel2.Controls.Add(Me.O_SpSk)
        Me.Panel2.Controls.Add(Me.O_SpSkT)
        Me.Panel2.Controls.Add(Me.O_StkBreiteSkalierenEin)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 343)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(211, 103)
        Me.Panel2.TabIndex = 134
        '
        'O_SchriftkopfAK
        '
        Me.O_SchriftkopfAK.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.O_SchriftkopfAK.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.O_SchriftkopfAK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.O_SchriftkopfAK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.O_SchriftkopfAK.Location = New System.Drawing.Point(8, 67)
        Me.O_SchriftkopfAK.Margin = New System.Windows.Forms.Padding(1)
        Me.O_SchriftkopfAK.Name = "O_SchriftkopfAK"
        Me.O_SchriftkopfAK.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.O_SchriftkopfAK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.O_SchriftkopfAK.Size = New System.Drawing.Size(190, 21)
        Me.O_SchriftkopfAK.TabIndex = 151
        Me.O_SchriftkopfAK.TabStop = False
        Me.O_SchriftkopfAK.Text = "O_SchriftkopfAK"
        Me.O_SchriftkopfAK.UseVisualStyleBackColor = False
        '
        'O_StkBreiteSkalierenMessen
        '
        Me.O_StkBreiteSkalierenMessen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.O_StkBreiteSkalierenMessen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.O_StkBreiteSkalierenMessen.BackgroundImage = My.Resources.Resources.mnuTsHil
        Me.O_StkBreiteSkalierenMessen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.O_StkBreiteSkalierenMessen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.O_StkBreiteSkalierenMessen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.O_StkBreiteSkalierenMessen.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.O_StkBreiteSkalierenMessen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.O_StkBreiteSkalierenMessen.Location = New System.Drawing.Point(183, 40)
        Me.O_StkBreiteSkalierenMessen.Margin = New System.Windows.Forms.Padding(0)
        Me.O_StkBreiteSkalierenMessen.Name = "O_StkBreiteSkalierenMessen"
        Me.O_StkBreiteSkalierenMessen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.O_StkBreiteSkalierenMessen.Size = New System.Drawing.Size(17, 20)
        Me.O_StkBreiteSkalierenMessen.TabIndex = 150
        Me.O_StkBreiteSkalierenMessen.TabStop = False
        Me.O_StkBreiteSkalierenMessen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.O_StkBreiteSkalierenMessen.UseVisualStyleBackColor = False
        '
        'O_StkBreiteSkalieren
        '
        Me.O_StkBreiteSkalieren.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.O_StkBreiteSkalieren.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.O_StkBreiteSkalieren.Cursor = System.Windows.Forms.Cursors.Hand
        Me.O_StkBreiteSkalieren.DecimalPlaces = 1
        Me.O_StkBreiteSkalieren.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.O_StkBreiteSkalieren.Location = New System.Drawing.Point(125, 41)
        Me.O_StkBreiteSkalieren.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.O_StkBreiteSkalieren.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.O_StkBreiteSkalieren.Name = "O_StkBreiteSkalieren"
        Me.O_StkBreiteSkalieren.Size = New System.Drawing.Size(56, 16)
        Me.O_StkBreiteSkalieren.TabIndex = 149
        Me.O_StkBreiteSkalieren.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'O_SpSk
        '
        Me.O_SpSk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.O_SpSk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.O_SpSk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.O_SpSk.DecimalPlaces = 2
        Me.O_SpSk.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.O_SpSk.Location = New System.Drawing.Point(117, 13)
        Me.O_SpSk.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.O_SpSk.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.O_SpSk.Name = "O_SpSk"
        Me.O_SpSk.Size = New System.Drawing.Size(83, 16)
        Me.O_SpSk.TabIndex = 46
        Me.O_SpSk.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'O_SpSkT
        '
        Me.O_SpSkT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.O_SpSkT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.O_SpSkT.Location = New System.Drawing.Point(8, 9)
        Me.O_SpSkT.Margin = New System.Windows.Forms.Padding(2)
        Me.O_SpSkT.Name = "O_SpSkT"
        Me.O_SpSkT.Size = New System.Drawing.Size(192, 21)
        Me.O_SpSkT.TabIndex = 1
        Me.O_SpSkT.Text = "O_SpSkT"
        Me.O_SpSkT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'O_StkBreiteSkalierenEin
        '
        Me.O_StkBreiteSkalierenEin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.O_StkBreiteSkalierenEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.O_StkBreiteSkalierenEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.O_StkBreiteSkalierenEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.O_StkBreiteSkalierenEin.Location = New System.Drawing.Point(8, 38)
        Me.O_StkBreiteSkalierenEin.Margin = New System.Windows.Forms.Padding(1)
        Me.O_StkBreiteSkalierenEin.Name = "O_StkBreiteSkalierenEin"
        Me.O_StkBreiteSkalierenEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.O_StkBreiteSkalierenEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.O_StkBreiteSkalierenEin.Size = New System.Drawing.Size(192, 21)
        Me.O_StkBreiteSkalierenEin.TabIndex = 148
        Me.O_StkBreiteSkalierenEin.TabStop = False
        Me.O_StkBreiteSkalierenEin.Text = "O_StkBreiteSkalierenEin"
        Me.O_StkBreiteSkalierenEin.UseVisualStyleBackColor = False
        '
        'mnuSpLi
        '
        Me.mnuSpLi.DropShadowEnabled = False
        Me.mnuSpLi.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpLiStandard, Me.ToolStripSeparator1, Me.mnuSpLiAlleSpaltenEin, Me.mnuSpLiAlleSpaltenAus, Me.ToolStripSeparator2, Me.mnuSpLiAlleSpaltenLinks, Me.mnuSpLiAlleSpaltenRechts})
        Me.mnuSpLi.Name = "mnuSTK"
        Me.mnuSpLi.ShowImageMargin = False
        Me.mnuSpLi.ShowItemToolTips = False
        Me.mnuSpLi.Size = New System.Drawing.Size(191, 126)
        '
        'mnuSpLiStandard
        '
        Me.mnuSpLiStandard.Name = "mnuSpLiStandard"
        Me.mnuSpLiStandard.Size = New System.Drawing.Size(190, 22)
        Me.mnuSpLiStandard.Text = "mnuSpLiStandard"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(187, 6)
        '
        'mnuSpLiAlleSpaltenEin
        '
        Me.mnuSpLiAlleSpaltenEin.Name = "mnuSpLiAlleSpaltenEin"
        Me.mnuSpLiAlleSpaltenEin.Size = New System.Drawing.Size(190, 22)
        Me.mnuSpLiAlleSpaltenEin.Text = "mnuSpLiAlleSpaltenEin"
        '
        'mnuSpLiAlleSpaltenAus
        '
        Me.mnuSpLiAlleSpaltenAus.Name = "mnuSpLiAlleSpaltenAus"
        Me.mnuSpLiAlleSpaltenAus.Size = New System.Drawing.Size(190, 22)
        Me.mnuSpLiAlleSpaltenAus.Text = "mnuSpLiAlleSpaltenAus"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(187, 6)
        '
        'mnuSpLiAlleSpaltenLinks
        '
        Me.mnuSpLiAlleSpaltenLinks.Name = "mnuSpLiAlleSpaltenLinks"
        Me.mnuSpLiAlleSpaltenLinks.Size = New System.Drawing.Size(190, 22)
        Me.mnuSpLiAlleSpaltenLinks.Text = "mnuSpLiAlleSpaltenLinks"
        '
        'mnuSpLiAlleSpaltenRechts
        '
        Me.mnuSpLiAlleSpaltenRechts.Name = "mnuSpLiAlleSpaltenRechts"
        Me.mnuSpLiAlleSpaltenRechts.Size = New System.Drawing.Size(190, 22)
        Me.mnuSpLiAlleSpaltenRechts.Text = "mnuSpLiAlleSpaltenRechts"
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsAktu, Me.mnuTsFehler, Me.mnuTsZeichnung, Me.mnuTsTabelle, Me.mnuTsExcel, Me.mnuTsPoszeigen, Me.mnuTsPosDoppelteEntfernen, Me.mnuTsRef, Me.mnuTsPosStkEig, Me.mnuTsStK, Me.mnuTsPosSort, Me.mnuTsPos, Me.mnuTsPos3D})
        Me.mnuTS.Location = New System.Drawing.Point(0, 446)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(898, 25)
        Me.mnuTS.TabIndex = 89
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
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsMin.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsAktu
        '
        Me.mnuTsAktu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAktu.Image = My.Resources.Resources.mnuTsAktuallisieren
        Me.mnuTsAktu.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAktu.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsAktu.Name = "mnuTsAktu"
        Me.mnuTsAktu.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsFehler
        '
        Me.mnuTsFehler.ForeColor = System.Drawing.Color.Red
        Me.mnuTsFehler.Name = "mnuTsFehler"
        Me.mnuTsFehler.Size = New System.Drawing.Size(74, 22)
        Me.mnuTsFehler.Text = "mnuTsFehler"
        '
        'mnuTsZeichnung
        '
        Me.mnuTsZeichnung.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsZeichnung.Image = My.Resources.Resources.mnuTsZeichnung
        Me.mnuTsZeichnung.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsZeichnung.Margin = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.mnuTsZeichnung.Name = "mnuTsZeichnung"
        Me.mnuTsZeichnung.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsTabelle
        '
        Me.mnuTsTabelle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsTabelle.Image = My.Resources.Resources.mnuTsTabelle
        Me.mnuTsTabelle.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsTabelle.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsTabelle.Name = "mnuTsTabelle"
        Me.mnuTsTabelle.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsExcel
        '
        Me.mnuTsExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsExcel.Image = My.Resources.Resources.mnuTsExcel
        Me.mnuTsExcel.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsExcel.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsExcel.Name = "mnuTsExcel"
        Me.mnuTsExcel.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsPoszeigen
        '
        Me.mnuTsPoszeigen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsPoszeigen.Image = My.Resources.Resources.mnuTsPosZeigen
        Me.mnuTsPoszeigen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsPoszeigen.Margin = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.mnuTsPoszeigen.Name = "mnuTsPoszeigen"
        Me.mnuTsPoszeigen.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsPosDoppelteEntfernen
        '
        Me.mnuTsPosDoppelteEntfernen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsPosDoppelteEntfernen.Image = My.Resources.Resources.mnuTsPosSortSTK
        Me.mnuTsPosDoppelteEntfernen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsPosDoppelteEntfernen.Margin = New System.Windows.Forms.Padding(20, 1, 0, 2)
        Me.mnuTsPosDoppelteEntfernen.Name = "mnuTsPosDoppelteEntfernen"
        Me.mnuTsPosDoppelteEntfernen.Size = New System.Drawing.Size(23, 22)
        '
        'mnuTsRef
        '
        Me.mnuTsRef.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsRef.BackColor = System.Drawing.Color.Azure
        Me.mnuTsRef.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsRef.Image = My.Resources.Resources.mnuTsRef
        Me.mnuTsRef.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsRef.Margin = New System.Windows.Forms.Padding(2, 2, 10, 2)
        Me.mnuTsRef.Name = "mnuTsRef"
        Me.mnuTsRef.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsPosStkEig
        '
        Me.mnuTsPosStkEig.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsPosStkEig.BackColor = System.Drawing.Color.Azure
        Me.mnuTsPosStkEig.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsPosStkEig.Image = My.Resources.Resources.mnuTsPosStkEig
        Me.mnuTsPosStkEig.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsPosStkEig.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsPosStkEig.Name = "mnuTsPosStkEig"
        Me.mnuTsPosStkEig.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsStK
        '
        Me.mnuTsStK.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsStK.BackColor = System.Drawing.Color.Azure
        Me.mnuTsStK.Checked = True
        Me.mnuTsStK.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuTsStK.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsStK.Image = My.Resources.Resources.mnuTsStk
        Me.mnuTsStK.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsStK.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsStK.Name = "mnuTsStK"
        Me.mnuTsStK.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsPosSort
        '
        Me.mnuTsPosSort.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsPosSort.BackColor = System.Drawing.Color.Azure
        Me.mnuTsPosSort.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsPosSort.Image = My.Resources.Resources.mnuTsPosSort
        Me.mnuTsPosSort.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsPosSort.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsPosSort.Name = "mnuTsPosSort"
        Me.mnuTsPosSort.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsPos
        '
        Me.mnuTsPos.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsPos.BackColor = System.Drawing.Color.Azure
        Me.mnuTsPos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsPos.Image = My.Resources.Resources.mnuTsPos
        Me.mnuTsPos.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsPos.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsPos.Name = "mnuTsPos"
        Me.mnuTsPos.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsPos3D
        '
        Me.mnuTsPos3D.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsPos3D.BackColor = System.Drawing.Color.Azure
        Me.mnuTsPos3D.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsPos3D.Image = My.Resources.Resources.mnuTsPos3D
        Me.mnuTsPos3D.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsPos3D.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsPos3D.Name = "mnuTsPos3D"
        Me.mnuTsPos3D.Size = New System.Drawing.Size(23, 21)
        '
        'PositionsAnzeige
        '
        DataGridViewCellStyle16.NullValue = Nothing
        Me.PositionsAnzeige.DefaultCellStyle = DataGridViewCellStyle16
        Me.PositionsAnzeige.Frozen = True
        Me.PositionsAnzeige.HeaderText = "PositionsAnzeige"
        Me.PositionsAnzeige.MaxInputLength = 500
        Me.PositionsAnzeige.Name = "PositionsAnzeige"
        Me.PositionsAnzeige.ReadOnly = True
        Me.PositionsAnzeige.Width = 128
        '
        'PositionsNr
        '
        Me.PositionsNr.HeaderText = "PositionsNr"
        Me.PositionsNr.MaxInputLength = 500
        Me.PositionsNr.Name = "PositionsNr"
        Me.PositionsNr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.PositionsNr.Width = 96
        '
        'ZeichnungsNr
        '
        Me.ZeichnungsNr.HeaderText = "ZeichnungsNr"
        Me.ZeichnungsNr.MaxInputLength = 50
        Me.ZeichnungsNr.Name = "ZeichnungsNr"
        Me.ZeichnungsNr.Width = 111
        '
        'Bezeichnung1
        '
        Me.Bezeichnung1.HeaderText = "Bezeichnung1"
        Me.Bezeichnung1.MaxInputLength = 500
        Me.Bezeichnung1.Name = "Bezeichnung1"
        Me.Bezeichnung1.Width = 112
        '
        'Bezeichnung2
        '
        Me.Bezeichnung2.HeaderText = "Bezeichnung2"
        Me.Bezeichnung2.MaxInputLength = 500
        Me.Bezeichnung2.Name = "Bezeichnung2"
        Me.Bezeichnung2.Width = 112
        '
        'Stückzahl
        '
        Me.Stückzahl.HeaderText = "Stückzahl"
        Me.Stückzahl.MaxInputLength = 5
        Me.Stückzahl.Name = "Stückzahl"
        Me.Stückzahl.Width = 88
        '
        'Länge
        '
        Me.Länge.HeaderText = "Länge"
        Me.Länge.MaxInputLength = 10
        Me.Länge.Name = "Länge"
        Me.Länge.Width = 67
        '
        'Breite
        '
        Me.Breite.HeaderText = "Breite"
        Me.Breite.MaxInputLength = 10
        Me.Breite.Name = "Breite"
        Me.Breite.Width = 65
        '
        'Höhe
        '
        Me.Höhe.HeaderText = "Höhe"
        Me.Höhe.MaxInputLength = 10
        Me.Höhe.Name = "Höhe"
        Me.Höhe.Width = 62
        '
        'LängenEinheit
        '
        Me.LängenEinheit.HeaderText = "LängenEinheit"
        Me.LängenEinheit.MaxInputLength = 10
        Me.LängenEinheit.Name = "LängenEinheit"
        Me.LängenEinheit.Width = 113
        '
        'Gewicht
        '
        Me.Gewicht.HeaderText = "Gewicht"
        Me.Gewicht.MaxInputLength = 10
        Me.Gewicht.Name = "Gewicht"
        Me.Gewicht.Width = 78
        '
        'GewichtsEinheit
        '
        Me.GewichtsEinheit.HeaderText = "GewichtsEinheit"
        Me.GewichtsEinheit.MaxInputLength = 10
        Me.GewichtsEinheit.Name = "GewichtsEinheit"
        Me.GewichtsEinheit.Width = 123
        '
        'PreisStück
        '
        Me.PreisStück.HeaderText = "PreisStück"
        Me.PreisStück.MaxInputLength = 10
        Me.PreisStück.Name = "PreisStück"
        Me.PreisStück.Width = 93
        '
        'PreisStückEinheit
        '
        Me.PreisStückEinheit.HeaderText = "PreisStückEinheit"
        Me.PreisStückEinheit.MaxInputLength = 10
        Me.PreisStückEinheit.Name = "PreisStückEinheit"
        Me.PreisStückEinheit.Width = 132
        '
        'PreisLGF
        '
        Me.PreisLGF.HeaderText = "PreisLGF"
        Me.PreisLGF.MaxInputLength = 10
        Me.PreisLGF.Name = "PreisLGF"
        Me.PreisLGF.Width = 83
        '
        'PreisLGFEinheit
        '
        Me.PreisLGFEinheit.HeaderText = "PreisLGFEinheit"
        Me.PreisLGFEinheit.MaxInputLength = 10
        Me.PreisLGFEinheit.Name = "PreisLGFEinheit"
        Me.PreisLGFEinheit.Width = 122
        '
        'Bemerkung
        '
        Me.Bemerkung.HeaderText = "Bemerkung"
        Me.Bemerkung.MaxInputLength = 500
        Me.Bemerkung.Name = "Bemerkung"
        Me.Bemerkung.Width = 95
        '
        'TeileNr
        '
        Me.TeileNr.HeaderText = "TeileNr"
        Me.TeileNr.MaxInputLength = 50
        Me.TeileNr.Name = "TeileNr"
        Me.TeileNr.ReadOnly = True
        Me.TeileNr.Visible = False
        Me.TeileNr.Width = 73
        '
        'TeileMaß
        '
        Me.TeileMaß.HeaderText = "TeileMaß"
        Me.TeileMaß.MaxInputLength = 50
        Me.TeileMaß.Name = "TeileMaß"
        Me.TeileMaß.ReadOnly = True
        Me.TeileMaß.Visible = False
        Me.TeileMaß.Width = 84
        '
        'Texthöhe
        '
        Me.Texthöhe.HeaderText = "Texthöhe"
        Me.Texthöhe.MaxInputLength = 10
        Me.Texthöhe.Name = "Texthöhe"
        Me.Texthöhe.Visible = False
        Me.Texthöhe.Width = 85
        '
        'WahlPositionsText
        '
        Me.WahlPositionsText.HeaderText = "WahlPositionsText"
        Me.WahlPositionsText.MaxInputLength = 500
        Me.WahlPositionsText.Name = "WahlPositionsText"
        Me.WahlPositionsText.Visible = False
        Me.WahlPositionsText.Width = 137
        '
        'TextPosition
        '
        Me.TextPosition.HeaderText = "TextPosition"
        Me.TextPosition.MaxInputLength = 500
        Me.TextPosition.Name = "TextPosition"
        Me.TextPosition.Visible = False
        Me.TextPosition.Width = 102
        '
        'Symbol
        '
        Me.Symbol.HeaderText = "Symbol"
        Me.Symbol.MaxInputLength = 500
        Me.Symbol.Name = "Symbol"
        Me.Symbol.Visible = False
        Me.Symbol.Width = 72
        '
        'Trennzeichen
        '
        Me.Trennzeichen.HeaderText = "Trennzeichen"
        Me.Trennzeichen.MaxInputLength = 500
        Me.Trennzeichen.Name = "Trennzeichen"
        Me.Trennzeichen.Visible = False
        Me.Trennzeichen.Width = 109
        '
        'Umranden
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Umranden.DefaultCellStyle = DataGridViewCellStyle1
        Me.Umranden.HeaderText = "Umranden"
        Me.Umranden.Name = "Umranden"
        Me.Umranden.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Umranden.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Umranden.Visible = False
        Me.Umranden.Width = 89
        '
        'FarbeAnpassen
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.FarbeAnpassen.DefaultCellStyle = DataGridViewCellStyle2
        Me.FarbeAnpassen.HeaderText = "FarbeAnpassen"
        Me.FarbeAnpassen.Name = "FarbeAnpassen"
        Me.FarbeAnpassen.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FarbeAnpassen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.FarbeAnpassen.Visible = False
        Me.FarbeAnpassen.Width = 119
        '
        'UmrandungsArt
        '
        Me.UmrandungsArt.HeaderText = "UmrandungsArt"
        Me.UmrandungsArt.Name = "UmrandungsArt"
        Me.UmrandungsArt.Visible = False
        Me.UmrandungsArt.Width = 118
        '
        'Volumen
        '
        Me.Volumen.HeaderText = "Volumen"
        Me.Volumen.Name = "Volumen"
        Me.Volumen.Width = 80
        '
        'VolumenEinheit
        '
        Me.VolumenEinheit.HeaderText = "VolumenEinheit"
        Me.VolumenEinheit.Name = "VolumenEinheit"
        Me.VolumenEinheit.Width = 119
        '
        'Dichte
        '
        Me.Dichte.HeaderText = "Dichte"
        Me.Dichte.Name = "Dichte"
        Me.Dichte.Width = 69
        '
        'DichteEinheit
        '
        Me.DichteEinheit.HeaderText = "DichteEinheit"
        Me.DichteEinheit.Name = "DichteEinheit"
        Me.DichteEinheit.Width = 108
        '
        'Material
        '
        Me.Material.HeaderText = "Material"
        Me.Material.Name = "Material"
        Me.Material.Width = 77
        '
        'Objekthöhe
        '
        Me.Objekthöhe.HeaderText = "Objekthöhe"
        Me.Objekthöhe.Name = "Objekthöhe"
        Me.Objekthöhe.Width = 97
        '
        'Stk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(898, 471)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Stk"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = Key
        CType(Me.StkListe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProListeTeile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        CType(Me.KuListeTeile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SchriftkopfPanel.ResumeLayout(False)
        Me.SchriftkopfPanel.PerformLayout()
        CType(Me.ZeileListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.O_StkBreiteSkalieren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.O_SpSk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuSpLi.ResumeLayout(False)
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
