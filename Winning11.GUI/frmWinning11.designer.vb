Partial Class frmWinning11
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWinning11))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbNieuw = New System.Windows.Forms.ToolStripButton
        Me.tsbBewerken = New System.Windows.Forms.ToolStripButton
        Me.tsbOpslaan = New System.Windows.Forms.ToolStripButton
        Me.tsbVerwijderen = New System.Windows.Forms.ToolStripButton
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.BestandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BeheerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeelnemersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MCTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpelersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EKPloegToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ScoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BekijkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KlassementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AfsluitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InhoudToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZoekenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tabControl = New System.Windows.Forms.TabControl
        Me.tabDeelnemers = New System.Windows.Forms.TabPage
        Me.txtNaam = New System.Windows.Forms.TextBox
        Me.btnAnnuleren = New System.Windows.Forms.Button
        Me.txtPasswoord = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.cboPloegen = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtGeslacht = New System.Windows.Forms.TextBox
        Me.txtId = New System.Windows.Forms.TextBox
        Me.cboGemeente = New System.Windows.Forms.ComboBox
        Me.cboNaam = New System.Windows.Forms.ComboBox
        Me.txtPostcode = New System.Windows.Forms.TextBox
        Me.txtAdres = New System.Windows.Forms.TextBox
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.txtTelnr = New System.Windows.Forms.TextBox
        Me.txtGebDatum = New System.Windows.Forms.TextBox
        Me.txtVnaam = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tabMCTPloeg = New System.Windows.Forms.TabPage
        Me.cboGK = New System.Windows.Forms.ComboBox
        Me.cboST3 = New System.Windows.Forms.ComboBox
        Me.cboST2 = New System.Windows.Forms.ComboBox
        Me.cboST = New System.Windows.Forms.ComboBox
        Me.cboMC3 = New System.Windows.Forms.ComboBox
        Me.cboRM = New System.Windows.Forms.ComboBox
        Me.cboLM = New System.Windows.Forms.ComboBox
        Me.cboMC2 = New System.Windows.Forms.ComboBox
        Me.cboMC = New System.Windows.Forms.ComboBox
        Me.cboRB = New System.Windows.Forms.ComboBox
        Me.cboCB2 = New System.Windows.Forms.ComboBox
        Me.cboCB = New System.Windows.Forms.ComboBox
        Me.cboLB = New System.Windows.Forms.ComboBox
        Me.btnAnnuleren2 = New System.Windows.Forms.Button
        Me.cboMCTVnfSpeeldag = New System.Windows.Forms.ComboBox
        Me.cboMCTOpstelling = New System.Windows.Forms.ComboBox
        Me.cboMCTNaam = New System.Windows.Forms.ComboBox
        Me.txtMCTPloeg = New System.Windows.Forms.TextBox
        Me.lstOpstelling = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.txt451ST = New System.Windows.Forms.TextBox
        Me.txt451AM = New System.Windows.Forms.TextBox
        Me.txt451DM2 = New System.Windows.Forms.TextBox
        Me.txt451DM = New System.Windows.Forms.TextBox
        Me.txt433RST = New System.Windows.Forms.TextBox
        Me.txt433CST = New System.Windows.Forms.TextBox
        Me.txt433LST = New System.Windows.Forms.TextBox
        Me.txt433CM3 = New System.Windows.Forms.TextBox
        Me.txt433CM2 = New System.Windows.Forms.TextBox
        Me.txt433CM = New System.Windows.Forms.TextBox
        Me.txtRM = New System.Windows.Forms.TextBox
        Me.txt442CM2 = New System.Windows.Forms.TextBox
        Me.txt442CM = New System.Windows.Forms.TextBox
        Me.txtLM = New System.Windows.Forms.TextBox
        Me.txtGK = New System.Windows.Forms.TextBox
        Me.txt442ST2 = New System.Windows.Forms.TextBox
        Me.txt442ST = New System.Windows.Forms.TextBox
        Me.txtRB = New System.Windows.Forms.TextBox
        Me.txtCB2 = New System.Windows.Forms.TextBox
        Me.txtCB = New System.Windows.Forms.TextBox
        Me.txtLB = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtMCTId = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtMCTTransfer = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtMCTVnfSpeeldag = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtMCTOpstelling = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtMCTNaam = New System.Windows.Forms.TextBox
        Me.txtMCTVnaam = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.cboMCTPloeg = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.tabEKSpeler = New System.Windows.Forms.TabPage
        Me.cboPloegnaam2 = New System.Windows.Forms.ComboBox
        Me.btnAnnuleren3 = New System.Windows.Forms.Button
        Me.cboPositie = New System.Windows.Forms.ComboBox
        Me.txtNaamspeler = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtWaarde = New System.Windows.Forms.TextBox
        Me.txtPloeg = New System.Windows.Forms.TextBox
        Me.lblPositie = New System.Windows.Forms.Label
        Me.txtPositie = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.cboEKspelers = New System.Windows.Forms.ComboBox
        Me.txtPloegid = New System.Windows.Forms.TextBox
        Me.cboPloegnaam = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.tabScores = New System.Windows.Forms.TabPage
        Me.txtSpelerId = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.lblBudget = New System.Windows.Forms.Label
        Me.txtBudget = New System.Windows.Forms.TextBox
        Me.lblScorePositie = New System.Windows.Forms.Label
        Me.lblScoreWaarde = New System.Windows.Forms.Label
        Me.txtScorePositie = New System.Windows.Forms.TextBox
        Me.txtScoreWaarde = New System.Windows.Forms.TextBox
        Me.lblSpeeldag = New System.Windows.Forms.Label
        Me.lblSpelerid = New System.Windows.Forms.Label
        Me.lblSpeeldagen = New System.Windows.Forms.Label
        Me.lblSpelers = New System.Windows.Forms.Label
        Me.lblPloegen = New System.Windows.Forms.Label
        Me.lblStrafPuntenTegen = New System.Windows.Forms.Label
        Me.lblPuntenCleansheet = New System.Windows.Forms.Label
        Me.lblPunten45min = New System.Windows.Forms.Label
        Me.lblPuntenAanbieder = New System.Windows.Forms.Label
        Me.lblPuntenGoal = New System.Windows.Forms.Label
        Me.txtSpeeldatum = New System.Windows.Forms.TextBox
        Me.cboScoresSpeeldagen = New System.Windows.Forms.ComboBox
        Me.txtScoresSpelerId = New System.Windows.Forms.TextBox
        Me.cboAllespelers = New System.Windows.Forms.ComboBox
        Me.txtStrafpuntenTegen = New System.Windows.Forms.TextBox
        Me.txtPuntenCleansheet = New System.Windows.Forms.TextBox
        Me.txtPunten45min = New System.Windows.Forms.TextBox
        Me.txtPuntenAanbieder = New System.Windows.Forms.TextBox
        Me.txtPuntenGoal = New System.Windows.Forms.TextBox
        Me.cboAlleploegen = New System.Windows.Forms.ComboBox
        Me.btnAnnuleren4 = New System.Windows.Forms.Button
        Me.cboScoresSpeeldagen2 = New System.Windows.Forms.ComboBox
        Me.tabEKPloeg = New System.Windows.Forms.TabPage
        Me.cboEKPloegen = New System.Windows.Forms.ComboBox
        Me.txtEKPloegId = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtEKPloegNaam = New System.Windows.Forms.TextBox
        Me.btnAnnuleren5 = New System.Windows.Forms.Button
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.tabControl.SuspendLayout()
        Me.tabDeelnemers.SuspendLayout()
        Me.tabMCTPloeg.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEKSpeler.SuspendLayout()
        Me.tabScores.SuspendLayout()
        Me.tabEKPloeg.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbNieuw, Me.tsbBewerken, Me.tsbOpslaan, Me.tsbVerwijderen})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(673, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbNieuw
        '
        Me.tsbNieuw.Image = CType(resources.GetObject("tsbNieuw.Image"), System.Drawing.Image)
        Me.tsbNieuw.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNieuw.Name = "tsbNieuw"
        Me.tsbNieuw.Size = New System.Drawing.Size(56, 22)
        Me.tsbNieuw.Text = "Nieuw"
        '
        'tsbBewerken
        '
        Me.tsbBewerken.Image = CType(resources.GetObject("tsbBewerken.Image"), System.Drawing.Image)
        Me.tsbBewerken.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBewerken.Name = "tsbBewerken"
        Me.tsbBewerken.Size = New System.Drawing.Size(74, 22)
        Me.tsbBewerken.Text = "Bewerken"
        '
        'tsbOpslaan
        '
        Me.tsbOpslaan.Image = CType(resources.GetObject("tsbOpslaan.Image"), System.Drawing.Image)
        Me.tsbOpslaan.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbOpslaan.Name = "tsbOpslaan"
        Me.tsbOpslaan.Size = New System.Drawing.Size(66, 22)
        Me.tsbOpslaan.Text = "Opslaan"
        '
        'tsbVerwijderen
        '
        Me.tsbVerwijderen.Image = CType(resources.GetObject("tsbVerwijderen.Image"), System.Drawing.Image)
        Me.tsbVerwijderen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbVerwijderen.Name = "tsbVerwijderen"
        Me.tsbVerwijderen.Size = New System.Drawing.Size(84, 22)
        Me.tsbVerwijderen.Text = "Verwijderen"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BestandToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(673, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'BestandToolStripMenuItem
        '
        Me.BestandToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BeheerToolStripMenuItem, Me.BekijkToolStripMenuItem, Me.AfsluitenToolStripMenuItem})
        Me.BestandToolStripMenuItem.Name = "BestandToolStripMenuItem"
        Me.BestandToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.BestandToolStripMenuItem.Text = "Bestand"
        '
        'BeheerToolStripMenuItem
        '
        Me.BeheerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeelnemersToolStripMenuItem, Me.MCTToolStripMenuItem, Me.SpelersToolStripMenuItem, Me.EKPloegToolStripMenuItem, Me.ScoresToolStripMenuItem})
        Me.BeheerToolStripMenuItem.Name = "BeheerToolStripMenuItem"
        Me.BeheerToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.BeheerToolStripMenuItem.Text = "Beheer"
        '
        'DeelnemersToolStripMenuItem
        '
        Me.DeelnemersToolStripMenuItem.Name = "DeelnemersToolStripMenuItem"
        Me.DeelnemersToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.DeelnemersToolStripMenuItem.Text = "Deelnemers"
        '
        'MCTToolStripMenuItem
        '
        Me.MCTToolStripMenuItem.Name = "MCTToolStripMenuItem"
        Me.MCTToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.MCTToolStripMenuItem.Text = "MCTPloeg"
        '
        'SpelersToolStripMenuItem
        '
        Me.SpelersToolStripMenuItem.Name = "SpelersToolStripMenuItem"
        Me.SpelersToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.SpelersToolStripMenuItem.Text = "Spelers"
        '
        'EKPloegToolStripMenuItem
        '
        Me.EKPloegToolStripMenuItem.Name = "EKPloegToolStripMenuItem"
        Me.EKPloegToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.EKPloegToolStripMenuItem.Text = "EKPloeg"
        '
        'ScoresToolStripMenuItem
        '
        Me.ScoresToolStripMenuItem.Name = "ScoresToolStripMenuItem"
        Me.ScoresToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.ScoresToolStripMenuItem.Text = "Scores"
        '
        'BekijkToolStripMenuItem
        '
        Me.BekijkToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KlassementToolStripMenuItem})
        Me.BekijkToolStripMenuItem.Name = "BekijkToolStripMenuItem"
        Me.BekijkToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.BekijkToolStripMenuItem.Text = "Bekijk"
        '
        'KlassementToolStripMenuItem
        '
        Me.KlassementToolStripMenuItem.Name = "KlassementToolStripMenuItem"
        Me.KlassementToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.KlassementToolStripMenuItem.Text = "Klassement"
        '
        'AfsluitenToolStripMenuItem
        '
        Me.AfsluitenToolStripMenuItem.Name = "AfsluitenToolStripMenuItem"
        Me.AfsluitenToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.AfsluitenToolStripMenuItem.Text = "Afsluiten"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InhoudToolStripMenuItem, Me.IndexToolStripMenuItem, Me.ZoekenToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'InhoudToolStripMenuItem
        '
        Me.InhoudToolStripMenuItem.Name = "InhoudToolStripMenuItem"
        Me.InhoudToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.InhoudToolStripMenuItem.Text = "Inhoud"
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.IndexToolStripMenuItem.Text = "Index"
        '
        'ZoekenToolStripMenuItem
        '
        Me.ZoekenToolStripMenuItem.Name = "ZoekenToolStripMenuItem"
        Me.ZoekenToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.ZoekenToolStripMenuItem.Text = "Zoeken"
        '
        'tabControl
        '
        Me.tabControl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tabControl.Controls.Add(Me.tabDeelnemers)
        Me.tabControl.Controls.Add(Me.tabMCTPloeg)
        Me.tabControl.Controls.Add(Me.tabEKSpeler)
        Me.tabControl.Controls.Add(Me.tabEKPloeg)
        Me.tabControl.Controls.Add(Me.tabScores)
        Me.tabControl.Location = New System.Drawing.Point(0, 52)
        Me.tabControl.Name = "tabControl"
        Me.tabControl.SelectedIndex = 0
        Me.tabControl.Size = New System.Drawing.Size(674, 625)
        Me.tabControl.TabIndex = 5
        '
        'tabDeelnemers
        '
        Me.tabDeelnemers.BackColor = System.Drawing.Color.Gainsboro
        Me.tabDeelnemers.BackgroundImage = My.Resources.Resources.final
        Me.tabDeelnemers.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tabDeelnemers.Controls.Add(Me.txtNaam)
        Me.tabDeelnemers.Controls.Add(Me.btnAnnuleren)
        Me.tabDeelnemers.Controls.Add(Me.txtPasswoord)
        Me.tabDeelnemers.Controls.Add(Me.Label12)
        Me.tabDeelnemers.Controls.Add(Me.Label10)
        Me.tabDeelnemers.Controls.Add(Me.cboPloegen)
        Me.tabDeelnemers.Controls.Add(Me.Label8)
        Me.tabDeelnemers.Controls.Add(Me.txtGeslacht)
        Me.tabDeelnemers.Controls.Add(Me.txtId)
        Me.tabDeelnemers.Controls.Add(Me.cboGemeente)
        Me.tabDeelnemers.Controls.Add(Me.cboNaam)
        Me.tabDeelnemers.Controls.Add(Me.txtPostcode)
        Me.tabDeelnemers.Controls.Add(Me.txtAdres)
        Me.tabDeelnemers.Controls.Add(Me.txtEmail)
        Me.tabDeelnemers.Controls.Add(Me.txtTelnr)
        Me.tabDeelnemers.Controls.Add(Me.txtGebDatum)
        Me.tabDeelnemers.Controls.Add(Me.txtVnaam)
        Me.tabDeelnemers.Controls.Add(Me.Label11)
        Me.tabDeelnemers.Controls.Add(Me.Label9)
        Me.tabDeelnemers.Controls.Add(Me.Label7)
        Me.tabDeelnemers.Controls.Add(Me.Label6)
        Me.tabDeelnemers.Controls.Add(Me.Label5)
        Me.tabDeelnemers.Controls.Add(Me.Label4)
        Me.tabDeelnemers.Controls.Add(Me.Label3)
        Me.tabDeelnemers.Controls.Add(Me.Label2)
        Me.tabDeelnemers.Controls.Add(Me.Label1)
        Me.tabDeelnemers.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabDeelnemers.ForeColor = System.Drawing.Color.Black
        Me.tabDeelnemers.Location = New System.Drawing.Point(4, 22)
        Me.tabDeelnemers.Name = "tabDeelnemers"
        Me.tabDeelnemers.Padding = New System.Windows.Forms.Padding(3)
        Me.tabDeelnemers.Size = New System.Drawing.Size(666, 599)
        Me.tabDeelnemers.TabIndex = 0
        Me.tabDeelnemers.Text = "Deelnemers"
        Me.tabDeelnemers.UseVisualStyleBackColor = True
        '
        'txtNaam
        '
        Me.txtNaam.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtNaam.Location = New System.Drawing.Point(132, 116)
        Me.txtNaam.MaxLength = 20
        Me.txtNaam.Name = "txtNaam"
        Me.txtNaam.Size = New System.Drawing.Size(136, 20)
        Me.txtNaam.TabIndex = 46
        Me.txtNaam.Visible = False
        '
        'btnAnnuleren
        '
        Me.btnAnnuleren.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.btnAnnuleren.Image = CType(resources.GetObject("btnAnnuleren.Image"), System.Drawing.Image)
        Me.btnAnnuleren.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnuleren.Location = New System.Drawing.Point(417, 373)
        Me.btnAnnuleren.Name = "btnAnnuleren"
        Me.btnAnnuleren.Size = New System.Drawing.Size(137, 23)
        Me.btnAnnuleren.TabIndex = 45
        Me.btnAnnuleren.Text = "Annuleren"
        Me.btnAnnuleren.UseVisualStyleBackColor = True
        Me.btnAnnuleren.Visible = False
        '
        'txtPasswoord
        '
        Me.txtPasswoord.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtPasswoord.Location = New System.Drawing.Point(419, 298)
        Me.txtPasswoord.MaxLength = 20
        Me.txtPasswoord.Name = "txtPasswoord"
        Me.txtPasswoord.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswoord.Size = New System.Drawing.Size(136, 20)
        Me.txtPasswoord.TabIndex = 42
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(295, 298)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(76, 13)
        Me.Label12.TabIndex = 43
        Me.Label12.Text = "Passwoord :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(8, 298)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 13)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "Ploegen :"
        '
        'cboPloegen
        '
        Me.cboPloegen.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cboPloegen.FormattingEnabled = True
        Me.cboPloegen.Location = New System.Drawing.Point(132, 298)
        Me.cboPloegen.Name = "cboPloegen"
        Me.cboPloegen.Size = New System.Drawing.Size(136, 21)
        Me.cboPloegen.TabIndex = 40
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(295, 262)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 13)
        Me.Label8.TabIndex = 39
        Me.Label8.Text = "Geslacht :"
        '
        'txtGeslacht
        '
        Me.txtGeslacht.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtGeslacht.Location = New System.Drawing.Point(419, 262)
        Me.txtGeslacht.MaxLength = 1
        Me.txtGeslacht.Name = "txtGeslacht"
        Me.txtGeslacht.Size = New System.Drawing.Size(28, 20)
        Me.txtGeslacht.TabIndex = 38
        '
        'txtId
        '
        Me.txtId.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtId.Location = New System.Drawing.Point(419, 119)
        Me.txtId.Name = "txtId"
        Me.txtId.Size = New System.Drawing.Size(136, 20)
        Me.txtId.TabIndex = 6
        '
        'cboGemeente
        '
        Me.cboGemeente.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cboGemeente.FormattingEnabled = True
        Me.cboGemeente.ItemHeight = 13
        Me.cboGemeente.Location = New System.Drawing.Point(418, 227)
        Me.cboGemeente.Name = "cboGemeente"
        Me.cboGemeente.Size = New System.Drawing.Size(136, 21)
        Me.cboGemeente.TabIndex = 9
        '
        'cboNaam
        '
        Me.cboNaam.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cboNaam.FormattingEnabled = True
        Me.cboNaam.Location = New System.Drawing.Point(132, 116)
        Me.cboNaam.Name = "cboNaam"
        Me.cboNaam.Size = New System.Drawing.Size(136, 21)
        Me.cboNaam.TabIndex = 37
        '
        'txtPostcode
        '
        Me.txtPostcode.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtPostcode.Location = New System.Drawing.Point(419, 192)
        Me.txtPostcode.Name = "txtPostcode"
        Me.txtPostcode.Size = New System.Drawing.Size(136, 20)
        Me.txtPostcode.TabIndex = 9
        '
        'txtAdres
        '
        Me.txtAdres.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtAdres.Location = New System.Drawing.Point(419, 154)
        Me.txtAdres.MaxLength = 30
        Me.txtAdres.Name = "txtAdres"
        Me.txtAdres.Size = New System.Drawing.Size(136, 20)
        Me.txtAdres.TabIndex = 7
        '
        'txtEmail
        '
        Me.txtEmail.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtEmail.Location = New System.Drawing.Point(132, 262)
        Me.txtEmail.MaxLength = 30
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(136, 20)
        Me.txtEmail.TabIndex = 5
        '
        'txtTelnr
        '
        Me.txtTelnr.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtTelnr.Location = New System.Drawing.Point(132, 227)
        Me.txtTelnr.MaxLength = 30
        Me.txtTelnr.Name = "txtTelnr"
        Me.txtTelnr.Size = New System.Drawing.Size(136, 20)
        Me.txtTelnr.TabIndex = 4
        '
        'txtGebDatum
        '
        Me.txtGebDatum.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtGebDatum.Location = New System.Drawing.Point(132, 192)
        Me.txtGebDatum.MaxLength = 30
        Me.txtGebDatum.Name = "txtGebDatum"
        Me.txtGebDatum.Size = New System.Drawing.Size(136, 20)
        Me.txtGebDatum.TabIndex = 3
        '
        'txtVnaam
        '
        Me.txtVnaam.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtVnaam.Location = New System.Drawing.Point(132, 154)
        Me.txtVnaam.MaxLength = 20
        Me.txtVnaam.Name = "txtVnaam"
        Me.txtVnaam.Size = New System.Drawing.Size(136, 20)
        Me.txtVnaam.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(295, 227)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Gemeente :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(295, 192)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Postcode :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(8, 192)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Geboortedatum :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(8, 262)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "E-mail :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(8, 227)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Telefoonnummer :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(295, 154)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Adres  :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(8, 157)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Voornaam :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(8, 119)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Naam :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(295, 119)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ID :"
        '
        'tabMCTPloeg
        '
        Me.tabMCTPloeg.BackgroundImage = My.Resources.Resources.final1
        Me.tabMCTPloeg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tabMCTPloeg.Controls.Add(Me.cboGK)
        Me.tabMCTPloeg.Controls.Add(Me.cboST3)
        Me.tabMCTPloeg.Controls.Add(Me.cboST2)
        Me.tabMCTPloeg.Controls.Add(Me.cboST)
        Me.tabMCTPloeg.Controls.Add(Me.cboMC3)
        Me.tabMCTPloeg.Controls.Add(Me.cboRM)
        Me.tabMCTPloeg.Controls.Add(Me.cboLM)
        Me.tabMCTPloeg.Controls.Add(Me.cboMC2)
        Me.tabMCTPloeg.Controls.Add(Me.cboMC)
        Me.tabMCTPloeg.Controls.Add(Me.cboRB)
        Me.tabMCTPloeg.Controls.Add(Me.cboCB2)
        Me.tabMCTPloeg.Controls.Add(Me.cboCB)
        Me.tabMCTPloeg.Controls.Add(Me.cboLB)
        Me.tabMCTPloeg.Controls.Add(Me.btnAnnuleren2)
        Me.tabMCTPloeg.Controls.Add(Me.cboMCTVnfSpeeldag)
        Me.tabMCTPloeg.Controls.Add(Me.cboMCTOpstelling)
        Me.tabMCTPloeg.Controls.Add(Me.cboMCTNaam)
        Me.tabMCTPloeg.Controls.Add(Me.txtMCTPloeg)
        Me.tabMCTPloeg.Controls.Add(Me.lstOpstelling)
        Me.tabMCTPloeg.Controls.Add(Me.txt451ST)
        Me.tabMCTPloeg.Controls.Add(Me.txt451AM)
        Me.tabMCTPloeg.Controls.Add(Me.txt451DM2)
        Me.tabMCTPloeg.Controls.Add(Me.txt451DM)
        Me.tabMCTPloeg.Controls.Add(Me.txt433RST)
        Me.tabMCTPloeg.Controls.Add(Me.txt433CST)
        Me.tabMCTPloeg.Controls.Add(Me.txt433LST)
        Me.tabMCTPloeg.Controls.Add(Me.txt433CM3)
        Me.tabMCTPloeg.Controls.Add(Me.txt433CM2)
        Me.tabMCTPloeg.Controls.Add(Me.txt433CM)
        Me.tabMCTPloeg.Controls.Add(Me.txtRM)
        Me.tabMCTPloeg.Controls.Add(Me.txt442CM2)
        Me.tabMCTPloeg.Controls.Add(Me.txt442CM)
        Me.tabMCTPloeg.Controls.Add(Me.txtLM)
        Me.tabMCTPloeg.Controls.Add(Me.txtGK)
        Me.tabMCTPloeg.Controls.Add(Me.txt442ST2)
        Me.tabMCTPloeg.Controls.Add(Me.txt442ST)
        Me.tabMCTPloeg.Controls.Add(Me.txtRB)
        Me.tabMCTPloeg.Controls.Add(Me.txtCB2)
        Me.tabMCTPloeg.Controls.Add(Me.txtCB)
        Me.tabMCTPloeg.Controls.Add(Me.txtLB)
        Me.tabMCTPloeg.Controls.Add(Me.Label26)
        Me.tabMCTPloeg.Controls.Add(Me.txtMCTId)
        Me.tabMCTPloeg.Controls.Add(Me.Label27)
        Me.tabMCTPloeg.Controls.Add(Me.txtMCTTransfer)
        Me.tabMCTPloeg.Controls.Add(Me.Label28)
        Me.tabMCTPloeg.Controls.Add(Me.txtMCTVnfSpeeldag)
        Me.tabMCTPloeg.Controls.Add(Me.Label29)
        Me.tabMCTPloeg.Controls.Add(Me.txtMCTOpstelling)
        Me.tabMCTPloeg.Controls.Add(Me.Label30)
        Me.tabMCTPloeg.Controls.Add(Me.txtMCTNaam)
        Me.tabMCTPloeg.Controls.Add(Me.txtMCTVnaam)
        Me.tabMCTPloeg.Controls.Add(Me.Label31)
        Me.tabMCTPloeg.Controls.Add(Me.Label32)
        Me.tabMCTPloeg.Controls.Add(Me.cboMCTPloeg)
        Me.tabMCTPloeg.Controls.Add(Me.Label33)
        Me.tabMCTPloeg.Controls.Add(Me.PictureBox1)
        Me.tabMCTPloeg.Location = New System.Drawing.Point(4, 22)
        Me.tabMCTPloeg.Name = "tabMCTPloeg"
        Me.tabMCTPloeg.Padding = New System.Windows.Forms.Padding(3)
        Me.tabMCTPloeg.Size = New System.Drawing.Size(666, 599)
        Me.tabMCTPloeg.TabIndex = 1
        Me.tabMCTPloeg.Text = "MCTPloeg"
        Me.tabMCTPloeg.UseVisualStyleBackColor = True
        '
        'cboGK
        '
        Me.cboGK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboGK.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGK.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cboGK.FormattingEnabled = True
        Me.cboGK.Location = New System.Drawing.Point(436, 519)
        Me.cboGK.Name = "cboGK"
        Me.cboGK.Size = New System.Drawing.Size(85, 21)
        Me.cboGK.TabIndex = 135
        '
        'cboST3
        '
        Me.cboST3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboST3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboST3.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cboST3.FormattingEnabled = True
        Me.cboST3.Location = New System.Drawing.Point(530, 193)
        Me.cboST3.Name = "cboST3"
        Me.cboST3.Size = New System.Drawing.Size(85, 21)
        Me.cboST3.TabIndex = 134
        '
        'cboST2
        '
        Me.cboST2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboST2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboST2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cboST2.FormattingEnabled = True
        Me.cboST2.Location = New System.Drawing.Point(436, 178)
        Me.cboST2.Name = "cboST2"
        Me.cboST2.Size = New System.Drawing.Size(85, 21)
        Me.cboST2.TabIndex = 133
        '
        'cboST
        '
        Me.cboST.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboST.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboST.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cboST.FormattingEnabled = True
        Me.cboST.Location = New System.Drawing.Point(342, 193)
        Me.cboST.Name = "cboST"
        Me.cboST.Size = New System.Drawing.Size(85, 21)
        Me.cboST.TabIndex = 132
        '
        'cboMC3
        '
        Me.cboMC3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMC3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMC3.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cboMC3.FormattingEnabled = True
        Me.cboMC3.Location = New System.Drawing.Point(436, 299)
        Me.cboMC3.Name = "cboMC3"
        Me.cboMC3.Size = New System.Drawing.Size(85, 21)
        Me.cboMC3.TabIndex = 131
        '
        'cboRM
        '
        Me.cboRM.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboRM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRM.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cboRM.FormattingEnabled = True
        Me.cboRM.Location = New System.Drawing.Point(546, 310)
        Me.cboRM.Name = "cboRM"
        Me.cboRM.Size = New System.Drawing.Size(85, 21)
        Me.cboRM.TabIndex = 130
        '
        'cboLM
        '
        Me.cboLM.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboLM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLM.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cboLM.FormattingEnabled = True
        Me.cboLM.Location = New System.Drawing.Point(324, 310)
        Me.cboLM.Name = "cboLM"
        Me.cboLM.Size = New System.Drawing.Size(85, 21)
        Me.cboLM.TabIndex = 129
        '
        'cboMC2
        '
        Me.cboMC2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMC2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMC2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cboMC2.FormattingEnabled = True
        Me.cboMC2.Location = New System.Drawing.Point(487, 342)
        Me.cboMC2.Name = "cboMC2"
        Me.cboMC2.Size = New System.Drawing.Size(85, 21)
        Me.cboMC2.TabIndex = 128
        '
        'cboMC
        '
        Me.cboMC.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMC.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cboMC.FormattingEnabled = True
        Me.cboMC.Location = New System.Drawing.Point(390, 342)
        Me.cboMC.Name = "cboMC"
        Me.cboMC.Size = New System.Drawing.Size(85, 21)
        Me.cboMC.TabIndex = 127
        '
        'cboRB
        '
        Me.cboRB.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboRB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRB.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cboRB.FormattingEnabled = True
        Me.cboRB.Location = New System.Drawing.Point(547, 411)
        Me.cboRB.Name = "cboRB"
        Me.cboRB.Size = New System.Drawing.Size(85, 21)
        Me.cboRB.TabIndex = 126
        '
        'cboCB2
        '
        Me.cboCB2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboCB2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCB2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cboCB2.FormattingEnabled = True
        Me.cboCB2.Location = New System.Drawing.Point(488, 438)
        Me.cboCB2.Name = "cboCB2"
        Me.cboCB2.Size = New System.Drawing.Size(85, 21)
        Me.cboCB2.TabIndex = 125
        '
        'cboCB
        '
        Me.cboCB.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCB.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cboCB.FormattingEnabled = True
        Me.cboCB.Location = New System.Drawing.Point(387, 438)
        Me.cboCB.Name = "cboCB"
        Me.cboCB.Size = New System.Drawing.Size(85, 21)
        Me.cboCB.TabIndex = 124
        '
        'cboLB
        '
        Me.cboLB.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboLB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLB.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cboLB.FormattingEnabled = True
        Me.cboLB.Location = New System.Drawing.Point(324, 411)
        Me.cboLB.Name = "cboLB"
        Me.cboLB.Size = New System.Drawing.Size(85, 21)
        Me.cboLB.TabIndex = 123
        '
        'btnAnnuleren2
        '
        Me.btnAnnuleren2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.btnAnnuleren2.Image = CType(resources.GetObject("btnAnnuleren2.Image"), System.Drawing.Image)
        Me.btnAnnuleren2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnuleren2.Location = New System.Drawing.Point(505, 566)
        Me.btnAnnuleren2.Name = "btnAnnuleren2"
        Me.btnAnnuleren2.Size = New System.Drawing.Size(137, 23)
        Me.btnAnnuleren2.TabIndex = 122
        Me.btnAnnuleren2.Text = "Annuleren"
        Me.btnAnnuleren2.UseVisualStyleBackColor = True
        Me.btnAnnuleren2.Visible = False
        '
        'cboMCTVnfSpeeldag
        '
        Me.cboMCTVnfSpeeldag.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMCTVnfSpeeldag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMCTVnfSpeeldag.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cboMCTVnfSpeeldag.FormattingEnabled = True
        Me.cboMCTVnfSpeeldag.Location = New System.Drawing.Point(133, 258)
        Me.cboMCTVnfSpeeldag.Name = "cboMCTVnfSpeeldag"
        Me.cboMCTVnfSpeeldag.Size = New System.Drawing.Size(43, 21)
        Me.cboMCTVnfSpeeldag.TabIndex = 120
        '
        'cboMCTOpstelling
        '
        Me.cboMCTOpstelling.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMCTOpstelling.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMCTOpstelling.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cboMCTOpstelling.FormattingEnabled = True
        Me.cboMCTOpstelling.Location = New System.Drawing.Point(133, 220)
        Me.cboMCTOpstelling.Name = "cboMCTOpstelling"
        Me.cboMCTOpstelling.Size = New System.Drawing.Size(136, 21)
        Me.cboMCTOpstelling.TabIndex = 119
        '
        'cboMCTNaam
        '
        Me.cboMCTNaam.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMCTNaam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMCTNaam.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cboMCTNaam.FormattingEnabled = True
        Me.cboMCTNaam.Location = New System.Drawing.Point(133, 145)
        Me.cboMCTNaam.Name = "cboMCTNaam"
        Me.cboMCTNaam.Size = New System.Drawing.Size(136, 21)
        Me.cboMCTNaam.TabIndex = 118
        '
        'txtMCTPloeg
        '
        Me.txtMCTPloeg.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtMCTPloeg.Location = New System.Drawing.Point(133, 108)
        Me.txtMCTPloeg.MaxLength = 30
        Me.txtMCTPloeg.Name = "txtMCTPloeg"
        Me.txtMCTPloeg.Size = New System.Drawing.Size(136, 20)
        Me.txtMCTPloeg.TabIndex = 117
        '
        'lstOpstelling
        '
        Me.lstOpstelling.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lstOpstelling.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstOpstelling.Location = New System.Drawing.Point(30, 395)
        Me.lstOpstelling.Name = "lstOpstelling"
        Me.lstOpstelling.Size = New System.Drawing.Size(255, 161)
        Me.lstOpstelling.TabIndex = 116
        Me.lstOpstelling.UseCompatibleStateImageBehavior = False
        Me.lstOpstelling.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Speler"
        Me.ColumnHeader1.Width = 104
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Positie"
        Me.ColumnHeader2.Width = 67
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Waarde"
        Me.ColumnHeader3.Width = 78
        '
        'txt451ST
        '
        Me.txt451ST.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txt451ST.Location = New System.Drawing.Point(444, 224)
        Me.txt451ST.Name = "txt451ST"
        Me.txt451ST.Size = New System.Drawing.Size(68, 20)
        Me.txt451ST.TabIndex = 115
        '
        'txt451AM
        '
        Me.txt451AM.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txt451AM.Location = New System.Drawing.Point(444, 311)
        Me.txt451AM.Name = "txt451AM"
        Me.txt451AM.Size = New System.Drawing.Size(68, 20)
        Me.txt451AM.TabIndex = 114
        '
        'txt451DM2
        '
        Me.txt451DM2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txt451DM2.Location = New System.Drawing.Point(489, 341)
        Me.txt451DM2.Name = "txt451DM2"
        Me.txt451DM2.Size = New System.Drawing.Size(68, 20)
        Me.txt451DM2.TabIndex = 113
        '
        'txt451DM
        '
        Me.txt451DM.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txt451DM.Location = New System.Drawing.Point(403, 341)
        Me.txt451DM.Name = "txt451DM"
        Me.txt451DM.Size = New System.Drawing.Size(68, 20)
        Me.txt451DM.TabIndex = 112
        '
        'txt433RST
        '
        Me.txt433RST.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txt433RST.Location = New System.Drawing.Point(522, 203)
        Me.txt433RST.Name = "txt433RST"
        Me.txt433RST.Size = New System.Drawing.Size(68, 20)
        Me.txt433RST.TabIndex = 111
        '
        'txt433CST
        '
        Me.txt433CST.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txt433CST.Location = New System.Drawing.Point(444, 203)
        Me.txt433CST.Name = "txt433CST"
        Me.txt433CST.Size = New System.Drawing.Size(68, 20)
        Me.txt433CST.TabIndex = 110
        '
        'txt433LST
        '
        Me.txt433LST.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txt433LST.Location = New System.Drawing.Point(366, 203)
        Me.txt433LST.Name = "txt433LST"
        Me.txt433LST.Size = New System.Drawing.Size(68, 20)
        Me.txt433LST.TabIndex = 109
        '
        'txt433CM3
        '
        Me.txt433CM3.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txt433CM3.Location = New System.Drawing.Point(522, 327)
        Me.txt433CM3.Name = "txt433CM3"
        Me.txt433CM3.Size = New System.Drawing.Size(68, 20)
        Me.txt433CM3.TabIndex = 108
        '
        'txt433CM2
        '
        Me.txt433CM2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txt433CM2.Location = New System.Drawing.Point(444, 327)
        Me.txt433CM2.Name = "txt433CM2"
        Me.txt433CM2.Size = New System.Drawing.Size(68, 20)
        Me.txt433CM2.TabIndex = 107
        '
        'txt433CM
        '
        Me.txt433CM.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txt433CM.Location = New System.Drawing.Point(366, 327)
        Me.txt433CM.Name = "txt433CM"
        Me.txt433CM.Size = New System.Drawing.Size(68, 20)
        Me.txt433CM.TabIndex = 106
        '
        'txtRM
        '
        Me.txtRM.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtRM.Location = New System.Drawing.Point(563, 320)
        Me.txtRM.Name = "txtRM"
        Me.txtRM.Size = New System.Drawing.Size(68, 20)
        Me.txtRM.TabIndex = 105
        '
        'txt442CM2
        '
        Me.txt442CM2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txt442CM2.Location = New System.Drawing.Point(485, 320)
        Me.txt442CM2.Name = "txt442CM2"
        Me.txt442CM2.Size = New System.Drawing.Size(68, 20)
        Me.txt442CM2.TabIndex = 104
        '
        'txt442CM
        '
        Me.txt442CM.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txt442CM.Location = New System.Drawing.Point(407, 320)
        Me.txt442CM.Name = "txt442CM"
        Me.txt442CM.Size = New System.Drawing.Size(68, 20)
        Me.txt442CM.TabIndex = 103
        '
        'txtLM
        '
        Me.txtLM.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtLM.Location = New System.Drawing.Point(329, 320)
        Me.txtLM.Name = "txtLM"
        Me.txtLM.Size = New System.Drawing.Size(68, 20)
        Me.txtLM.TabIndex = 102
        '
        'txtGK
        '
        Me.txtGK.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtGK.Location = New System.Drawing.Point(444, 519)
        Me.txtGK.Name = "txtGK"
        Me.txtGK.Size = New System.Drawing.Size(68, 20)
        Me.txtGK.TabIndex = 101
        '
        'txt442ST2
        '
        Me.txt442ST2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txt442ST2.Location = New System.Drawing.Point(488, 198)
        Me.txt442ST2.Name = "txt442ST2"
        Me.txt442ST2.Size = New System.Drawing.Size(68, 20)
        Me.txt442ST2.TabIndex = 100
        '
        'txt442ST
        '
        Me.txt442ST.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txt442ST.Location = New System.Drawing.Point(404, 198)
        Me.txt442ST.Name = "txt442ST"
        Me.txt442ST.Size = New System.Drawing.Size(68, 20)
        Me.txt442ST.TabIndex = 99
        '
        'txtRB
        '
        Me.txtRB.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtRB.Location = New System.Drawing.Point(563, 452)
        Me.txtRB.Name = "txtRB"
        Me.txtRB.Size = New System.Drawing.Size(68, 20)
        Me.txtRB.TabIndex = 98
        '
        'txtCB2
        '
        Me.txtCB2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtCB2.Location = New System.Drawing.Point(485, 452)
        Me.txtCB2.Name = "txtCB2"
        Me.txtCB2.Size = New System.Drawing.Size(68, 20)
        Me.txtCB2.TabIndex = 97
        '
        'txtCB
        '
        Me.txtCB.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtCB.Location = New System.Drawing.Point(407, 452)
        Me.txtCB.Name = "txtCB"
        Me.txtCB.Size = New System.Drawing.Size(68, 20)
        Me.txtCB.TabIndex = 96
        '
        'txtLB
        '
        Me.txtLB.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtLB.Location = New System.Drawing.Point(329, 452)
        Me.txtLB.Name = "txtLB"
        Me.txtLB.Size = New System.Drawing.Size(68, 20)
        Me.txtLB.TabIndex = 95
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(15, 370)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(64, 13)
        Me.Label26.TabIndex = 94
        Me.Label26.Text = "Spelers :"
        '
        'txtMCTId
        '
        Me.txtMCTId.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtMCTId.Location = New System.Drawing.Point(133, 331)
        Me.txtMCTId.Name = "txtMCTId"
        Me.txtMCTId.Size = New System.Drawing.Size(35, 20)
        Me.txtMCTId.TabIndex = 91
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(15, 334)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(30, 13)
        Me.Label27.TabIndex = 92
        Me.Label27.Text = "ID :"
        '
        'txtMCTTransfer
        '
        Me.txtMCTTransfer.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtMCTTransfer.Location = New System.Drawing.Point(133, 295)
        Me.txtMCTTransfer.Name = "txtMCTTransfer"
        Me.txtMCTTransfer.Size = New System.Drawing.Size(35, 20)
        Me.txtMCTTransfer.TabIndex = 89
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(15, 298)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(78, 13)
        Me.Label28.TabIndex = 90
        Me.Label28.Text = "Transfers :"
        '
        'txtMCTVnfSpeeldag
        '
        Me.txtMCTVnfSpeeldag.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtMCTVnfSpeeldag.Location = New System.Drawing.Point(133, 259)
        Me.txtMCTVnfSpeeldag.Name = "txtMCTVnfSpeeldag"
        Me.txtMCTVnfSpeeldag.Size = New System.Drawing.Size(35, 20)
        Me.txtMCTVnfSpeeldag.TabIndex = 87
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(15, 262)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(116, 13)
        Me.Label29.TabIndex = 88
        Me.Label29.Text = "Vanaf Speeldag :"
        '
        'txtMCTOpstelling
        '
        Me.txtMCTOpstelling.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtMCTOpstelling.Location = New System.Drawing.Point(133, 221)
        Me.txtMCTOpstelling.Name = "txtMCTOpstelling"
        Me.txtMCTOpstelling.Size = New System.Drawing.Size(136, 20)
        Me.txtMCTOpstelling.TabIndex = 85
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(15, 224)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(80, 13)
        Me.Label30.TabIndex = 86
        Me.Label30.Text = "Opstelling :"
        '
        'txtMCTNaam
        '
        Me.txtMCTNaam.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtMCTNaam.Location = New System.Drawing.Point(133, 145)
        Me.txtMCTNaam.Name = "txtMCTNaam"
        Me.txtMCTNaam.Size = New System.Drawing.Size(136, 20)
        Me.txtMCTNaam.TabIndex = 84
        '
        'txtMCTVnaam
        '
        Me.txtMCTVnaam.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.txtMCTVnaam.Location = New System.Drawing.Point(133, 183)
        Me.txtMCTVnaam.Name = "txtMCTVnaam"
        Me.txtMCTVnaam.Size = New System.Drawing.Size(136, 20)
        Me.txtMCTVnaam.TabIndex = 82
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(15, 186)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(81, 13)
        Me.Label31.TabIndex = 83
        Me.Label31.Text = "Voornaam :"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(15, 148)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(52, 13)
        Me.Label32.TabIndex = 81
        Me.Label32.Text = "Naam :"
        '
        'cboMCTPloeg
        '
        Me.cboMCTPloeg.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMCTPloeg.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cboMCTPloeg.FormattingEnabled = True
        Me.cboMCTPloeg.Location = New System.Drawing.Point(133, 107)
        Me.cboMCTPloeg.Name = "cboMCTPloeg"
        Me.cboMCTPloeg.Size = New System.Drawing.Size(136, 21)
        Me.cboMCTPloeg.TabIndex = 80
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(15, 110)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(51, 13)
        Me.Label33.TabIndex = 79
        Me.Label33.Text = "Ploeg :"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.Voetbalveld2
        Me.PictureBox1.Location = New System.Drawing.Point(306, 104)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(350, 452)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'tabEKSpeler
        '
        Me.tabEKSpeler.BackgroundImage = My.Resources.Resources.final1
        Me.tabEKSpeler.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tabEKSpeler.Controls.Add(Me.txtSpelerId)
        Me.tabEKSpeler.Controls.Add(Me.Label24)
        Me.tabEKSpeler.Controls.Add(Me.cboPloegnaam2)
        Me.tabEKSpeler.Controls.Add(Me.btnAnnuleren3)
        Me.tabEKSpeler.Controls.Add(Me.cboPositie)
        Me.tabEKSpeler.Controls.Add(Me.txtNaamspeler)
        Me.tabEKSpeler.Controls.Add(Me.Label21)
        Me.tabEKSpeler.Controls.Add(Me.Label20)
        Me.tabEKSpeler.Controls.Add(Me.Label18)
        Me.tabEKSpeler.Controls.Add(Me.Label17)
        Me.tabEKSpeler.Controls.Add(Me.txtWaarde)
        Me.tabEKSpeler.Controls.Add(Me.txtPloeg)
        Me.tabEKSpeler.Controls.Add(Me.lblPositie)
        Me.tabEKSpeler.Controls.Add(Me.txtPositie)
        Me.tabEKSpeler.Controls.Add(Me.Label16)
        Me.tabEKSpeler.Controls.Add(Me.Label15)
        Me.tabEKSpeler.Controls.Add(Me.Label14)
        Me.tabEKSpeler.Controls.Add(Me.cboEKspelers)
        Me.tabEKSpeler.Controls.Add(Me.txtPloegid)
        Me.tabEKSpeler.Controls.Add(Me.cboPloegnaam)
        Me.tabEKSpeler.Controls.Add(Me.Label19)
        Me.tabEKSpeler.Location = New System.Drawing.Point(4, 22)
        Me.tabEKSpeler.Name = "tabEKSpeler"
        Me.tabEKSpeler.Padding = New System.Windows.Forms.Padding(3)
        Me.tabEKSpeler.Size = New System.Drawing.Size(666, 599)
        Me.tabEKSpeler.TabIndex = 5
        Me.tabEKSpeler.Text = "EKSpeler"
        Me.tabEKSpeler.UseVisualStyleBackColor = True
        '
        'cboPloegnaam2
        '
        Me.cboPloegnaam2.FormattingEnabled = True
        Me.cboPloegnaam2.Location = New System.Drawing.Point(103, 113)
        Me.cboPloegnaam2.Name = "cboPloegnaam2"
        Me.cboPloegnaam2.Size = New System.Drawing.Size(154, 21)
        Me.cboPloegnaam2.TabIndex = 124
        '
        'btnAnnuleren3
        '
        Me.btnAnnuleren3.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.btnAnnuleren3.Image = CType(resources.GetObject("btnAnnuleren3.Image"), System.Drawing.Image)
        Me.btnAnnuleren3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnuleren3.Location = New System.Drawing.Point(466, 536)
        Me.btnAnnuleren3.Name = "btnAnnuleren3"
        Me.btnAnnuleren3.Size = New System.Drawing.Size(137, 23)
        Me.btnAnnuleren3.TabIndex = 123
        Me.btnAnnuleren3.Text = "Annuleren"
        Me.btnAnnuleren3.UseVisualStyleBackColor = True
        Me.btnAnnuleren3.Visible = False
        '
        'cboPositie
        '
        Me.cboPositie.FormattingEnabled = True
        Me.cboPositie.Location = New System.Drawing.Point(123, 265)
        Me.cboPositie.Name = "cboPositie"
        Me.cboPositie.Size = New System.Drawing.Size(118, 21)
        Me.cboPositie.TabIndex = 106
        '
        'txtNaamspeler
        '
        Me.txtNaamspeler.Location = New System.Drawing.Point(123, 221)
        Me.txtNaamspeler.MaxLength = 20
        Me.txtNaamspeler.Name = "txtNaamspeler"
        Me.txtNaamspeler.Size = New System.Drawing.Size(100, 20)
        Me.txtNaamspeler.TabIndex = 105
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(19, 224)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(39, 13)
        Me.Label21.TabIndex = 104
        Me.Label21.Text = "Naam"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(229, 362)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(77, 13)
        Me.Label20.TabIndex = 103
        Me.Label20.Text = "Miljoen Euro"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(22, 360)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(90, 13)
        Me.Label18.TabIndex = 102
        Me.Label18.Text = "Spelerswaarde"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(22, 316)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(39, 13)
        Me.Label17.TabIndex = 101
        Me.Label17.Text = "Ploeg"
        '
        'txtWaarde
        '
        Me.txtWaarde.Location = New System.Drawing.Point(123, 357)
        Me.txtWaarde.MaxLength = 5
        Me.txtWaarde.Name = "txtWaarde"
        Me.txtWaarde.Size = New System.Drawing.Size(100, 20)
        Me.txtWaarde.TabIndex = 100
        '
        'txtPloeg
        '
        Me.txtPloeg.Location = New System.Drawing.Point(123, 309)
        Me.txtPloeg.Name = "txtPloeg"
        Me.txtPloeg.Size = New System.Drawing.Size(100, 20)
        Me.txtPloeg.TabIndex = 99
        '
        'lblPositie
        '
        Me.lblPositie.AutoSize = True
        Me.lblPositie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPositie.ForeColor = System.Drawing.Color.White
        Me.lblPositie.Location = New System.Drawing.Point(19, 268)
        Me.lblPositie.Name = "lblPositie"
        Me.lblPositie.Size = New System.Drawing.Size(45, 13)
        Me.lblPositie.TabIndex = 98
        Me.lblPositie.Text = "Positie"
        '
        'txtPositie
        '
        Me.txtPositie.Location = New System.Drawing.Point(123, 265)
        Me.txtPositie.Name = "txtPositie"
        Me.txtPositie.Size = New System.Drawing.Size(100, 20)
        Me.txtPositie.TabIndex = 97
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(19, 75)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 13)
        Me.Label16.TabIndex = 96
        Me.Label16.Text = "Ploeg ID"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(354, 116)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 13)
        Me.Label15.TabIndex = 95
        Me.Label15.Text = "Spelers"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(19, 116)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(39, 13)
        Me.Label14.TabIndex = 94
        Me.Label14.Text = "Ploeg"
        '
        'cboEKspelers
        '
        Me.cboEKspelers.FormattingEnabled = True
        Me.cboEKspelers.Location = New System.Drawing.Point(436, 113)
        Me.cboEKspelers.Name = "cboEKspelers"
        Me.cboEKspelers.Size = New System.Drawing.Size(154, 21)
        Me.cboEKspelers.TabIndex = 93
        '
        'txtPloegid
        '
        Me.txtPloegid.Location = New System.Drawing.Point(103, 72)
        Me.txtPloegid.Name = "txtPloegid"
        Me.txtPloegid.ReadOnly = True
        Me.txtPloegid.Size = New System.Drawing.Size(76, 20)
        Me.txtPloegid.TabIndex = 92
        '
        'cboPloegnaam
        '
        Me.cboPloegnaam.FormattingEnabled = True
        Me.cboPloegnaam.Location = New System.Drawing.Point(103, 113)
        Me.cboPloegnaam.Name = "cboPloegnaam"
        Me.cboPloegnaam.Size = New System.Drawing.Size(154, 21)
        Me.cboPloegnaam.TabIndex = 91
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.Label19.Location = New System.Drawing.Point(8, 36)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(181, 14)
        Me.Label19.TabIndex = 90
        Me.Label19.Text = "EERSTE KLASSE PLOEGEN"
        '
        'tabScores
        '
        Me.tabScores.BackgroundImage = My.Resources.Resources.final1
        Me.tabScores.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tabScores.Controls.Add(Me.cboScoresSpeeldagen2)
        Me.tabScores.Controls.Add(Me.btnAnnuleren4)
        Me.tabScores.Controls.Add(Me.lblBudget)
        Me.tabScores.Controls.Add(Me.txtBudget)
        Me.tabScores.Controls.Add(Me.lblScorePositie)
        Me.tabScores.Controls.Add(Me.lblScoreWaarde)
        Me.tabScores.Controls.Add(Me.txtScorePositie)
        Me.tabScores.Controls.Add(Me.txtScoreWaarde)
        Me.tabScores.Controls.Add(Me.lblSpeeldag)
        Me.tabScores.Controls.Add(Me.lblSpelerid)
        Me.tabScores.Controls.Add(Me.lblSpeeldagen)
        Me.tabScores.Controls.Add(Me.lblSpelers)
        Me.tabScores.Controls.Add(Me.lblPloegen)
        Me.tabScores.Controls.Add(Me.lblStrafPuntenTegen)
        Me.tabScores.Controls.Add(Me.lblPuntenCleansheet)
        Me.tabScores.Controls.Add(Me.lblPunten45min)
        Me.tabScores.Controls.Add(Me.lblPuntenAanbieder)
        Me.tabScores.Controls.Add(Me.lblPuntenGoal)
        Me.tabScores.Controls.Add(Me.txtSpeeldatum)
        Me.tabScores.Controls.Add(Me.cboScoresSpeeldagen)
        Me.tabScores.Controls.Add(Me.txtScoresSpelerId)
        Me.tabScores.Controls.Add(Me.cboAllespelers)
        Me.tabScores.Controls.Add(Me.txtStrafpuntenTegen)
        Me.tabScores.Controls.Add(Me.txtPuntenCleansheet)
        Me.tabScores.Controls.Add(Me.txtPunten45min)
        Me.tabScores.Controls.Add(Me.txtPuntenAanbieder)
        Me.tabScores.Controls.Add(Me.txtPuntenGoal)
        Me.tabScores.Controls.Add(Me.cboAlleploegen)
        Me.tabScores.Location = New System.Drawing.Point(4, 22)
        Me.tabScores.Name = "tabScores"
        Me.tabScores.Size = New System.Drawing.Size(666, 599)
        Me.tabScores.TabIndex = 6
        Me.tabScores.Text = "Scores"
        Me.tabScores.UseVisualStyleBackColor = True
        '
        'txtSpelerId
        '
        Me.txtSpelerId.Location = New System.Drawing.Point(123, 180)
        Me.txtSpelerId.Name = "txtSpelerId"
        Me.txtSpelerId.Size = New System.Drawing.Size(33, 20)
        Me.txtSpelerId.TabIndex = 126
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(19, 183)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 13)
        Me.Label24.TabIndex = 125
        Me.Label24.Text = "Speler ID"
        '
        'lblBudget
        '
        Me.lblBudget.AutoSize = True
        Me.lblBudget.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBudget.ForeColor = System.Drawing.Color.White
        Me.lblBudget.Location = New System.Drawing.Point(39, 182)
        Me.lblBudget.Name = "lblBudget"
        Me.lblBudget.Size = New System.Drawing.Size(155, 13)
        Me.lblBudget.TabIndex = 102
        Me.lblBudget.Text = "Totaal budget aan spelers"
        '
        'txtBudget
        '
        Me.txtBudget.Location = New System.Drawing.Point(43, 209)
        Me.txtBudget.Name = "txtBudget"
        Me.txtBudget.ReadOnly = True
        Me.txtBudget.Size = New System.Drawing.Size(130, 20)
        Me.txtBudget.TabIndex = 101
        '
        'lblScorePositie
        '
        Me.lblScorePositie.AutoSize = True
        Me.lblScorePositie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScorePositie.ForeColor = System.Drawing.Color.White
        Me.lblScorePositie.Location = New System.Drawing.Point(490, 347)
        Me.lblScorePositie.Name = "lblScorePositie"
        Me.lblScorePositie.Size = New System.Drawing.Size(45, 13)
        Me.lblScorePositie.TabIndex = 100
        Me.lblScorePositie.Text = "Positie"
        '
        'lblScoreWaarde
        '
        Me.lblScoreWaarde.AutoSize = True
        Me.lblScoreWaarde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScoreWaarde.ForeColor = System.Drawing.Color.White
        Me.lblScoreWaarde.Location = New System.Drawing.Point(490, 300)
        Me.lblScoreWaarde.Name = "lblScoreWaarde"
        Me.lblScoreWaarde.Size = New System.Drawing.Size(90, 13)
        Me.lblScoreWaarde.TabIndex = 99
        Me.lblScoreWaarde.Text = "Spelerswaarde"
        '
        'txtScorePositie
        '
        Me.txtScorePositie.Location = New System.Drawing.Point(354, 342)
        Me.txtScorePositie.Name = "txtScorePositie"
        Me.txtScorePositie.Size = New System.Drawing.Size(100, 20)
        Me.txtScorePositie.TabIndex = 98
        '
        'txtScoreWaarde
        '
        Me.txtScoreWaarde.Location = New System.Drawing.Point(354, 297)
        Me.txtScoreWaarde.Name = "txtScoreWaarde"
        Me.txtScoreWaarde.Size = New System.Drawing.Size(100, 20)
        Me.txtScoreWaarde.TabIndex = 97
        '
        'lblSpeeldag
        '
        Me.lblSpeeldag.AutoSize = True
        Me.lblSpeeldag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpeeldag.ForeColor = System.Drawing.Color.White
        Me.lblSpeeldag.Location = New System.Drawing.Point(491, 182)
        Me.lblSpeeldag.Name = "lblSpeeldag"
        Me.lblSpeeldag.Size = New System.Drawing.Size(98, 13)
        Me.lblSpeeldag.TabIndex = 96
        Me.lblSpeeldag.Text = "Datum speeldag"
        '
        'lblSpelerid
        '
        Me.lblSpelerid.AutoSize = True
        Me.lblSpelerid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpelerid.ForeColor = System.Drawing.Color.White
        Me.lblSpelerid.Location = New System.Drawing.Point(352, 181)
        Me.lblSpelerid.Name = "lblSpelerid"
        Me.lblSpelerid.Size = New System.Drawing.Size(60, 13)
        Me.lblSpelerid.TabIndex = 95
        Me.lblSpelerid.Text = "ID Speler"
        '
        'lblSpeeldagen
        '
        Me.lblSpeeldagen.AutoSize = True
        Me.lblSpeeldagen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpeeldagen.ForeColor = System.Drawing.Color.White
        Me.lblSpeeldagen.Location = New System.Drawing.Point(490, 112)
        Me.lblSpeeldagen.Name = "lblSpeeldagen"
        Me.lblSpeeldagen.Size = New System.Drawing.Size(99, 13)
        Me.lblSpeeldagen.TabIndex = 94
        Me.lblSpeeldagen.Text = "Alle Speeldagen"
        '
        'lblSpelers
        '
        Me.lblSpelers.AutoSize = True
        Me.lblSpelers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpelers.ForeColor = System.Drawing.Color.White
        Me.lblSpelers.Location = New System.Drawing.Point(270, 115)
        Me.lblSpelers.Name = "lblSpelers"
        Me.lblSpelers.Size = New System.Drawing.Size(74, 13)
        Me.lblSpelers.TabIndex = 93
        Me.lblSpelers.Text = "Alle Spelers"
        '
        'lblPloegen
        '
        Me.lblPloegen.AutoSize = True
        Me.lblPloegen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPloegen.ForeColor = System.Drawing.Color.White
        Me.lblPloegen.Location = New System.Drawing.Point(41, 112)
        Me.lblPloegen.Name = "lblPloegen"
        Me.lblPloegen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPloegen.Size = New System.Drawing.Size(78, 13)
        Me.lblPloegen.TabIndex = 92
        Me.lblPloegen.Text = "Alle Ploegen"
        '
        'lblStrafPuntenTegen
        '
        Me.lblStrafPuntenTegen.AutoSize = True
        Me.lblStrafPuntenTegen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStrafPuntenTegen.ForeColor = System.Drawing.Color.White
        Me.lblStrafPuntenTegen.Location = New System.Drawing.Point(164, 472)
        Me.lblStrafPuntenTegen.Name = "lblStrafPuntenTegen"
        Me.lblStrafPuntenTegen.Size = New System.Drawing.Size(113, 13)
        Me.lblStrafPuntenTegen.TabIndex = 91
        Me.lblStrafPuntenTegen.Text = "Strafpunten Tegen"
        '
        'lblPuntenCleansheet
        '
        Me.lblPuntenCleansheet.AutoSize = True
        Me.lblPuntenCleansheet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPuntenCleansheet.ForeColor = System.Drawing.Color.White
        Me.lblPuntenCleansheet.Location = New System.Drawing.Point(164, 425)
        Me.lblPuntenCleansheet.Name = "lblPuntenCleansheet"
        Me.lblPuntenCleansheet.Size = New System.Drawing.Size(114, 13)
        Me.lblPuntenCleansheet.TabIndex = 90
        Me.lblPuntenCleansheet.Text = "Punten Cleansheet"
        '
        'lblPunten45min
        '
        Me.lblPunten45min.AutoSize = True
        Me.lblPunten45min.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPunten45min.ForeColor = System.Drawing.Color.White
        Me.lblPunten45min.Location = New System.Drawing.Point(164, 386)
        Me.lblPunten45min.Name = "lblPunten45min"
        Me.lblPunten45min.Size = New System.Drawing.Size(88, 13)
        Me.lblPunten45min.TabIndex = 89
        Me.lblPunten45min.Text = "Punten 45 min"
        '
        'lblPuntenAanbieder
        '
        Me.lblPuntenAanbieder.AutoSize = True
        Me.lblPuntenAanbieder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPuntenAanbieder.ForeColor = System.Drawing.Color.White
        Me.lblPuntenAanbieder.Location = New System.Drawing.Point(164, 342)
        Me.lblPuntenAanbieder.Name = "lblPuntenAanbieder"
        Me.lblPuntenAanbieder.Size = New System.Drawing.Size(108, 13)
        Me.lblPuntenAanbieder.TabIndex = 88
        Me.lblPuntenAanbieder.Text = "Punten Aanbieder"
        '
        'lblPuntenGoal
        '
        Me.lblPuntenGoal.AutoSize = True
        Me.lblPuntenGoal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPuntenGoal.ForeColor = System.Drawing.Color.White
        Me.lblPuntenGoal.Location = New System.Drawing.Point(162, 300)
        Me.lblPuntenGoal.Name = "lblPuntenGoal"
        Me.lblPuntenGoal.Size = New System.Drawing.Size(77, 13)
        Me.lblPuntenGoal.TabIndex = 87
        Me.lblPuntenGoal.Text = "Punten Goal"
        '
        'txtSpeeldatum
        '
        Me.txtSpeeldatum.Location = New System.Drawing.Point(493, 209)
        Me.txtSpeeldatum.Name = "txtSpeeldatum"
        Me.txtSpeeldatum.ReadOnly = True
        Me.txtSpeeldatum.Size = New System.Drawing.Size(121, 20)
        Me.txtSpeeldatum.TabIndex = 86
        '
        'cboScoresSpeeldagen
        '
        Me.cboScoresSpeeldagen.FormattingEnabled = True
        Me.cboScoresSpeeldagen.Location = New System.Drawing.Point(493, 147)
        Me.cboScoresSpeeldagen.Name = "cboScoresSpeeldagen"
        Me.cboScoresSpeeldagen.Size = New System.Drawing.Size(121, 21)
        Me.cboScoresSpeeldagen.TabIndex = 85
        '
        'txtScoresSpelerId
        '
        Me.txtScoresSpelerId.Location = New System.Drawing.Point(354, 209)
        Me.txtScoresSpelerId.Name = "txtScoresSpelerId"
        Me.txtScoresSpelerId.ReadOnly = True
        Me.txtScoresSpelerId.Size = New System.Drawing.Size(94, 20)
        Me.txtScoresSpelerId.TabIndex = 84
        '
        'cboAllespelers
        '
        Me.cboAllespelers.FormattingEnabled = True
        Me.cboAllespelers.Location = New System.Drawing.Point(272, 146)
        Me.cboAllespelers.Name = "cboAllespelers"
        Me.cboAllespelers.Size = New System.Drawing.Size(176, 21)
        Me.cboAllespelers.TabIndex = 83
        '
        'txtStrafpuntenTegen
        '
        Me.txtStrafpuntenTegen.Location = New System.Drawing.Point(43, 469)
        Me.txtStrafpuntenTegen.MaxLength = 2
        Me.txtStrafpuntenTegen.Name = "txtStrafpuntenTegen"
        Me.txtStrafpuntenTegen.Size = New System.Drawing.Size(100, 20)
        Me.txtStrafpuntenTegen.TabIndex = 82
        '
        'txtPuntenCleansheet
        '
        Me.txtPuntenCleansheet.Location = New System.Drawing.Point(43, 422)
        Me.txtPuntenCleansheet.MaxLength = 2
        Me.txtPuntenCleansheet.Name = "txtPuntenCleansheet"
        Me.txtPuntenCleansheet.Size = New System.Drawing.Size(100, 20)
        Me.txtPuntenCleansheet.TabIndex = 81
        '
        'txtPunten45min
        '
        Me.txtPunten45min.Location = New System.Drawing.Point(43, 383)
        Me.txtPunten45min.MaxLength = 2
        Me.txtPunten45min.Name = "txtPunten45min"
        Me.txtPunten45min.Size = New System.Drawing.Size(100, 20)
        Me.txtPunten45min.TabIndex = 80
        '
        'txtPuntenAanbieder
        '
        Me.txtPuntenAanbieder.Location = New System.Drawing.Point(43, 340)
        Me.txtPuntenAanbieder.MaxLength = 2
        Me.txtPuntenAanbieder.Name = "txtPuntenAanbieder"
        Me.txtPuntenAanbieder.Size = New System.Drawing.Size(100, 20)
        Me.txtPuntenAanbieder.TabIndex = 79
        '
        'txtPuntenGoal
        '
        Me.txtPuntenGoal.Location = New System.Drawing.Point(43, 297)
        Me.txtPuntenGoal.MaxLength = 2
        Me.txtPuntenGoal.Name = "txtPuntenGoal"
        Me.txtPuntenGoal.Size = New System.Drawing.Size(100, 20)
        Me.txtPuntenGoal.TabIndex = 78
        '
        'cboAlleploegen
        '
        Me.cboAlleploegen.FormattingEnabled = True
        Me.cboAlleploegen.Location = New System.Drawing.Point(43, 146)
        Me.cboAlleploegen.Name = "cboAlleploegen"
        Me.cboAlleploegen.Size = New System.Drawing.Size(208, 21)
        Me.cboAlleploegen.TabIndex = 77
        '
        'btnAnnuleren4
        '
        Me.btnAnnuleren4.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.btnAnnuleren4.Image = CType(resources.GetObject("btnAnnuleren4.Image"), System.Drawing.Image)
        Me.btnAnnuleren4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnuleren4.Location = New System.Drawing.Point(477, 538)
        Me.btnAnnuleren4.Name = "btnAnnuleren4"
        Me.btnAnnuleren4.Size = New System.Drawing.Size(137, 23)
        Me.btnAnnuleren4.TabIndex = 124
        Me.btnAnnuleren4.Text = "Annuleren"
        Me.btnAnnuleren4.UseVisualStyleBackColor = True
        Me.btnAnnuleren4.Visible = False
        '
        'cboScoresSpeeldagen2
        '
        Me.cboScoresSpeeldagen2.FormattingEnabled = True
        Me.cboScoresSpeeldagen2.Location = New System.Drawing.Point(493, 147)
        Me.cboScoresSpeeldagen2.Name = "cboScoresSpeeldagen2"
        Me.cboScoresSpeeldagen2.Size = New System.Drawing.Size(121, 21)
        Me.cboScoresSpeeldagen2.TabIndex = 125
        '
        'tabEKPloeg
        '
        Me.tabEKPloeg.BackgroundImage = My.Resources.Resources.final1
        Me.tabEKPloeg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tabEKPloeg.Controls.Add(Me.btnAnnuleren5)
        Me.tabEKPloeg.Controls.Add(Me.txtEKPloegNaam)
        Me.tabEKPloeg.Controls.Add(Me.Label13)
        Me.tabEKPloeg.Controls.Add(Me.Label22)
        Me.tabEKPloeg.Controls.Add(Me.cboEKPloegen)
        Me.tabEKPloeg.Controls.Add(Me.txtEKPloegId)
        Me.tabEKPloeg.Location = New System.Drawing.Point(4, 22)
        Me.tabEKPloeg.Name = "tabEKPloeg"
        Me.tabEKPloeg.Size = New System.Drawing.Size(666, 599)
        Me.tabEKPloeg.TabIndex = 7
        Me.tabEKPloeg.Text = "EKPloeg"
        Me.tabEKPloeg.UseVisualStyleBackColor = True
        '
        'cboEKPloegen
        '
        Me.cboEKPloegen.FormattingEnabled = True
        Me.cboEKPloegen.Location = New System.Drawing.Point(111, 184)
        Me.cboEKPloegen.Name = "cboEKPloegen"
        Me.cboEKPloegen.Size = New System.Drawing.Size(154, 21)
        Me.cboEKPloegen.TabIndex = 126
        '
        'txtEKPloegId
        '
        Me.txtEKPloegId.Location = New System.Drawing.Point(111, 143)
        Me.txtEKPloegId.Name = "txtEKPloegId"
        Me.txtEKPloegId.ReadOnly = True
        Me.txtEKPloegId.Size = New System.Drawing.Size(76, 20)
        Me.txtEKPloegId.TabIndex = 125
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(31, 146)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 13)
        Me.Label13.TabIndex = 128
        Me.Label13.Text = "Ploeg ID"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(31, 187)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(39, 13)
        Me.Label22.TabIndex = 127
        Me.Label22.Text = "Ploeg"
        '
        'txtEKPloegNaam
        '
        Me.txtEKPloegNaam.Location = New System.Drawing.Point(111, 185)
        Me.txtEKPloegNaam.Name = "txtEKPloegNaam"
        Me.txtEKPloegNaam.Size = New System.Drawing.Size(136, 20)
        Me.txtEKPloegNaam.TabIndex = 129
        '
        'btnAnnuleren5
        '
        Me.btnAnnuleren5.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.btnAnnuleren5.Image = CType(resources.GetObject("btnAnnuleren5.Image"), System.Drawing.Image)
        Me.btnAnnuleren5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnuleren5.Location = New System.Drawing.Point(473, 545)
        Me.btnAnnuleren5.Name = "btnAnnuleren5"
        Me.btnAnnuleren5.Size = New System.Drawing.Size(137, 23)
        Me.btnAnnuleren5.TabIndex = 130
        Me.btnAnnuleren5.Text = "Annuleren"
        Me.btnAnnuleren5.UseVisualStyleBackColor = True
        Me.btnAnnuleren5.Visible = False
        '
        'frmWinning11
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(673, 685)
        Me.Controls.Add(Me.tabControl)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmWinning11"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Winning11"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.tabControl.ResumeLayout(False)
        Me.tabDeelnemers.ResumeLayout(False)
        Me.tabDeelnemers.PerformLayout()
        Me.tabMCTPloeg.ResumeLayout(False)
        Me.tabMCTPloeg.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEKSpeler.ResumeLayout(False)
        Me.tabEKSpeler.PerformLayout()
        Me.tabScores.ResumeLayout(False)
        Me.tabScores.PerformLayout()
        Me.tabEKPloeg.ResumeLayout(False)
        Me.tabEKPloeg.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
