Partial Class BuS
    Inherits System.Windows.Forms.Form

    Friend WithEvents SLD_InfoText As System.Windows.Forms.Label
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Friend WithEvents SLD As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PB1 As System.Windows.Forms.PictureBox
    Friend WithEvents PB64 As System.Windows.Forms.PictureBox
    Friend WithEvents PB63 As System.Windows.Forms.PictureBox
    Friend WithEvents PB62 As System.Windows.Forms.PictureBox
    Friend WithEvents PB61 As System.Windows.Forms.PictureBox
    Friend WithEvents PB60 As System.Windows.Forms.PictureBox
    Friend WithEvents PB59 As System.Windows.Forms.PictureBox
    Friend WithEvents PB58 As System.Windows.Forms.PictureBox
    Friend WithEvents PB57 As System.Windows.Forms.PictureBox
    Friend WithEvents PB56 As System.Windows.Forms.PictureBox
    Friend WithEvents PB55 As System.Windows.Forms.PictureBox
    Friend WithEvents PB54 As System.Windows.Forms.PictureBox
    Friend WithEvents PB53 As System.Windows.Forms.PictureBox
    Friend WithEvents PB52 As System.Windows.Forms.PictureBox
    Friend WithEvents PB51 As System.Windows.Forms.PictureBox
    Friend WithEvents PB50 As System.Windows.Forms.PictureBox
    Friend WithEvents PB49 As System.Windows.Forms.PictureBox

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Aufbau: SC1 = [Bilderfeld SLD (8 x 8 PB1 ... PB64, PB1 oben links) mit mDIA | tabOp];
    'tabOp_Listen = SC2 [SVL mit mSVL | SNL mit mSNL] und darüber rechts die Eingabe SNL_Eingabe.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.SLD_InfoText = New System.Windows.Forms.Label()
        Me.SLD = New System.Windows.Forms.TableLayoutPanel()
        Me.PB1 = New System.Windows.Forms.PictureBox() : Me.PB2 = New System.Windows.Forms.PictureBox() : Me.PB3 = New System.Windows.Forms.PictureBox() : Me.PB4 = New System.Windows.Forms.PictureBox()
        Me.PB5 = New System.Windows.Forms.PictureBox() : Me.PB6 = New System.Windows.Forms.PictureBox() : Me.PB7 = New System.Windows.Forms.PictureBox() : Me.PB8 = New System.Windows.Forms.PictureBox()
        Me.PB9 = New System.Windows.Forms.PictureBox() : Me.PB10 = New System.Windows.Forms.PictureBox() : Me.PB11 = New System.Windows.Forms.PictureBox() : Me.PB12 = New System.Windows.Forms.PictureBox()
        Me.PB13 = New System.Windows.Forms.PictureBox() : Me.PB14 = New System.Windows.Forms.PictureBox() : Me.PB15 = New System.Windows.Forms.PictureBox() : Me.PB16 = New System.Windows.Forms.PictureBox()
        Me.PB17 = New System.Windows.Forms.PictureBox() : Me.PB18 = New System.Windows.Forms.PictureBox() : Me.PB19 = New System.Windows.Forms.PictureBox() : Me.PB20 = New System.Windows.Forms.PictureBox()
        Me.PB21 = New System.Windows.Forms.PictureBox() : Me.PB22 = New System.Windows.Forms.PictureBox() : Me.PB23 = New System.Windows.Forms.PictureBox() : Me.PB24 = New System.Windows.Forms.PictureBox()
        Me.PB25 = New System.Windows.Forms.PictureBox() : Me.PB26 = New System.Windows.Forms.PictureBox() : Me.PB27 = New System.Windows.Forms.PictureBox() : Me.PB28 = New System.Windows.Forms.PictureBox()
        Me.PB29 = New System.Windows.Forms.PictureBox() : Me.PB30 = New System.Windows.Forms.PictureBox() : Me.PB31 = New System.Windows.Forms.PictureBox() : Me.PB32 = New System.Windows.Forms.PictureBox()
        Me.PB33 = New System.Windows.Forms.PictureBox() : Me.PB34 = New System.Windows.Forms.PictureBox() : Me.PB35 = New System.Windows.Forms.PictureBox() : Me.PB36 = New System.Windows.Forms.PictureBox()
        Me.PB37 = New System.Windows.Forms.PictureBox() : Me.PB38 = New System.Windows.Forms.PictureBox() : Me.PB39 = New System.Windows.Forms.PictureBox() : Me.PB40 = New System.Windows.Forms.PictureBox()
        Me.PB41 = New System.Windows.Forms.PictureBox() : Me.PB42 = New System.Windows.Forms.PictureBox() : Me.PB43 = New System.Windows.Forms.PictureBox() : Me.PB44 = New System.Windows.Forms.PictureBox()
        Me.PB45 = New System.Windows.Forms.PictureBox() : Me.PB46 = New System.Windows.Forms.PictureBox() : Me.PB47 = New System.Windows.Forms.PictureBox() : Me.PB48 = New System.Windows.Forms.PictureBox()
        Me.PB49 = New System.Windows.Forms.PictureBox() : Me.PB50 = New System.Windows.Forms.PictureBox() : Me.PB51 = New System.Windows.Forms.PictureBox() : Me.PB52 = New System.Windows.Forms.PictureBox()
        Me.PB53 = New System.Windows.Forms.PictureBox() : Me.PB54 = New System.Windows.Forms.PictureBox() : Me.PB55 = New System.Windows.Forms.PictureBox() : Me.PB56 = New System.Windows.Forms.PictureBox()
        Me.PB57 = New System.Windows.Forms.PictureBox() : Me.PB58 = New System.Windows.Forms.PictureBox() : Me.PB59 = New System.Windows.Forms.PictureBox() : Me.PB60 = New System.Windows.Forms.PictureBox()
        Me.PB61 = New System.Windows.Forms.PictureBox() : Me.PB62 = New System.Windows.Forms.PictureBox() : Me.PB63 = New System.Windows.Forms.PictureBox() : Me.PB64 = New System.Windows.Forms.PictureBox()
        Me.mDIA = New System.Windows.Forms.ToolStrip()
        Me.mDIA_Einfügen = New System.Windows.Forms.ToolStripButton()
        Me.mDIA_Erstellen = New System.Windows.Forms.ToolStripButton()
        Me.mDIA_Öffnen = New System.Windows.Forms.ToolStripButton()
        Me.mDIA_Löschen = New System.Windows.Forms.ToolStripButton()
        Me.mDIA_Zoom = New System.Windows.Forms.ToolStripButton()
        Me.mDIA_TooltipsEin = New System.Windows.Forms.ToolStripButton()
        Me.mDIA_VerschiebenEin = New System.Windows.Forms.ToolStripButton()
        Me.mDIA_Hilfe = New System.Windows.Forms.ToolStripButton()
        Me.tabOp = New System.Windows.Forms.TabControl()
        Me.tabOp_Listen = New System.Windows.Forms.TabPage()
        Me.SNL_Eingabe = New System.Windows.Forms.Panel()
        Me.SNL_Eingabe_Überschrift = New System.Windows.Forms.Label()
        Me.SP5_T = New System.Windows.Forms.Label()
        Me.SP5 = New System.Windows.Forms.NumericUpDown()
        Me.SP6_T = New System.Windows.Forms.Label()
        Me.SP6 = New System.Windows.Forms.NumericUpDown()
        Me.SP9_0 = New System.Windows.Forms.RadioButton()
        Me.SP9_1 = New System.Windows.Forms.RadioButton()
        Me.SP9_2 = New System.Windows.Forms.RadioButton()
        Me.SP9_3 = New System.Windows.Forms.RadioButton()
        Me.SP9_4 = New System.Windows.Forms.RadioButton()
        Me.SP7 = New System.Windows.Forms.CheckBox()
        Me.SP8_T = New System.Windows.Forms.Label()
        Me.SP8 = New System.Windows.Forms.NumericUpDown()
        Me.SP2 = New System.Windows.Forms.CheckBox()
        Me.SP3 = New System.Windows.Forms.CheckBox()
        Me.SP4 = New System.Windows.Forms.CheckBox()
        Me.LG = New System.Windows.Forms.Panel()
        Me.LG_Text = New System.Windows.Forms.Label()
        Me.LG_Wert = New System.Windows.Forms.NumericUpDown()
        Me.LG_Messen = New System.Windows.Forms.Button()
        Me.SC2 = New System.Windows.Forms.SplitContainer()
        Me.SVL = New System.Windows.Forms.DataGridView()
        Me.SVL_Bezeichnung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SVL_Pfad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SVL_SNgewählt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mSVL = New System.Windows.Forms.ToolStrip()
        Me.mSVL_BibLad = New System.Windows.Forms.ToolStripButton()
        Me.mSVL_Hinzu = New System.Windows.Forms.ToolStripButton()
        Me.mSVL_Löschen = New System.Windows.Forms.ToolStripButton()
        Me.mSVL_Aktuell = New System.Windows.Forms.ToolStripButton()
        Me.mSVL_Öffnen = New System.Windows.Forms.ToolStripButton()
        Me.mSVL_PfadZeigen = New System.Windows.Forms.ToolStripButton()
        Me.mSVL_Hilfe = New System.Windows.Forms.ToolStripButton()
        Me.SNL = New System.Windows.Forms.DataGridView()
        Me.SNL_SP1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mSNL = New System.Windows.Forms.ToolStrip()
        Me.mSNL_NeueSeite = New System.Windows.Forms.ToolStripButton()
        Me.mSNL_Umbenennen = New System.Windows.Forms.ToolStripButton()
        Me.mSNL_Löschen = New System.Windows.Forms.ToolStripButton()
        Me.mSNL_PfadZeigen = New System.Windows.Forms.ToolStripButton()
        Me.mSNL_Eingabe = New System.Windows.Forms.ToolStripButton()
        Me.mSNL_Hilfe = New System.Windows.Forms.ToolStripButton()
        Me.tabOp_Text = New System.Windows.Forms.TabPage()
        Me.InfoEdit_TextT = New System.Windows.Forms.Label()
        Me.InfoEditTeileText = New System.Windows.Forms.TextBox()
        Me.InfoEditTeileNrT = New System.Windows.Forms.Label()
        Me.InfoEditTeileNr = New System.Windows.Forms.TextBox()
        Me.InfoEditTeileMaßT = New System.Windows.Forms.Label()
        Me.InfoEditTeileMaß = New System.Windows.Forms.TextBox()
        Me.mText = New System.Windows.Forms.ToolStrip()
        Me.mnuTeBack = New System.Windows.Forms.ToolStripButton()
        Me.mnuTeNext = New System.Windows.Forms.ToolStripButton()
        Me.mnuTeSichern = New System.Windows.Forms.ToolStripButton()
        Me.mnuTeLöschen = New System.Windows.Forms.ToolStripButton()
        Me.mnuTeKopieren = New System.Windows.Forms.ToolStripButton()
        Me.mnuTeEinfügen = New System.Windows.Forms.ToolStripButton()
        Me.mnuTeHilfe = New System.Windows.Forms.ToolStripButton()
        Me.tabOp_Programm = New System.Windows.Forms.TabPage()
        Me.InsUnitsT = New System.Windows.Forms.Label()
        Me.InsUnits = New System.Windows.Forms.ComboBox()
        Me.InsUnitsAK = New System.Windows.Forms.Button()
        Me.ScaleT = New System.Windows.Forms.Label()
        Me.ScaleW = New System.Windows.Forms.NumericUpDown()
        Me.CAD_Layer0Ein = New System.Windows.Forms.CheckBox()
        Me.CAD_AttEditAnzeigen = New System.Windows.Forms.CheckBox()
        Me.CAD_AttinVor = New System.Windows.Forms.CheckBox()
        Me.DIA_HintergrundFarbeBelegt = New System.Windows.Forms.Button()
        Me.DIA_AnzeigeFarbeBelegt = New System.Windows.Forms.PictureBox()
        Me.DIA_HintergrundFarbeFrei = New System.Windows.Forms.Button()
        Me.DIA_AnzeigeFarbeFrei = New System.Windows.Forms.PictureBox()
        Me.EinHilfe = New System.Windows.Forms.Button()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsSVL = New System.Windows.Forms.ToolStripComboBox()
        Me.mnuTsSNL = New System.Windows.Forms.ToolStripComboBox()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.SLD.SuspendLayout()
        Me.tabOp.SuspendLayout()
        Me.tabOp_Listen.SuspendLayout()
        Me.SC2.Panel1.SuspendLayout()
        Me.SC2.Panel2.SuspendLayout()
        Me.SC2.SuspendLayout()
        Me.SuspendLayout()
        '
        'SC1: oben das Bilderfeld, unten die Registerkarten
        '
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.Location = New System.Drawing.Point(0, 0)
        Me.SC1.Name = "SC1"
        Me.SC1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SC1.Panel1.Controls.Add(Me.SLD_InfoText)
        Me.SC1.Panel1.Controls.Add(Me.SLD)
        Me.SC1.Panel1.Controls.Add(Me.mDIA)
        Me.SC1.Panel1MinSize = 50
        Me.SC1.Panel2.Controls.Add(Me.tabOp)
        Me.SC1.Size = New System.Drawing.Size(484, 586)
        Me.SC1.SplitterDistance = 255
        Me.SC1.TabIndex = 0
        '
        'SLD_InfoText: Text der .INFO beim Überfahren eines Bildes
        '
        Me.SLD_InfoText.AutoSize = True
        Me.SLD_InfoText.BackColor = System.Drawing.SystemColors.Info
        Me.SLD_InfoText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SLD_InfoText.Location = New System.Drawing.Point(10, 10)
        Me.SLD_InfoText.Name = "SLD_InfoText"
        Me.SLD_InfoText.Visible = False
        '
        'SLD: 8 Spalten x 8 Zeilen zu je 12,5 %; DIA_ListeAk setzt ungenutzte auf 0
        '
        Me.SLD.ColumnCount = 8
        Me.SLD.RowCount = 8
        For i As Integer = 0 To 7
            Me.SLD.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
            Me.SLD.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Next
        Dim Bilder() As System.Windows.Forms.PictureBox = {Me.PB1, Me.PB2, Me.PB3, Me.PB4, Me.PB5, Me.PB6, Me.PB7, Me.PB8,
            Me.PB9, Me.PB10, Me.PB11, Me.PB12, Me.PB13, Me.PB14, Me.PB15, Me.PB16, Me.PB17, Me.PB18, Me.PB19, Me.PB20, Me.PB21, Me.PB22, Me.PB23, Me.PB24,
            Me.PB25, Me.PB26, Me.PB27, Me.PB28, Me.PB29, Me.PB30, Me.PB31, Me.PB32, Me.PB33, Me.PB34, Me.PB35, Me.PB36, Me.PB37, Me.PB38, Me.PB39, Me.PB40,
            Me.PB41, Me.PB42, Me.PB43, Me.PB44, Me.PB45, Me.PB46, Me.PB47, Me.PB48, Me.PB49, Me.PB50, Me.PB51, Me.PB52, Me.PB53, Me.PB54, Me.PB55, Me.PB56,
            Me.PB57, Me.PB58, Me.PB59, Me.PB60, Me.PB61, Me.PB62, Me.PB63, Me.PB64}
        For i As Integer = 0 To 63
            ' PB<n> steht in Spalte (n-1) Mod 8 und Zeile (n-1) \ 8.
            Bilder(i).Name = "PB" & (i + 1).ToString
            Bilder(i).Dock = System.Windows.Forms.DockStyle.Fill
            Bilder(i).Margin = New System.Windows.Forms.Padding(1)
            Bilder(i).SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
            Bilder(i).TabStop = False
            Me.SLD.Controls.Add(Bilder(i), i Mod 8, i \ 8)
        Next
        Me.SLD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SLD.Location = New System.Drawing.Point(0, 0)
        Me.SLD.Margin = New System.Windows.Forms.Padding(0)
        Me.SLD.Name = "SLD"
        Me.SLD.Size = New System.Drawing.Size(484, 230)
        Me.SLD.TabIndex = 0
        '
        'mDIA: Werkzeuge des gewählten Bildes
        '
        Me.mDIA.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mDIA.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mDIA.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mDIA_Einfügen, Me.mDIA_Erstellen, Me.mDIA_Öffnen, Me.mDIA_Löschen, Me.mDIA_Zoom, Me.mDIA_TooltipsEin, Me.mDIA_VerschiebenEin, Me.mDIA_Hilfe})
        Me.mDIA.Name = "mDIA"
        Me.mDIA.Size = New System.Drawing.Size(484, 25)
        Me.mDIA.TabIndex = 1
        Me.mDIA_Einfügen.Image = My.Resources.Resources.mnuTsOK
        Me.mDIA_Einfügen.Name = "mDIA_Einfügen"
        Me.mDIA_Erstellen.Image = My.Resources.Resources.mnuPV_neu
        Me.mDIA_Erstellen.Name = "mDIA_Erstellen"
        Me.mDIA_Öffnen.Image = My.Resources.Resources.mnuTsOpen
        Me.mDIA_Öffnen.Name = "mDIA_Öffnen"
        Me.mDIA_Löschen.Image = My.Resources.Resources.mnuTsLöschen
        Me.mDIA_Löschen.Name = "mDIA_Löschen"
        Me.mDIA_Zoom.Image = My.Resources.Resources.mnuTsVorschau
        Me.mDIA_Zoom.Name = "mDIA_Zoom"
        Me.mDIA_TooltipsEin.CheckOnClick = True
        Me.mDIA_TooltipsEin.Image = My.Resources.Resources.MSG_Info
        Me.mDIA_TooltipsEin.Name = "mDIA_TooltipsEin"
        Me.mDIA_VerschiebenEin.CheckOnClick = True
        Me.mDIA_VerschiebenEin.Image = My.Resources.Resources.mnuDoppelPfeilNachLinks
        Me.mDIA_VerschiebenEin.Name = "mDIA_VerschiebenEin"
        Me.mDIA_Hilfe.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mDIA_Hilfe.Image = My.Resources.Resources.mnuTsHil
        Me.mDIA_Hilfe.Name = "mDIA_Hilfe"
        '
        'tabOp: Listen, Text, Programm
        '
        Me.tabOp.Controls.Add(Me.tabOp_Listen)
        Me.tabOp.Controls.Add(Me.tabOp_Text)
        Me.tabOp.Controls.Add(Me.tabOp_Programm)
        Me.tabOp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabOp.Location = New System.Drawing.Point(0, 0)
        Me.tabOp.Name = "tabOp"
        Me.tabOp.SelectedIndex = 0
        Me.tabOp.Size = New System.Drawing.Size(484, 327)
        Me.tabOp.TabIndex = 0
        '
        'tabOp_Listen: SC2 und rechts darüber die Seiten-Eingabe
        '
        Me.tabOp_Listen.Controls.Add(Me.SNL_Eingabe)
        Me.tabOp_Listen.Controls.Add(Me.SC2)
        Me.tabOp_Listen.Location = New System.Drawing.Point(4, 22)
        Me.tabOp_Listen.Name = "tabOp_Listen"
        Me.tabOp_Listen.Size = New System.Drawing.Size(476, 301)
        Me.tabOp_Listen.TabIndex = 0
        Me.tabOp_Listen.Text = "Listen"
        Me.tabOp_Listen.UseVisualStyleBackColor = True
        '
        'SC2: links die Verzeichnisse SVL, rechts die Seiten SNL
        '
        Me.SC2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC2.Location = New System.Drawing.Point(0, 0)
        Me.SC2.Name = "SC2"
        Me.SC2.Panel1.Controls.Add(Me.SVL)
        Me.SC2.Panel1.Controls.Add(Me.mSVL)
        Me.SC2.Panel2.Controls.Add(Me.SNL)
        Me.SC2.Panel2.Controls.Add(Me.mSNL)
        Me.SC2.Size = New System.Drawing.Size(476, 301)
        Me.SC2.SplitterDistance = 230
        Me.SC2.TabIndex = 0
        '
        'SVL: Bezeichnung | Pfad | gewählte Seite
        '
        Me.SVL.AllowUserToAddRows = False
        Me.SVL.AllowUserToDeleteRows = False
        Me.SVL.AllowUserToResizeRows = False
        Me.SVL.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.SVL.BackgroundColor = System.Drawing.SystemColors.Window
        Me.SVL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SVL.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SVL_Bezeichnung, Me.SVL_Pfad, Me.SVL_SNgewählt})
        Me.SVL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SVL.MultiSelect = False
        Me.SVL.Name = "SVL"
        Me.SVL.ReadOnly = True
        Me.SVL.RowHeadersVisible = False
        Me.SVL.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.SVL.Size = New System.Drawing.Size(230, 276)
        Me.SVL.TabIndex = 0
        Me.SVL_Bezeichnung.HeaderText = "Bezeichnung"
        Me.SVL_Bezeichnung.Name = "SVL_Bezeichnung"
        Me.SVL_Bezeichnung.ReadOnly = True
        Me.SVL_Pfad.HeaderText = "Pfad"
        Me.SVL_Pfad.Name = "SVL_Pfad"
        Me.SVL_Pfad.ReadOnly = True
        Me.SVL_Pfad.Visible = False
        Me.SVL_SNgewählt.HeaderText = "SNgewählt"
        Me.SVL_SNgewählt.Name = "SVL_SNgewählt"
        Me.SVL_SNgewählt.ReadOnly = True
        Me.SVL_SNgewählt.Visible = False
        '
        'mSVL
        '
        Me.mSVL.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mSVL.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mSVL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mSVL_BibLad, Me.mSVL_Hinzu, Me.mSVL_Löschen, Me.mSVL_Aktuell, Me.mSVL_Öffnen, Me.mSVL_PfadZeigen, Me.mSVL_Hilfe})
        Me.mSVL.Name = "mSVL"
        Me.mSVL.Size = New System.Drawing.Size(230, 25)
        Me.mSVL.TabIndex = 1
        Me.mSVL_BibLad.Image = My.Resources.Resources.mnuTsOnlBib
        Me.mSVL_BibLad.Name = "mSVL_BibLad"
        Me.mSVL_Hinzu.Image = My.Resources.Resources.mnuTsNeuesProjekt
        Me.mSVL_Hinzu.Name = "mSVL_Hinzu"
        Me.mSVL_Löschen.Image = My.Resources.Resources.mnuTsLöschen
        Me.mSVL_Löschen.Name = "mSVL_Löschen"
        Me.mSVL_Aktuell.Image = My.Resources.Resources.mnuTsAktuallisieren
        Me.mSVL_Aktuell.Name = "mSVL_Aktuell"
        Me.mSVL_Öffnen.Image = My.Resources.Resources.mnuTsVerzeichnisImExplorerÖffnen
        Me.mSVL_Öffnen.Name = "mSVL_Öffnen"
        Me.mSVL_PfadZeigen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mSVL_PfadZeigen.Name = "mSVL_PfadZeigen"
        Me.mSVL_PfadZeigen.Text = "►"
        Me.mSVL_Hilfe.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mSVL_Hilfe.Image = My.Resources.Resources.mnuTsHil
        Me.mSVL_Hilfe.Name = "mSVL_Hilfe"
        '
        'SNL: die Seiten des Verzeichnisses; umbenannt wird nur über mSNL_Umbenennen
        '
        Me.SNL.AllowUserToAddRows = False
        Me.SNL.AllowUserToDeleteRows = False
        Me.SNL.AllowUserToResizeRows = False
        Me.SNL.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.SNL.BackgroundColor = System.Drawing.SystemColors.Window
        Me.SNL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SNL.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SNL_SP1})
        Me.SNL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SNL.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.SNL.MultiSelect = False
        Me.SNL.Name = "SNL"
        Me.SNL.RowHeadersVisible = False
        Me.SNL.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.SNL.Size = New System.Drawing.Size(242, 276)
        Me.SNL.TabIndex = 0
        Me.SNL_SP1.HeaderText = "Seitenname"
        Me.SNL_SP1.Name = "SNL_SP1"
        '
        'mSNL
        '
        Me.mSNL.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mSNL.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mSNL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mSNL_NeueSeite, Me.mSNL_Umbenennen, Me.mSNL_Löschen, Me.mSNL_PfadZeigen, Me.mSNL_Eingabe, Me.mSNL_Hilfe})
        Me.mSNL.Name = "mSNL"
        Me.mSNL.Size = New System.Drawing.Size(242, 25)
        Me.mSNL.TabIndex = 1
        Me.mSNL_NeueSeite.Image = My.Resources.Resources.mnuPV_neu
        Me.mSNL_NeueSeite.Name = "mSNL_NeueSeite"
        Me.mSNL_Umbenennen.Image = My.Resources.Resources.mnuTsUmbenennen
        Me.mSNL_Umbenennen.Name = "mSNL_Umbenennen"
        Me.mSNL_Löschen.Image = My.Resources.Resources.mnuTsLöschen
        Me.mSNL_Löschen.Name = "mSNL_Löschen"
        Me.mSNL_PfadZeigen.Image = My.Resources.Resources.mnuTsVerzeichnisImExplorerÖffnen
        Me.mSNL_PfadZeigen.Name = "mSNL_PfadZeigen"
        Me.mSNL_Eingabe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mSNL_Eingabe.Name = "mSNL_Eingabe"
        Me.mSNL_Eingabe.Text = "▲"
        Me.mSNL_Hilfe.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mSNL_Hilfe.Image = My.Resources.Resources.mnuTsHil
        Me.mSNL_Hilfe.Name = "mSNL_Hilfe"
        '
        'SNL_Eingabe: Einfügeoptionen der Seite; oben bis 175 Raster und Einfügeart, darunter die
        'Optionen für SP9_0/SP9_1 (SP_EingabeAK kürzt die Höhe für SP9_2 bis SP9_4 auf 175)
        '
        Me.SNL_Eingabe.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SNL_Eingabe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SNL_Eingabe.Controls.Add(Me.SNL_Eingabe_Überschrift)
        Me.SNL_Eingabe.Controls.Add(Me.SP5_T)
        Me.SNL_Eingabe.Controls.Add(Me.SP5)
        Me.SNL_Eingabe.Controls.Add(Me.SP6_T)
        Me.SNL_Eingabe.Controls.Add(Me.SP6)
        Me.SNL_Eingabe.Controls.Add(Me.SP9_0)
        Me.SNL_Eingabe.Controls.Add(Me.SP9_1)
        Me.SNL_Eingabe.Controls.Add(Me.SP9_2)
        Me.SNL_Eingabe.Controls.Add(Me.SP9_3)
        Me.SNL_Eingabe.Controls.Add(Me.SP9_4)
        Me.SNL_Eingabe.Controls.Add(Me.SP7)
        Me.SNL_Eingabe.Controls.Add(Me.SP8_T)
        Me.SNL_Eingabe.Controls.Add(Me.SP8)
        Me.SNL_Eingabe.Controls.Add(Me.SP2)
        Me.SNL_Eingabe.Controls.Add(Me.SP3)
        Me.SNL_Eingabe.Controls.Add(Me.SP4)
        Me.SNL_Eingabe.Controls.Add(Me.LG)
        Me.SNL_Eingabe.Location = New System.Drawing.Point(186, 2)
        Me.SNL_Eingabe.Name = "SNL_Eingabe"
        Me.SNL_Eingabe.Size = New System.Drawing.Size(290, 270)
        Me.SNL_Eingabe.TabIndex = 1
        Me.SNL_Eingabe_Überschrift.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.SNL_Eingabe_Überschrift.Dock = System.Windows.Forms.DockStyle.Top
        Me.SNL_Eingabe_Überschrift.Name = "SNL_Eingabe_Überschrift"
        Me.SNL_Eingabe_Überschrift.Size = New System.Drawing.Size(288, 20)
        Me.SNL_Eingabe_Überschrift.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SP5_T.Location = New System.Drawing.Point(4, 26)
        Me.SP5_T.Name = "SP5_T"
        Me.SP5_T.Size = New System.Drawing.Size(220, 18)
        Me.SP5.Location = New System.Drawing.Point(226, 24)
        Me.SP5.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.SP5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SP5.Name = "SP5"
        Me.SP5.Size = New System.Drawing.Size(60, 20)
        Me.SP5.TabIndex = 1
        Me.SP5.Value = New Decimal(New Integer() {4, 0, 0, 0})
        Me.SP6_T.Location = New System.Drawing.Point(4, 52)
        Me.SP6_T.Name = "SP6_T"
        Me.SP6_T.Size = New System.Drawing.Size(220, 18)
        Me.SP6.Location = New System.Drawing.Point(226, 50)
        Me.SP6.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.SP6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SP6.Name = "SP6"
        Me.SP6.Size = New System.Drawing.Size(60, 20)
        Me.SP6.TabIndex = 2
        Me.SP6.Value = New Decimal(New Integer() {4, 0, 0, 0})
        Me.SP9_0.Location = New System.Drawing.Point(4, 76)
        Me.SP9_0.Name = "SP9_0"
        Me.SP9_0.Size = New System.Drawing.Size(280, 19)
        Me.SP9_0.TabIndex = 3
        Me.SP9_1.Checked = True
        Me.SP9_1.Location = New System.Drawing.Point(4, 95)
        Me.SP9_1.Name = "SP9_1"
        Me.SP9_1.Size = New System.Drawing.Size(280, 19)
        Me.SP9_1.TabIndex = 4
        Me.SP9_1.TabStop = True
        Me.SP9_2.Location = New System.Drawing.Point(4, 114)
        Me.SP9_2.Name = "SP9_2"
        Me.SP9_2.Size = New System.Drawing.Size(280, 19)
        Me.SP9_2.TabIndex = 5
        Me.SP9_3.Location = New System.Drawing.Point(4, 133)
        Me.SP9_3.Name = "SP9_3"
        Me.SP9_3.Size = New System.Drawing.Size(280, 19)
        Me.SP9_3.TabIndex = 6
        Me.SP9_4.Location = New System.Drawing.Point(4, 152)
        Me.SP9_4.Name = "SP9_4"
        Me.SP9_4.Size = New System.Drawing.Size(280, 19)
        Me.SP9_4.TabIndex = 7
        Me.SP7.Location = New System.Drawing.Point(4, 178)
        Me.SP7.Name = "SP7"
        Me.SP7.Size = New System.Drawing.Size(174, 19)
        Me.SP7.TabIndex = 8
        Me.SP8_T.Location = New System.Drawing.Point(178, 180)
        Me.SP8_T.Name = "SP8_T"
        Me.SP8_T.Size = New System.Drawing.Size(66, 18)
        Me.SP8.Location = New System.Drawing.Point(244, 177)
        Me.SP8.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.SP8.Minimum = New Decimal(New Integer() {360, 0, 0, -2147483648})
        Me.SP8.Name = "SP8"
        Me.SP8.Size = New System.Drawing.Size(42, 20)
        Me.SP8.TabIndex = 9
        Me.SP2.Location = New System.Drawing.Point(4, 200)
        Me.SP2.Name = "SP2"
        Me.SP2.Size = New System.Drawing.Size(280, 19)
        Me.SP2.TabIndex = 10
        Me.SP3.Location = New System.Drawing.Point(4, 222)
        Me.SP3.Name = "SP3"
        Me.SP3.Size = New System.Drawing.Size(140, 19)
        Me.SP3.TabIndex = 11
        Me.SP4.Location = New System.Drawing.Point(4, 246)
        Me.SP4.Name = "SP4"
        Me.SP4.Size = New System.Drawing.Size(280, 19)
        Me.SP4.TabIndex = 12
        '
        'LG: Höhe zum Extrudieren, neben SP3 (nur mit SP3)
        '
        Me.LG.Controls.Add(Me.LG_Text)
        Me.LG.Controls.Add(Me.LG_Wert)
        Me.LG.Controls.Add(Me.LG_Messen)
        Me.LG.Location = New System.Drawing.Point(146, 219)
        Me.LG.Name = "LG"
        Me.LG.Size = New System.Drawing.Size(140, 26)
        Me.LG.TabIndex = 13
        Me.LG.Visible = False
        Me.LG_Text.Location = New System.Drawing.Point(0, 5)
        Me.LG_Text.Name = "LG_Text"
        Me.LG_Text.Size = New System.Drawing.Size(40, 18)
        Me.LG_Wert.DecimalPlaces = 2
        Me.LG_Wert.Location = New System.Drawing.Point(40, 3)
        Me.LG_Wert.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.LG_Wert.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147483648})
        Me.LG_Wert.Name = "LG_Wert"
        Me.LG_Wert.Size = New System.Drawing.Size(68, 20)
        Me.LG_Wert.TabIndex = 0
        Me.LG_Messen.Location = New System.Drawing.Point(110, 1)
        Me.LG_Messen.Name = "LG_Messen"
        Me.LG_Messen.Size = New System.Drawing.Size(28, 23)
        Me.LG_Messen.TabIndex = 1
        Me.LG_Messen.Text = "↔"
        '
        'tabOp_Text: Text, Teilenummer und Maß der .INFO des gewählten Bildes
        '
        Me.tabOp_Text.Controls.Add(Me.InfoEdit_TextT)
        Me.tabOp_Text.Controls.Add(Me.InfoEditTeileText)
        Me.tabOp_Text.Controls.Add(Me.InfoEditTeileNrT)
        Me.tabOp_Text.Controls.Add(Me.InfoEditTeileNr)
        Me.tabOp_Text.Controls.Add(Me.InfoEditTeileMaßT)
        Me.tabOp_Text.Controls.Add(Me.InfoEditTeileMaß)
        Me.tabOp_Text.Controls.Add(Me.mText)
        Me.tabOp_Text.Location = New System.Drawing.Point(4, 22)
        Me.tabOp_Text.Name = "tabOp_Text"
        Me.tabOp_Text.Size = New System.Drawing.Size(476, 301)
        Me.tabOp_Text.TabIndex = 1
        Me.tabOp_Text.Text = "Text"
        Me.tabOp_Text.UseVisualStyleBackColor = True
        Me.InfoEdit_TextT.Location = New System.Drawing.Point(6, 6)
        Me.InfoEdit_TextT.Name = "InfoEdit_TextT"
        Me.InfoEdit_TextT.Size = New System.Drawing.Size(460, 18)
        Me.InfoEditTeileText.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.InfoEditTeileText.Location = New System.Drawing.Point(6, 26)
        Me.InfoEditTeileText.Multiline = True
        Me.InfoEditTeileText.Name = "InfoEditTeileText"
        Me.InfoEditTeileText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.InfoEditTeileText.Size = New System.Drawing.Size(464, 150)
        Me.InfoEditTeileText.TabIndex = 0
        Me.InfoEditTeileNrT.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.InfoEditTeileNrT.Location = New System.Drawing.Point(6, 184)
        Me.InfoEditTeileNrT.Name = "InfoEditTeileNrT"
        Me.InfoEditTeileNrT.Size = New System.Drawing.Size(120, 18)
        Me.InfoEditTeileNr.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.InfoEditTeileNr.Location = New System.Drawing.Point(130, 182)
        Me.InfoEditTeileNr.Name = "InfoEditTeileNr"
        Me.InfoEditTeileNr.Size = New System.Drawing.Size(340, 20)
        Me.InfoEditTeileNr.TabIndex = 1
        Me.InfoEditTeileMaßT.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.InfoEditTeileMaßT.Location = New System.Drawing.Point(6, 212)
        Me.InfoEditTeileMaßT.Name = "InfoEditTeileMaßT"
        Me.InfoEditTeileMaßT.Size = New System.Drawing.Size(120, 18)
        Me.InfoEditTeileMaß.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.InfoEditTeileMaß.Location = New System.Drawing.Point(130, 210)
        Me.InfoEditTeileMaß.Name = "InfoEditTeileMaß"
        Me.InfoEditTeileMaß.Size = New System.Drawing.Size(340, 20)
        Me.InfoEditTeileMaß.TabIndex = 2
        '
        'mText
        '
        Me.mText.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mText.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mText.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTeBack, Me.mnuTeNext, Me.mnuTeSichern, Me.mnuTeLöschen, Me.mnuTeKopieren, Me.mnuTeEinfügen, Me.mnuTeHilfe})
        Me.mText.Name = "mText"
        Me.mText.Size = New System.Drawing.Size(476, 25)
        Me.mText.TabIndex = 3
        Me.mnuTeBack.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTeBack.Name = "mnuTeBack"
        Me.mnuTeBack.Text = "◄"
        Me.mnuTeNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTeNext.Name = "mnuTeNext"
        Me.mnuTeNext.Text = "►"
        Me.mnuTeSichern.Image = My.Resources.Resources.mnuTsSpeichern
        Me.mnuTeSichern.Name = "mnuTeSichern"
        Me.mnuTeLöschen.Image = My.Resources.Resources.mnuTsLöschen
        Me.mnuTeLöschen.Name = "mnuTeLöschen"
        Me.mnuTeKopieren.Image = My.Resources.Resources.mnuTsKopieren
        Me.mnuTeKopieren.Name = "mnuTeKopieren"
        Me.mnuTeEinfügen.Image = My.Resources.Resources.mnuPV_einfügen_B
        Me.mnuTeEinfügen.Name = "mnuTeEinfügen"
        Me.mnuTeHilfe.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTeHilfe.Image = My.Resources.Resources.mnuTsHil
        Me.mnuTeHilfe.Name = "mnuTeHilfe"
        '
        'tabOp_Programm: Einfügeeinheit, Maßstab, Layer 0, Attribute, Farben der Bilder
        '
        Me.tabOp_Programm.Controls.Add(Me.InsUnitsT)
        Me.tabOp_Programm.Controls.Add(Me.InsUnits)
        Me.tabOp_Programm.Controls.Add(Me.InsUnitsAK)
        Me.tabOp_Programm.Controls.Add(Me.ScaleT)
        Me.tabOp_Programm.Controls.Add(Me.ScaleW)
        Me.tabOp_Programm.Controls.Add(Me.CAD_Layer0Ein)
        Me.tabOp_Programm.Controls.Add(Me.CAD_AttEditAnzeigen)
        Me.tabOp_Programm.Controls.Add(Me.CAD_AttinVor)
        Me.tabOp_Programm.Controls.Add(Me.DIA_HintergrundFarbeBelegt)
        Me.tabOp_Programm.Controls.Add(Me.DIA_AnzeigeFarbeBelegt)
        Me.tabOp_Programm.Controls.Add(Me.DIA_HintergrundFarbeFrei)
        Me.tabOp_Programm.Controls.Add(Me.DIA_AnzeigeFarbeFrei)
        Me.tabOp_Programm.Controls.Add(Me.EinHilfe)
        Me.tabOp_Programm.Location = New System.Drawing.Point(4, 22)
        Me.tabOp_Programm.Name = "tabOp_Programm"
        Me.tabOp_Programm.Size = New System.Drawing.Size(476, 301)
        Me.tabOp_Programm.TabIndex = 2
        Me.tabOp_Programm.Text = "Programm"
        Me.tabOp_Programm.UseVisualStyleBackColor = True
        Me.InsUnitsT.Location = New System.Drawing.Point(6, 12)
        Me.InsUnitsT.Name = "InsUnitsT"
        Me.InsUnitsT.Size = New System.Drawing.Size(150, 18)
        Me.InsUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.InsUnits.Location = New System.Drawing.Point(160, 9)
        Me.InsUnits.Name = "InsUnits"
        Me.InsUnits.Size = New System.Drawing.Size(220, 21)
        Me.InsUnits.TabIndex = 0
        Me.InsUnitsAK.Location = New System.Drawing.Point(386, 8)
        Me.InsUnitsAK.Name = "InsUnitsAK"
        Me.InsUnitsAK.Size = New System.Drawing.Size(34, 23)
        Me.InsUnitsAK.TabIndex = 1
        Me.InsUnitsAK.Text = "?"
        Me.ScaleT.Location = New System.Drawing.Point(6, 42)
        Me.ScaleT.Name = "ScaleT"
        Me.ScaleT.Size = New System.Drawing.Size(150, 18)
        Me.ScaleW.DecimalPlaces = 4
        Me.ScaleW.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ScaleW.Location = New System.Drawing.Point(160, 40)
        Me.ScaleW.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.ScaleW.Minimum = New Decimal(New Integer() {1, 0, 0, 262144})
        Me.ScaleW.Name = "ScaleW"
        Me.ScaleW.Size = New System.Drawing.Size(100, 20)
        Me.ScaleW.TabIndex = 2
        Me.ScaleW.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CAD_Layer0Ein.Location = New System.Drawing.Point(6, 72)
        Me.CAD_Layer0Ein.Name = "CAD_Layer0Ein"
        Me.CAD_Layer0Ein.Size = New System.Drawing.Size(460, 20)
        Me.CAD_Layer0Ein.TabIndex = 3
        Me.CAD_AttEditAnzeigen.Location = New System.Drawing.Point(6, 96)
        Me.CAD_AttEditAnzeigen.Name = "CAD_AttEditAnzeigen"
        Me.CAD_AttEditAnzeigen.Size = New System.Drawing.Size(460, 20)
        Me.CAD_AttEditAnzeigen.TabIndex = 4
        Me.CAD_AttinVor.Location = New System.Drawing.Point(6, 120)
        Me.CAD_AttinVor.Name = "CAD_AttinVor"
        Me.CAD_AttinVor.Size = New System.Drawing.Size(460, 20)
        Me.CAD_AttinVor.TabIndex = 5
        Me.DIA_HintergrundFarbeBelegt.Location = New System.Drawing.Point(6, 152)
        Me.DIA_HintergrundFarbeBelegt.Name = "DIA_HintergrundFarbeBelegt"
        Me.DIA_HintergrundFarbeBelegt.Size = New System.Drawing.Size(250, 23)
        Me.DIA_HintergrundFarbeBelegt.TabIndex = 6
        Me.DIA_AnzeigeFarbeBelegt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DIA_AnzeigeFarbeBelegt.Location = New System.Drawing.Point(262, 152)
        Me.DIA_AnzeigeFarbeBelegt.Name = "DIA_AnzeigeFarbeBelegt"
        Me.DIA_AnzeigeFarbeBelegt.Size = New System.Drawing.Size(40, 23)
        Me.DIA_AnzeigeFarbeBelegt.TabStop = False
        Me.DIA_HintergrundFarbeFrei.Location = New System.Drawing.Point(6, 180)
        Me.DIA_HintergrundFarbeFrei.Name = "DIA_HintergrundFarbeFrei"
        Me.DIA_HintergrundFarbeFrei.Size = New System.Drawing.Size(250, 23)
        Me.DIA_HintergrundFarbeFrei.TabIndex = 7
        Me.DIA_AnzeigeFarbeFrei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DIA_AnzeigeFarbeFrei.Location = New System.Drawing.Point(262, 180)
        Me.DIA_AnzeigeFarbeFrei.Name = "DIA_AnzeigeFarbeFrei"
        Me.DIA_AnzeigeFarbeFrei.Size = New System.Drawing.Size(40, 23)
        Me.DIA_AnzeigeFarbeFrei.TabStop = False
        Me.EinHilfe.Location = New System.Drawing.Point(6, 216)
        Me.EinHilfe.Name = "EinHilfe"
        Me.EinHilfe.Size = New System.Drawing.Size(250, 23)
        Me.EinHilfe.TabIndex = 8
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK, Me.mnuTsSVL, Me.mnuTsSNL})
        Me.mnuTS.Location = New System.Drawing.Point(0, 586)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(484, 25)
        Me.mnuTS.TabIndex = 1
        Me.mnuTsErw.CheckOnClick = True
        Me.mnuTsErw.Image = My.Resources.Resources.mnuTsErw0
        Me.mnuTsErw.Name = "mnuTsErw"
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.Image = My.Resources.Resources.mnuTsFix0
        Me.mnuTsFix.Name = "mnuTsFix"
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.Image = My.Resources.Resources.mnuTsHil
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.Image = My.Resources.Resources.mnuTsMin
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsOK.Image = My.Resources.Resources.mnuTsOK
        Me.mnuTsOK.Name = "mnuTsOK"
        Me.mnuTsSVL.AutoSize = False
        Me.mnuTsSVL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.mnuTsSVL.Name = "mnuTsSVL"
        Me.mnuTsSVL.Size = New System.Drawing.Size(120, 25)
        Me.mnuTsSNL.AutoSize = False
        Me.mnuTsSNL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.mnuTsSNL.Name = "mnuTsSNL"
        Me.mnuTsSNL.Size = New System.Drawing.Size(120, 25)
        '
        'BuS
        '
        Me.ClientSize = New System.Drawing.Size(484, 611)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BuS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel1.PerformLayout()
        Me.SC1.Panel2.ResumeLayout(False)
        Me.SC1.ResumeLayout(False)
        Me.SLD.ResumeLayout(False)
        Me.tabOp.ResumeLayout(False)
        Me.tabOp_Listen.ResumeLayout(False)
        Me.SC2.Panel1.ResumeLayout(False)
        Me.SC2.Panel1.PerformLayout()
        Me.SC2.Panel2.ResumeLayout(False)
        Me.SC2.Panel2.PerformLayout()
        Me.SC2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
