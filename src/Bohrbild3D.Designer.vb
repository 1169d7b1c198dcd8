<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Bohrbild3D
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Bohrbild3D))
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.PanelEinfügen = New System.Windows.Forms.Panel()
        Me.ListeErstellen = New System.Windows.Forms.ListBox()
        Me.VorSchauBild = New System.Windows.Forms.PictureBox()
        Me.mnuE = New System.Windows.Forms.ToolStrip()
        Me.mnuEimCadÖffnen = New System.Windows.Forms.ToolStripButton()
        Me.mnuEumbenennen = New System.Windows.Forms.ToolStripButton()
        Me.mnuElöschen = New System.Windows.Forms.ToolStripButton()
        Me.mnuEzpÖffnen = New System.Windows.Forms.ToolStripButton()
        Me.mnuEzpWechseln = New System.Windows.Forms.ToolStripButton()
        Me.mnuEkopieren = New System.Windows.Forms.ToolStripButton()
        Me.PanelOption = New System.Windows.Forms.Panel()
        Me.Ma = New System.Windows.Forms.CheckBox()
        Me.Ha = New System.Windows.Forms.CheckBox()
        Me.PanelErstellen = New System.Windows.Forms.Panel()
        Me.Zeichen_G = New System.Windows.Forms.Button()
        Me.Zeichen_D = New System.Windows.Forms.Button()
        Me.ErstellenAnzeige = New System.Windows.Forms.Label()
        Me.Namen = New System.Windows.Forms.TextBox()
        Me.NamenT = New System.Windows.Forms.Label()
        Me.W = New System.Windows.Forms.ToolStrip()
        Me.W1 = New System.Windows.Forms.ToolStripButton()
        Me.W2 = New System.Windows.Forms.ToolStripButton()
        Me.XdatenInfo = New System.Windows.Forms.TextBox()
        Me.PanelFilter = New System.Windows.Forms.Panel()
        Me.F2 = New System.Windows.Forms.RadioButton()
        Me.F1 = New System.Windows.Forms.RadioButton()
        Me.F0 = New System.Windows.Forms.RadioButton()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
        Me.FSW_Bohrbild = New System.IO.FileSystemWatcher()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog2 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog3 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog4 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog5 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog6 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog7 = New System.Windows.Forms.ColorDialog()
        Me.mnuTsOnlineBil = New System.Windows.Forms.ToolStripButton()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.PanelEinfügen.SuspendLayout()
        CType(Me.VorSchauBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuE.SuspendLayout()
        Me.PanelOption.SuspendLayout()
        Me.PanelErstellen.SuspendLayout()
        Me.W.SuspendLayout()
        Me.PanelFilter.SuspendLayout()
        Me.mnuTS.SuspendLayout()
        CType(Me.FSW_Bohrbild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.SC1.Panel1.Controls.Add(Me.PanelEinfügen)
        Me.SC1.Panel1.Controls.Add(Me.PanelOption)
        Me.SC1.Panel1.Controls.Add(Me.PanelErstellen)
        Me.SC1.Panel1.Controls.Add(Me.W)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.XdatenInfo)
        Me.SC1.Panel2.Controls.Add(Me.PanelFilter)
        Me.SC1.Size = New System.Drawing.Size(477, 629)
        Me.SC1.SplitterDistance = 280
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 83
        '
        'PanelEinfügen
        '
        Me.PanelEinfügen.Controls.Add(Me.ListeErstellen)
        Me.PanelEinfügen.Controls.Add(Me.VorSchauBild)
        Me.PanelEinfügen.Controls.Add(Me.mnuE)
        Me.PanelEinfügen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEinfügen.Location = New System.Drawing.Point(0, 343)
        Me.PanelEinfügen.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelEinfügen.Name = "PanelEinfügen"
        Me.PanelEinfügen.Padding = New System.Windows.Forms.Padding(10)
        Me.PanelEinfügen.Size = New System.Drawing.Size(280, 234)
        Me.PanelEinfügen.TabIndex = 94
        '
        'ListeErstellen
        '
        Me.ListeErstellen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListeErstellen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListeErstellen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListeErstellen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeErstellen.FormattingEnabled = True
        Me.ListeErstellen.HorizontalScrollbar = True
        Me.ListeErstellen.ItemHeight = 16
        Me.ListeErstellen.Location = New System.Drawing.Point(10, 168)
        Me.ListeErstellen.Name = "ListeErstellen"
        Me.ListeErstellen.Size = New System.Drawing.Size(260, 28)
        Me.ListeErstellen.TabIndex = 0
        '
        'VorSchauBild
        '
        Me.VorSchauBild.BackColor = System.Drawing.Color.White
        Me.VorSchauBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VorSchauBild.Dock = System.Windows.Forms.DockStyle.Top
        Me.VorSchauBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VorSchauBild.Location = New System.Drawing.Point(10, 10)
        Me.VorSchauBild.Margin = New System.Windows.Forms.Padding(0)
        Me.VorSchauBild.Name = "VorSchauBild"
        Me.VorSchauBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VorSchauBild.Size = New System.Drawing.Size(260, 158)
        Me.VorSchauBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.VorSchauBild.TabIndex = 79
        Me.VorSchauBild.TabStop = False
        '
        'mnuE
        '
        Me.mnuE.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuE.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuE.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.mnuE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEimCadÖffnen, Me.mnuEumbenennen, Me.mnuElöschen, Me.mnuEzpÖffnen, Me.mnuEzpWechseln, Me.mnuEkopieren, Me.mnuTsOnlineBil})
        Me.mnuE.Location = New System.Drawing.Point(10, 196)
        Me.mnuE.Name = "mnuE"
        Me.mnuE.Size = New System.Drawing.Size(260, 28)
        Me.mnuE.TabIndex = 1
        Me.mnuE.Text = "ToolStrip1"
        '
        'mnuEimCadÖffnen
        '
        Me.mnuEimCadÖffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuEimCadÖffnen.Image = My.Resources.Resources.mnuTsOpen
        Me.mnuEimCadÖffnen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuEimCadÖffnen.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuEimCadÖffnen.Name = "mnuEimCadÖffnen"
        Me.mnuEimCadÖffnen.Size = New System.Drawing.Size(24, 24)
        Me.mnuEimCadÖffnen.Text = "mnuEimCadÖffnen"
        '
        'mnuEumbenennen
        '
        Me.mnuEumbenennen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuEumbenennen.Image = My.Resources.Resources.mnuTsUmbenennen
        Me.mnuEumbenennen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuEumbenennen.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuEumbenennen.Name = "mnuEumbenennen"
        Me.mnuEumbenennen.Size = New System.Drawing.Size(24, 24)
        Me.mnuEumbenennen.Text = "ToolStripButton1"
        Me.mnuEumbenennen.ToolTipText = "mnuEumbenennen"
        '
        'mnuElöschen
        '
        Me.mnuElöschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuElöschen.Image = My.Resources.Resources.mnuTsLöschen
        Me.mnuElöschen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuElöschen.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuElöschen.Name = "mnuElöschen"
        Me.mnuElöschen.Size = New System.Drawing.Size(24, 24)
        Me.mnuElöschen.Text = "ToolStripButton2"
        Me.mnuElöschen.ToolTipText = "mnuElöschen"
        '
        'mnuEzpÖffnen
        '
        Me.mnuEzpÖffnen.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuEzpÖffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuEzpÖffnen.Image = My.Resources.Resources.mnuTsVerzeichnisImExplorerÖffnen
        Me.mnuEzpÖffnen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuEzpÖffnen.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuEzpÖffnen.Name = "mnuEzpÖffnen"
        Me.mnuEzpÖffnen.Size = New System.Drawing.Size(24, 24)
        Me.mnuEzpÖffnen.Text = "mnuEzpÖffnen"
        Me.mnuEzpÖffnen.ToolTipText = "mnuEzpÖffnen"
        '
        'mnuEzpWechseln
        '
        Me.mnuEzpWechseln.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuEzpWechseln.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuEzpWechseln.Image = My.Resources.Resources.mnuTsPfadWechseln
        Me.mnuEzpWechseln.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuEzpWechseln.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuEzpWechseln.Name = "mnuEzpWechseln"
        Me.mnuEzpWechseln.Size = New System.Drawing.Size(24, 24)
        Me.mnuEzpWechseln.Text = "ToolStripButton3"
        Me.mnuEzpWechseln.ToolTipText = "mnuEzpWechseln"
        '
        'mnuEkopieren
        '
        Me.mnuEkopieren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuEkopieren.Image = My.Resources.Resources.mnuTsKopieren
        Me.mnuEkopieren.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuEkopieren.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuEkopieren.Name = "mnuEkopieren"
        Me.mnuEkopieren.Size = New System.Drawing.Size(24, 24)
        Me.mnuEkopieren.Text = "ToolStripButton2"
        Me.mnuEkopieren.ToolTipText = "mnuElöschen"
        '
        'PanelOption
        '
        Me.PanelOption.Controls.Add(Me.Ma)
        Me.PanelOption.Controls.Add(Me.Ha)
        Me.PanelOption.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOption.Location = New System.Drawing.Point(0, 577)
        Me.PanelOption.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelOption.Name = "PanelOption"
        Me.PanelOption.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelOption.Size = New System.Drawing.Size(280, 52)
        Me.PanelOption.TabIndex = 96
        '
        'Ma
        '
        Me.Ma.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ma.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Ma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ma.Location = New System.Drawing.Point(5, 29)
        Me.Ma.Margin = New System.Windows.Forms.Padding(5)
        Me.Ma.Name = "Ma"
        Me.Ma.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ma.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ma.Size = New System.Drawing.Size(270, 18)
        Me.Ma.TabIndex = 77
        Me.Ma.TabStop = False
        Me.Ma.Text = "Ma"
        Me.Ma.UseVisualStyleBackColor = False
        '
        'Ha
        '
        Me.Ha.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ha.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ha.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ha.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ha.Location = New System.Drawing.Point(5, 5)
        Me.Ha.Margin = New System.Windows.Forms.Padding(5)
        Me.Ha.Name = "Ha"
        Me.Ha.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ha.Size = New System.Drawing.Size(270, 18)
        Me.Ha.TabIndex = 78
        Me.Ha.TabStop = False
        Me.Ha.Text = "Ha"
        Me.Ha.UseVisualStyleBackColor = False
        '
        'PanelErstellen
        '
        Me.PanelErstellen.Controls.Add(Me.Zeichen_G)
        Me.PanelErstellen.Controls.Add(Me.Zeichen_D)
        Me.PanelErstellen.Controls.Add(Me.ErstellenAnzeige)
        Me.PanelErstellen.Controls.Add(Me.Namen)
        Me.PanelErstellen.Controls.Add(Me.NamenT)
        Me.PanelErstellen.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelErstellen.Location = New System.Drawing.Point(0, 134)
        Me.PanelErstellen.Name = "PanelErstellen"
        Me.PanelErstellen.Padding = New System.Windows.Forms.Padding(6)
        Me.PanelErstellen.Size = New System.Drawing.Size(280, 209)
        Me.PanelErstellen.TabIndex = 95
        '
        'Zeichen_G
        '
        Me.Zeichen_G.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Zeichen_G.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Zeichen_G.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Zeichen_G.Location = New System.Drawing.Point(151, 103)
        Me.Zeichen_G.Name = "Zeichen_G"
        Me.Zeichen_G.Size = New System.Drawing.Size(22, 22)
        Me.Zeichen_G.TabIndex = 98
        Me.Zeichen_G.Text = "°"
        Me.Zeichen_G.UseVisualStyleBackColor = False
        '
        'Zeichen_D
        '
        Me.Zeichen_D.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Zeichen_D.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Zeichen_D.Location = New System.Drawing.Point(107, 103)
        Me.Zeichen_D.Name = "Zeichen_D"
        Me.Zeichen_D.Size = New System.Drawing.Size(22, 22)
        Me.Zeichen_D.TabIndex = 96
        Me.Zeichen_D.Text = "Ø"
        Me.Zeichen_D.UseVisualStyleBackColor = False
        '
        'ErstellenAnzeige
        '
        Me.ErstellenAnzeige.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ErstellenAnzeige.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ErstellenAnzeige.ForeColor = System.Drawing.Color.Red
        Me.ErstellenAnzeige.Location = New System.Drawing.Point(6, 142)
        Me.ErstellenAnzeige.Name = "ErstellenAnzeige"
        Me.ErstellenAnzeige.Padding = New System.Windows.Forms.Padding(5)
        Me.ErstellenAnzeige.Size = New System.Drawing.Size(268, 61)
        Me.ErstellenAnzeige.TabIndex = 95
        Me.ErstellenAnzeige.Text = "ErstellenAnzeige"
        Me.ErstellenAnzeige.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Namen
        '
        Me.Namen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Namen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Namen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Namen.Location = New System.Drawing.Point(10, 28)
        Me.Namen.Multiline = True
        Me.Namen.Name = "Namen"
        Me.Namen.Size = New System.Drawing.Size(260, 65)
        Me.Namen.TabIndex = 93
        Me.Namen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Namen.WordWrap = False
        '
        'NamenT
        '
        Me.NamenT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NamenT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.NamenT.Location = New System.Drawing.Point(10, 10)
        Me.NamenT.Name = "NamenT"
        Me.NamenT.Size = New System.Drawing.Size(260, 13)
        Me.NamenT.TabIndex = 94
        Me.NamenT.Text = "NamenT"
        '
        'W
        '
        Me.W.AutoSize = False
        Me.W.BackColor = System.Drawing.Color.White
        Me.W.GripMargin = New System.Windows.Forms.Padding(0)
        Me.W.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.W.ImageScalingSize = New System.Drawing.Size(120, 120)
        Me.W.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.W1, Me.W2})
        Me.W.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.W.Location = New System.Drawing.Point(0, 0)
        Me.W.Name = "W"
        Me.W.Padding = New System.Windows.Forms.Padding(0)
        Me.W.Size = New System.Drawing.Size(280, 134)
        Me.W.TabIndex = 3
        '
        'W1
        '
        Me.W1.AutoSize = False
        Me.W1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W1.DoubleClickEnabled = True
        Me.W1.Image = My.Resources.Resources._3D_01_Bohrbild
        Me.W1.ImageTransparentColor = System.Drawing.Color.White
        Me.W1.Margin = New System.Windows.Forms.Padding(10, 7, 7, 7)
        Me.W1.Name = "W1"
        Me.W1.Size = New System.Drawing.Size(120, 120)
        Me.W1.Tag = "1"
        Me.W1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'W2
        '
        Me.W2.AutoSize = False
        Me.W2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W2.DoubleClickEnabled = True
        Me.W2.Image = My.Resources.Resources._3D_02_Bohrbild
        Me.W2.ImageTransparentColor = System.Drawing.Color.White
        Me.W2.Margin = New System.Windows.Forms.Padding(10, 5, 5, 5)
        Me.W2.Name = "W2"
        Me.W2.Size = New System.Drawing.Size(120, 120)
        Me.W2.Tag = "2"
        Me.W2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'XdatenInfo
        '
        Me.XdatenInfo.BackColor = System.Drawing.Color.White
        Me.XdatenInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.XdatenInfo.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.XdatenInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XdatenInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XdatenInfo.HideSelection = False
        Me.XdatenInfo.Location = New System.Drawing.Point(0, 0)
        Me.XdatenInfo.Multiline = True
        Me.XdatenInfo.Name = "XdatenInfo"
        Me.XdatenInfo.ReadOnly = True
        Me.XdatenInfo.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.XdatenInfo.ShortcutsEnabled = False
        Me.XdatenInfo.Size = New System.Drawing.Size(192, 539)
        Me.XdatenInfo.TabIndex = 94
        Me.XdatenInfo.WordWrap = False
        '
        'PanelFilter
        '
        Me.PanelFilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PanelFilter.Controls.Add(Me.F2)
        Me.PanelFilter.Controls.Add(Me.F1)
        Me.PanelFilter.Controls.Add(Me.F0)
        Me.PanelFilter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelFilter.Location = New System.Drawing.Point(0, 539)
        Me.PanelFilter.Name = "PanelFilter"
        Me.PanelFilter.Size = New System.Drawing.Size(192, 90)
        Me.PanelFilter.TabIndex = 95
        '
        'F2
        '
        Me.F2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.F2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.F2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.F2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.F2.FlatAppearance.BorderSize = 0
        Me.F2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.F2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F2.ForeColor = System.Drawing.Color.Black
        Me.F2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.F2.Location = New System.Drawing.Point(12, 67)
        Me.F2.Margin = New System.Windows.Forms.Padding(0)
        Me.F2.Name = "F2"
        Me.F2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.F2.Size = New System.Drawing.Size(171, 18)
        Me.F2.TabIndex = 48
        Me.F2.Tag = "2"
        Me.F2.Text = "F2"
        Me.F2.UseVisualStyleBackColor = False
        '
        'F1
        '
        Me.F1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.F1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.F1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.F1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.F1.FlatAppearance.BorderSize = 0
        Me.F1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.F1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1.ForeColor = System.Drawing.Color.Black
        Me.F1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.F1.Location = New System.Drawing.Point(12, 41)
        Me.F1.Margin = New System.Windows.Forms.Padding(0)
        Me.F1.Name = "F1"
        Me.F1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.F1.Size = New System.Drawing.Size(171, 18)
        Me.F1.TabIndex = 47
        Me.F1.Tag = "1"
        Me.F1.Text = "F1"
        Me.F1.UseVisualStyleBackColor = False
        '
        'F0
        '
        Me.F0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.F0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.F0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.F0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.F0.FlatAppearance.BorderSize = 0
        Me.F0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.F0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F0.ForeColor = System.Drawing.Color.Black
        Me.F0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.F0.Location = New System.Drawing.Point(12, 15)
        Me.F0.Margin = New System.Windows.Forms.Padding(0)
        Me.F0.Name = "F0"
        Me.F0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.F0.Size = New System.Drawing.Size(171, 18)
        Me.F0.TabIndex = 46
        Me.F0.Tag = "0"
        Me.F0.Text = "F0"
        Me.F0.UseVisualStyleBackColor = False
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK})
        Me.mnuTS.Location = New System.Drawing.Point(0, 629)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(477, 25)
        Me.mnuTS.TabIndex = 84
        '
        'mnuTsErw
        '
        Me.mnuTsErw.CheckOnClick = True
        Me.mnuTsErw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsErw.Image = CType(resources.GetObject("mnuTsErw.Image"), System.Drawing.Image)
        Me.mnuTsErw.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsErw.Name = "mnuTsErw"
        Me.mnuTsErw.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsFix
        '
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFix.Image = CType(resources.GetObject("mnuTsFix.Image"), System.Drawing.Image)
        Me.mnuTsFix.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsFix.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsFix.Name = "mnuTsFix"
        Me.mnuTsFix.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = CType(resources.GetObject("mnuTsAus.Image"), System.Drawing.Image)
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = CType(resources.GetObject("mnuTsHilf.Image"), System.Drawing.Image)
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = CType(resources.GetObject("mnuTsMin.Image"), System.Drawing.Image)
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsMin.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsOK
        '
        Me.mnuTsOK.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK.Image = CType(resources.GetObject("mnuTsOK.Image"), System.Drawing.Image)
        Me.mnuTsOK.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOK.Margin = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.mnuTsOK.Name = "mnuTsOK"
        Me.mnuTsOK.Size = New System.Drawing.Size(23, 25)
        Me.mnuTsOK.Text = "mnuTsOK"
        '
        'FSW_Bohrbild
        '
        Me.FSW_Bohrbild.EnableRaisingEvents = True
        Me.FSW_Bohrbild.Filter = "*.DWG"
        Me.FSW_Bohrbild.NotifyFilter = System.IO.NotifyFilters.FileName
        Me.FSW_Bohrbild.SynchronizingObject = Me
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ShowAlways = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'mnuTsOnlineBil
        '
        Me.mnuTsOnlineBil.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOnlineBil.Image = My.Resources.Resources.mnuTsOnlBib
        Me.mnuTsOnlineBil.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOnlineBil.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsOnlineBil.Name = "mnuTsOnlineBil"
        Me.mnuTsOnlineBil.Size = New System.Drawing.Size(24, 24)
        '
        'Bohrbild3D
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(477, 654)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Bohrbild3D"
        Me.Text = "Bohrbild3D"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        Me.SC1.Panel2.PerformLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.PanelEinfügen.ResumeLayout(False)
        Me.PanelEinfügen.PerformLayout()
        CType(Me.VorSchauBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuE.ResumeLayout(False)
        Me.mnuE.PerformLayout()
        Me.PanelOption.ResumeLayout(False)
        Me.PanelErstellen.ResumeLayout(False)
        Me.PanelErstellen.PerformLayout()
        Me.W.ResumeLayout(False)
        Me.W.PerformLayout()
        Me.PanelFilter.ResumeLayout(False)
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        CType(Me.FSW_Bohrbild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Public WithEvents Ha As System.Windows.Forms.CheckBox
    Public WithEvents Ma As System.Windows.Forms.CheckBox
    Public WithEvents W As System.Windows.Forms.ToolStrip
    Friend WithEvents W1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W2 As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsOK As System.Windows.Forms.ToolStripButton
    Friend WithEvents Namen As System.Windows.Forms.TextBox
    Friend WithEvents FSW_Bohrbild As System.IO.FileSystemWatcher
    Friend WithEvents PanelErstellen As System.Windows.Forms.Panel
    Friend WithEvents PanelEinfügen As System.Windows.Forms.Panel
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    Friend WithEvents mnuE As System.Windows.Forms.ToolStrip
    Friend WithEvents mnuEumbenennen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuElöschen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuEzpWechseln As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuEzpÖffnen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuEimCadÖffnen As System.Windows.Forms.ToolStripButton
    Public WithEvents ListeErstellen As System.Windows.Forms.ListBox
    Friend WithEvents NamenT As System.Windows.Forms.Label
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Public WithEvents VorSchauBild As System.Windows.Forms.PictureBox
    Friend WithEvents ColorDialog2 As System.Windows.Forms.ColorDialog
    Friend WithEvents ColorDialog3 As System.Windows.Forms.ColorDialog
    Friend WithEvents PanelOption As System.Windows.Forms.Panel
    Friend WithEvents ErstellenAnzeige As System.Windows.Forms.Label
    Friend WithEvents Zeichen_D As System.Windows.Forms.Button
    Friend WithEvents Zeichen_G As System.Windows.Forms.Button
    Friend WithEvents mnuEkopieren As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColorDialog4 As System.Windows.Forms.ColorDialog
    Friend WithEvents XdatenInfo As System.Windows.Forms.TextBox
    Friend WithEvents PanelFilter As Panel
    Public WithEvents F2 As RadioButton
    Public WithEvents F1 As RadioButton
    Public WithEvents F0 As RadioButton
    Friend WithEvents ColorDialog5 As ColorDialog
    Friend WithEvents ColorDialog6 As ColorDialog
    Friend WithEvents ColorDialog7 As ColorDialog
    Friend WithEvents mnuTsOnlineBil As ToolStripButton
End Class
