Namespace BlackOpsConfig
Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.pgMain = New System.Windows.Forms.TabControl()
        Me.pgCommonSettings = New System.Windows.Forms.TabPage()
        Me.cbAllowDL = New System.Windows.Forms.CheckBox()
        Me.cbGameMus = New System.Windows.Forms.CheckBox()
        Me.cbFullSc = New System.Windows.Forms.CheckBox()
        Me.cbReadOnly = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pgNameCreator = New System.Windows.Forms.TabPage()
        Me.grCreateAName = New System.Windows.Forms.GroupBox()
        Me.btnClanTag = New System.Windows.Forms.Button()
        Me.btnCopyName = New System.Windows.Forms.Button()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.txtClanTag = New System.Windows.Forms.TextBox()
        Me.txtPlName = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblClanTag = New System.Windows.Forms.Label()
        Me.lblPlName = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tpGraphics = New System.Windows.Forms.TabPage()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.numMaxFPS = New System.Windows.Forms.NumericUpDown()
        Me.cbMultiThread = New System.Windows.Forms.CheckBox()
        Me.cbMultiGPU = New System.Windows.Forms.CheckBox()
        Me.cbDrawFPS = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cbMotionBlur = New System.Windows.Forms.CheckBox()
        Me.txtGPUName = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.numYOU = New System.Windows.Forms.NumericUpDown()
        Me.numRagdoll = New System.Windows.Forms.NumericUpDown()
        Me.numChat = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.numUAV = New System.Windows.Forms.NumericUpDown()
        Me.numLights = New System.Windows.Forms.NumericUpDown()
        Me.numChatLines = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cbReso = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cbAspRatio = New System.Windows.Forms.ComboBox()
        Me.cbRefRate = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.numAASamp = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.numAnisFilt = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cbTexFilt = New System.Windows.Forms.ComboBox()
        Me.cbTexQual = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pbImgPrev = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cbSnapshot = New System.Windows.Forms.CheckBox()
        Me.cbLagometer = New System.Windows.Forms.CheckBox()
        Me.cbBreath = New System.Windows.Forms.CheckBox()
        Me.cbJump = New System.Windows.Forms.CheckBox()
        Me.cbVSync = New System.Windows.Forms.CheckBox()
        Me.cbGlow = New System.Windows.Forms.CheckBox()
        Me.cbBullImp = New System.Windows.Forms.CheckBox()
        Me.cbSpecMap = New System.Windows.Forms.CheckBox()
        Me.cbShadows = New System.Windows.Forms.CheckBox()
        Me.cbSmoke = New System.Windows.Forms.CheckBox()
        Me.cbCrosshair = New System.Windows.Forms.CheckBox()
        Me.cbHeatDist = New System.Windows.Forms.CheckBox()
        Me.cbHUD = New System.Windows.Forms.CheckBox()
        Me.cbDynEnv = New System.Windows.Forms.CheckBox()
        Me.cbRagdoll = New System.Windows.Forms.CheckBox()
        Me.cbDoF = New System.Windows.Forms.CheckBox()
        Me.cbWater = New System.Windows.Forms.CheckBox()
        Me.cbFlame = New System.Windows.Forms.CheckBox()
        Me.cbBulletShells = New System.Windows.Forms.CheckBox()
        Me.cbBlood = New System.Windows.Forms.CheckBox()
        Me.tpEditConfig = New System.Windows.Forms.TabPage()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtConfigBox = New System.Windows.Forms.RichTextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.numRate = New System.Windows.Forms.NumericUpDown()
        Me.numPacketDup = New System.Windows.Forms.NumericUpDown()
        Me.numSnaps = New System.Windows.Forms.NumericUpDown()
        Me.numMaxPackets = New System.Windows.Forms.NumericUpDown()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtDesc = New System.Windows.Forms.TextBox()
        Me.MnuStrTitleBar = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackgroundColourToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemindMeToSaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackgroundColorDialog = New System.Windows.Forms.ColorDialog()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.brwfldr = New System.Windows.Forms.OpenFileDialog()
        Me.tmrFix = New System.Windows.Forms.Timer(Me._components)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.pgMain.SuspendLayout()
        Me.pgCommonSettings.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pgNameCreator.SuspendLayout()
        Me.grCreateAName.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.tpGraphics.SuspendLayout()
        CType(Me.numMaxFPS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numYOU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRagdoll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numChat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUAV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLights, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numChatLines, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAASamp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAnisFilt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.pbImgPrev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpEditConfig.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.numRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPacketDup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSnaps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMaxPackets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MnuStrTitleBar.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'pgMain
        '
        Me.pgMain.Controls.Add(Me.pgCommonSettings)
        Me.pgMain.Controls.Add(Me.pgNameCreator)
        Me.pgMain.Controls.Add(Me.tpGraphics)
        Me.pgMain.Controls.Add(Me.tpEditConfig)
        Me.pgMain.Controls.Add(Me.TabPage1)
        Me.pgMain.Location = New System.Drawing.Point(12, 83)
        Me.pgMain.Name = "pgMain"
        Me.pgMain.SelectedIndex = 0
        Me.pgMain.Size = New System.Drawing.Size(880, 334)
        Me.pgMain.TabIndex = 0
        '
        'pgCommonSettings
        '
        Me.pgCommonSettings.Controls.Add(Me.cbAllowDL)
        Me.pgCommonSettings.Controls.Add(Me.cbGameMus)
        Me.pgCommonSettings.Controls.Add(Me.cbFullSc)
        Me.pgCommonSettings.Controls.Add(Me.cbReadOnly)
        Me.pgCommonSettings.Controls.Add(Me.PictureBox1)
        Me.pgCommonSettings.Controls.Add(Me.Label1)
        Me.pgCommonSettings.Location = New System.Drawing.Point(4, 22)
        Me.pgCommonSettings.Name = "pgCommonSettings"
        Me.pgCommonSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.pgCommonSettings.Size = New System.Drawing.Size(872, 308)
        Me.pgCommonSettings.TabIndex = 0
        Me.pgCommonSettings.Text = "Common Settings"
        Me.pgCommonSettings.UseVisualStyleBackColor = True
        '
        'cbAllowDL
        '
        Me.cbAllowDL.AutoSize = True
        Me.cbAllowDL.Location = New System.Drawing.Point(31, 260)
        Me.cbAllowDL.Name = "cbAllowDL"
        Me.cbAllowDL.Size = New System.Drawing.Size(102, 17)
        Me.cbAllowDL.TabIndex = 5
        Me.cbAllowDL.Text = "Allow Download"
        Me.cbAllowDL.UseVisualStyleBackColor = True
        '
        'cbGameMus
        '
        Me.cbGameMus.AutoSize = True
        Me.cbGameMus.Location = New System.Drawing.Point(31, 237)
        Me.cbGameMus.Name = "cbGameMus"
        Me.cbGameMus.Size = New System.Drawing.Size(135, 17)
        Me.cbGameMus.TabIndex = 4
        Me.cbGameMus.Text = "Game Music Enabled"
        Me.cbGameMus.UseVisualStyleBackColor = True
        '
        'cbFullSc
        '
        Me.cbFullSc.AutoSize = True
        Me.cbFullSc.Location = New System.Drawing.Point(31, 214)
        Me.cbFullSc.Name = "cbFullSc"
        Me.cbFullSc.Size = New System.Drawing.Size(144, 17)
        Me.cbFullSc.TabIndex = 3
        Me.cbFullSc.Text = "Full Screen When Menu"
        Me.cbFullSc.UseVisualStyleBackColor = True
        '
        'cbReadOnly
        '
        Me.cbReadOnly.AutoSize = True
        Me.cbReadOnly.Location = New System.Drawing.Point(31, 191)
        Me.cbReadOnly.Name = "cbReadOnly"
        Me.cbReadOnly.Size = New System.Drawing.Size(76, 17)
        Me.cbReadOnly.TabIndex = 2
        Me.cbReadOnly.Text = "Read-Only"
        Me.cbReadOnly.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BackgroundImage = CType(Global.ConfigImages.ImageResources.IconSearch(), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(441, -78)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(431, 563)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 31)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "No Labels"
        '
        'pgNameCreator
        '
        Me.pgNameCreator.Controls.Add(Me.grCreateAName)
        Me.pgNameCreator.Controls.Add(Me.GroupBox1)
        Me.pgNameCreator.Location = New System.Drawing.Point(4, 22)
        Me.pgNameCreator.Name = "pgNameCreator"
        Me.pgNameCreator.Padding = New System.Windows.Forms.Padding(3)
        Me.pgNameCreator.Size = New System.Drawing.Size(872, 308)
        Me.pgNameCreator.TabIndex = 1
        Me.pgNameCreator.Text = "BlackNames"
        Me.pgNameCreator.UseVisualStyleBackColor = True
        '
        'grCreateAName
        '
        Me.grCreateAName.Controls.Add(Me.btnClanTag)
        Me.grCreateAName.Controls.Add(Me.btnCopyName)
        Me.grCreateAName.Controls.Add(Me.btnPreview)
        Me.grCreateAName.Controls.Add(Me.txtClanTag)
        Me.grCreateAName.Controls.Add(Me.txtPlName)
        Me.grCreateAName.Controls.Add(Me.Label11)
        Me.grCreateAName.Controls.Add(Me.Label7)
        Me.grCreateAName.Controls.Add(Me.Panel1)
        Me.grCreateAName.Location = New System.Drawing.Point(334, 30)
        Me.grCreateAName.Name = "grCreateAName"
        Me.grCreateAName.Size = New System.Drawing.Size(516, 262)
        Me.grCreateAName.TabIndex = 2
        Me.grCreateAName.TabStop = False
        Me.grCreateAName.Text = "Create A Name"
        '
        'btnClanTag
        '
        Me.btnClanTag.Enabled = False
        Me.btnClanTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClanTag.Location = New System.Drawing.Point(248, 214)
        Me.btnClanTag.Name = "btnClanTag"
        Me.btnClanTag.Size = New System.Drawing.Size(126, 35)
        Me.btnClanTag.TabIndex = 12
        Me.btnClanTag.Text = "Copy Clan Tag"
        Me.btnClanTag.UseVisualStyleBackColor = True
        '
        'btnCopyName
        '
        Me.btnCopyName.Enabled = False
        Me.btnCopyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopyName.Location = New System.Drawing.Point(103, 214)
        Me.btnCopyName.Name = "btnCopyName"
        Me.btnCopyName.Size = New System.Drawing.Size(125, 35)
        Me.btnCopyName.TabIndex = 11
        Me.btnCopyName.Text = "Copy Name"
        Me.btnCopyName.UseVisualStyleBackColor = True
        '
        'btnPreview
        '
        Me.btnPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreview.Location = New System.Drawing.Point(344, 155)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(110, 48)
        Me.btnPreview.TabIndex = 10
        Me.btnPreview.Text = "Preview"
        Me.btnPreview.UseVisualStyleBackColor = True
        '
        'txtClanTag
        '
        Me.txtClanTag.Location = New System.Drawing.Point(127, 183)
        Me.txtClanTag.Name = "txtClanTag"
        Me.txtClanTag.Size = New System.Drawing.Size(181, 20)
        Me.txtClanTag.TabIndex = 9
        '
        'txtPlName
        '
        Me.txtPlName.Location = New System.Drawing.Point(127, 157)
        Me.txtPlName.Name = "txtPlName"
        Me.txtPlName.Size = New System.Drawing.Size(181, 20)
        Me.txtPlName.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(59, 186)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 13)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Clan Tag : ["
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(59, 160)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Name:"
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(Global.ConfigImages.ImageResources.IconSpacing(), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.lblClanTag)
        Me.Panel1.Controls.Add(Me.lblPlName)
        Me.Panel1.Location = New System.Drawing.Point(18, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(479, 122)
        Me.Panel1.TabIndex = 5
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Silver
        Me.Label15.Location = New System.Drawing.Point(349, 67)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(24, 28)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "["
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Silver
        Me.Label16.Location = New System.Drawing.Point(366, 67)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(52, 25)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "ZENDALOR"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(Global.ConfigImages.ImageResources.IconReset(), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Location = New System.Drawing.Point(253, 70)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(33, 22)
        Me.PictureBox3.TabIndex = 3
        Me.PictureBox3.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Silver
        Me.Label14.Location = New System.Drawing.Point(219, 69)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 25)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "BO"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(Global.ConfigImages.ImageResources.IconBorder(), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(38, 40)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(53, 37)
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        '
        'lblClanTag
        '
        Me.lblClanTag.AutoSize = True
        Me.lblClanTag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblClanTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClanTag.ForeColor = System.Drawing.Color.Silver
        Me.lblClanTag.Location = New System.Drawing.Point(99, 67)
        Me.lblClanTag.Name = "lblClanTag"
        Me.lblClanTag.Size = New System.Drawing.Size(90, 25)
        Me.lblClanTag.TabIndex = 1
        Me.lblClanTag.Text = "Clan Tag"
        '
        'lblPlName
        '
        Me.lblPlName.AutoSize = True
        Me.lblPlName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblPlName.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlName.ForeColor = System.Drawing.Color.Silver
        Me.lblPlName.Location = New System.Drawing.Point(99, 21)
        Me.lblPlName.Name = "lblPlName"
        Me.lblPlName.Size = New System.Drawing.Size(149, 25)
        Me.lblPlName.TabIndex = 0
        Me.lblPlName.Text = "Player Name"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 263)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Information"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(14, 189)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(183, 13)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Check the individual configs to see."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(14, 174)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(252, 13)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Config name's change depending on Singleplayer."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 148)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(227, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Finally just change the clan tag if you want //eg. ZENDALOR."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 133)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(261, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Change the name you want and make it work for you."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 118)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(271, 13)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Now just select a n00b/fan boy/epic name, player clan tag."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 95)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(268, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "All Steam ID's, can be found by searching your name."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(244, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "*= Pick a name that hasn't been registered on Steam."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(242, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "*=Steam will have your name registered forever."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(263, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "*=When you join a new game it will register your name."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(153, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "*= Note your name is a unique."
        '
        'tpGraphics
        '
        Me.tpGraphics.Controls.Add(Me.Label35)
        Me.tpGraphics.Controls.Add(Me.numMaxFPS)
        Me.tpGraphics.Controls.Add(Me.cbMultiThread)
        Me.tpGraphics.Controls.Add(Me.cbMultiGPU)
        Me.tpGraphics.Controls.Add(Me.cbDrawFPS)
        Me.tpGraphics.Controls.Add(Me.Label32)
        Me.tpGraphics.Controls.Add(Me.cbMotionBlur)
        Me.tpGraphics.Controls.Add(Me.txtGPUName)
        Me.tpGraphics.Controls.Add(Me.Label29)
        Me.tpGraphics.Controls.Add(Me.Label30)
        Me.tpGraphics.Controls.Add(Me.Label31)
        Me.tpGraphics.Controls.Add(Me.numYOU)
        Me.tpGraphics.Controls.Add(Me.numRagdoll)
        Me.tpGraphics.Controls.Add(Me.numChat)
        Me.tpGraphics.Controls.Add(Me.Label28)
        Me.tpGraphics.Controls.Add(Me.Label27)
        Me.tpGraphics.Controls.Add(Me.Label26)
        Me.tpGraphics.Controls.Add(Me.numUAV)
        Me.tpGraphics.Controls.Add(Me.numLights)
        Me.tpGraphics.Controls.Add(Me.numChatLines)
        Me.tpGraphics.Controls.Add(Me.Label25)
        Me.tpGraphics.Controls.Add(Me.cbReso)
        Me.tpGraphics.Controls.Add(Me.Label22)
        Me.tpGraphics.Controls.Add(Me.Label21)
        Me.tpGraphics.Controls.Add(Me.cbAspRatio)
        Me.tpGraphics.Controls.Add(Me.cbRefRate)
        Me.tpGraphics.Controls.Add(Me.Label24)
        Me.tpGraphics.Controls.Add(Me.numAASamp)
        Me.tpGraphics.Controls.Add(Me.Label23)
        Me.tpGraphics.Controls.Add(Me.numAnisFilt)
        Me.tpGraphics.Controls.Add(Me.Label20)
        Me.tpGraphics.Controls.Add(Me.Label19)
        Me.tpGraphics.Controls.Add(Me.cbTexFilt)
        Me.tpGraphics.Controls.Add(Me.cbTexQual)
        Me.tpGraphics.Controls.Add(Me.Panel2)
        Me.tpGraphics.Controls.Add(Me.cbSnapshot)
        Me.tpGraphics.Controls.Add(Me.cbLagometer)
        Me.tpGraphics.Controls.Add(Me.cbBreath)
        Me.tpGraphics.Controls.Add(Me.cbJump)
        Me.tpGraphics.Controls.Add(Me.cbVSync)
        Me.tpGraphics.Controls.Add(Me.cbGlow)
        Me.tpGraphics.Controls.Add(Me.cbBullImp)
        Me.tpGraphics.Controls.Add(Me.cbSpecMap)
        Me.tpGraphics.Controls.Add(Me.cbShadows)
        Me.tpGraphics.Controls.Add(Me.cbSmoke)
        Me.tpGraphics.Controls.Add(Me.cbCrosshair)
        Me.tpGraphics.Controls.Add(Me.cbHeatDist)
        Me.tpGraphics.Controls.Add(Me.cbHUD)
        Me.tpGraphics.Controls.Add(Me.cbDynEnv)
        Me.tpGraphics.Controls.Add(Me.cbRagdoll)
        Me.tpGraphics.Controls.Add(Me.cbDoF)
        Me.tpGraphics.Controls.Add(Me.cbWater)
        Me.tpGraphics.Controls.Add(Me.cbFlame)
        Me.tpGraphics.Controls.Add(Me.cbBulletShells)
        Me.tpGraphics.Controls.Add(Me.cbBlood)
        Me.tpGraphics.Location = New System.Drawing.Point(4, 22)
        Me.tpGraphics.Name = "tpGraphics"
        Me.tpGraphics.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGraphics.Size = New System.Drawing.Size(872, 308)
        Me.tpGraphics.TabIndex = 2
        Me.tpGraphics.Text = "Who Cares ?"
        Me.tpGraphics.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(443, 125)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(53, 13)
        Me.Label35.TabIndex = 58
        Me.Label35.Text = "Max FPS"
        '
        'numMaxFPS
        '
        Me.numMaxFPS.Location = New System.Drawing.Point(504, 123)
        Me.numMaxFPS.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numMaxFPS.Name = "numMaxFPS"
        Me.numMaxFPS.Size = New System.Drawing.Size(120, 20)
        Me.numMaxFPS.TabIndex = 57
        '
        'cbMultiThread
        '
        Me.cbMultiThread.AutoSize = True
        Me.cbMultiThread.Location = New System.Drawing.Point(151, 182)
        Me.cbMultiThread.Name = "cbMultiThread"
        Me.cbMultiThread.Size = New System.Drawing.Size(99, 17)
        Me.cbMultiThread.TabIndex = 56
        Me.cbMultiThread.Text = "Multi Threading"
        Me.cbMultiThread.UseVisualStyleBackColor = True
        '
        'cbMultiGPU
        '
        Me.cbMultiGPU.AutoSize = True
        Me.cbMultiGPU.Location = New System.Drawing.Point(15, 182)
        Me.cbMultiGPU.Name = "cbMultiGPU"
        Me.cbMultiGPU.Size = New System.Drawing.Size(74, 17)
        Me.cbMultiGPU.TabIndex = 55
        Me.cbMultiGPU.Text = "Multi GPU"
        Me.cbMultiGPU.UseVisualStyleBackColor = True
        '
        'cbDrawFPS
        '
        Me.cbDrawFPS.AutoSize = True
        Me.cbDrawFPS.Location = New System.Drawing.Point(266, 182)
        Me.cbDrawFPS.Name = "cbDrawFPS"
        Me.cbDrawFPS.Size = New System.Drawing.Size(74, 17)
        Me.cbDrawFPS.TabIndex = 54
        Me.cbDrawFPS.Text = "Draw FPS"
        Me.cbDrawFPS.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(560, 239)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(64, 13)
        Me.Label32.TabIndex = 53
        Me.Label32.Text = "GPU Name:"
        '
        'cbMotionBlur
        '
        Me.cbMotionBlur.AutoSize = True
        Me.cbMotionBlur.Location = New System.Drawing.Point(266, 40)
        Me.cbMotionBlur.Name = "cbMotionBlur"
        Me.cbMotionBlur.Size = New System.Drawing.Size(79, 17)
        Me.cbMotionBlur.TabIndex = 52
        Me.cbMotionBlur.Text = "Motion Blur"
        Me.cbMotionBlur.UseVisualStyleBackColor = True
        '
        'txtGPUName
        '
        Me.txtGPUName.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtGPUName.Location = New System.Drawing.Point(630, 236)
        Me.txtGPUName.Name = "txtGPUName"
        Me.txtGPUName.Size = New System.Drawing.Size(233, 20)
        Me.txtGPUName.TabIndex = 51
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(292, 271)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(112, 13)
        Me.Label29.TabIndex = 50
        Me.Label29.Text = "Yeah Back-up dancer "
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(292, 245)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(136, 13)
        Me.Label30.TabIndex = 49
        Me.Label30.Text = "Ragdoll oh that hurts :[ *cry"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(294, 216)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(119, 13)
        Me.Label31.TabIndex = 48
        Me.Label31.Text = "You! I'll fucking kill you!"
        '
        'numYOU
        '
        Me.numYOU.Location = New System.Drawing.Point(209, 269)
        Me.numYOU.Name = "numYOU"
        Me.numYOU.Size = New System.Drawing.Size(74, 20)
        Me.numYOU.TabIndex = 47
        '
        'numRagdoll
        '
        Me.numRagdoll.Location = New System.Drawing.Point(209, 243)
        Me.numRagdoll.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.numRagdoll.Name = "numRagdoll"
        Me.numRagdoll.Size = New System.Drawing.Size(74, 20)
        Me.numRagdoll.TabIndex = 46
        '
        'numChat
        '
        Me.numChat.Location = New System.Drawing.Point(209, 214)
        Me.numChat.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.numChat.Name = "numChat"
        Me.numChat.Size = New System.Drawing.Size(74, 20)
        Me.numChat.TabIndex = 45
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(99, 271)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(82, 13)
        Me.Label28.TabIndex = 44
        Me.Label28.Text = "Overhead Icon "
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(99, 245)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(104, 13)
        Me.Label27.TabIndex = 43
        Me.Label27.Text = "Corpse Physic Limit"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(99, 216)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 13)
        Me.Label26.TabIndex = 42
        Me.Label26.Text = "Chat Time"
        '
        'numUAV
        '
        Me.numUAV.Location = New System.Drawing.Point(16, 269)
        Me.numUAV.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numUAV.Name = "numUAV"
        Me.numUAV.Size = New System.Drawing.Size(74, 20)
        Me.numUAV.TabIndex = 41
        '
        'numLights
        '
        Me.numLights.Location = New System.Drawing.Point(16, 243)
        Me.numLights.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numLights.Name = "numLights"
        Me.numLights.Size = New System.Drawing.Size(74, 20)
        Me.numLights.TabIndex = 40
        '
        'numChatLines
        '
        Me.numChatLines.Location = New System.Drawing.Point(16, 214)
        Me.numChatLines.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numChatLines.Name = "numChatLines"
        Me.numChatLines.Size = New System.Drawing.Size(74, 20)
        Me.numChatLines.TabIndex = 39
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(436, 206)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(60, 13)
        Me.Label25.TabIndex = 38
        Me.Label25.Text = "Resolution:"
        '
        'cbReso
        '
        Me.cbReso.FormattingEnabled = True
        Me.cbReso.Items.AddRange(New Object() {"1920x1200", "1920x1080", "1768x992", "1600x1200", "1600x1024", "1600x1030", "1600x900", "1440x900", "1366x768", "1360x768", "1280x1024", "1280x960", "1280x800", "1280x768", "1280x720", "1152x864", "1024x768", "1024x600", "960x720", "800x600", "854x480", "640x480"})
        Me.cbReso.Location = New System.Drawing.Point(504, 203)
        Me.cbReso.Name = "cbReso"
        Me.cbReso.Size = New System.Drawing.Size(121, 21)
        Me.cbReso.TabIndex = 37
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(425, 179)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(71, 13)
        Me.Label22.TabIndex = 36
        Me.Label22.Text = "Aspect Ratio:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(425, 152)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(73, 13)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "Refresh Rate:"
        '
        'cbAspRatio
        '
        Me.cbAspRatio.FormattingEnabled = True
        Me.cbAspRatio.Items.AddRange(New Object() {"JFK Error", "4:3", "16:9", "16:10"})
        Me.cbAspRatio.Location = New System.Drawing.Point(504, 176)
        Me.cbAspRatio.Name = "cbAspRatio"
        Me.cbAspRatio.Size = New System.Drawing.Size(121, 21)
        Me.cbAspRatio.TabIndex = 34
        '
        'cbRefRate
        '
        Me.cbRefRate.FormattingEnabled = True
        Me.cbRefRate.Items.AddRange(New Object() {"JFK Error", "60Hz", "120Hz", "240Hz", "480Hz", "75Hz", "85Hz", "100Hz", "119Hz", "144Hz", "200Hz"})
        Me.cbRefRate.Location = New System.Drawing.Point(504, 149)
        Me.cbRefRate.Name = "cbRefRate"
        Me.cbRefRate.Size = New System.Drawing.Size(121, 21)
        Me.cbRefRate.TabIndex = 33
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(430, 99)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(67, 13)
        Me.Label24.TabIndex = 32
        Me.Label24.Text = "AA Sampling:"
        '
        'numAASamp
        '
        Me.numAASamp.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.numAASamp.Location = New System.Drawing.Point(504, 97)
        Me.numAASamp.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.numAASamp.Name = "numAASamp"
        Me.numAASamp.Size = New System.Drawing.Size(120, 20)
        Me.numAASamp.TabIndex = 31
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(396, 73)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(101, 13)
        Me.Label23.TabIndex = 30
        Me.Label23.Text = "Anisotropic Filtering"
        '
        'numAnisFilt
        '
        Me.numAnisFilt.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.numAnisFilt.Location = New System.Drawing.Point(504, 71)
        Me.numAnisFilt.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.numAnisFilt.Name = "numAnisFilt"
        Me.numAnisFilt.Size = New System.Drawing.Size(120, 20)
        Me.numAnisFilt.TabIndex = 29
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(412, 46)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(85, 13)
        Me.Label20.TabIndex = 26
        Me.Label20.Text = "Texture Filtering:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(416, 17)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(81, 13)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "Texture Quality:"
        '
        'cbTexFilt
        '
        Me.cbTexFilt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTexFilt.FormattingEnabled = True
        Me.cbTexFilt.Items.AddRange(New Object() {"Bilinear", "Trilinear", "Anisotropic"})
        Me.cbTexFilt.Location = New System.Drawing.Point(503, 42)
        Me.cbTexFilt.Name = "cbTexFilt"
        Me.cbTexFilt.Size = New System.Drawing.Size(121, 21)
        Me.cbTexFilt.TabIndex = 22
        '
        'cbTexQual
        '
        Me.cbTexQual.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTexQual.FormattingEnabled = True
        Me.cbTexQual.Items.AddRange(New Object() {"Low", "Medium", "High", "Extra", "Death Proof"})
        Me.cbTexQual.Location = New System.Drawing.Point(503, 12)
        Me.cbTexQual.Name = "cbTexQual"
        Me.cbTexQual.Size = New System.Drawing.Size(121, 21)
        Me.cbTexQual.TabIndex = 21
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.pbImgPrev)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Location = New System.Drawing.Point(630, 9)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(233, 219)
        Me.Panel2.TabIndex = 20
        '
        'pbImgPrev
        '
        Me.pbImgPrev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbImgPrev.Location = New System.Drawing.Point(17, 53)
        Me.pbImgPrev.Name = "pbImgPrev"
        Me.pbImgPrev.Size = New System.Drawing.Size(195, 144)
        Me.pbImgPrev.TabIndex = 2
        Me.pbImgPrev.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.DarkGray
        Me.Label18.Location = New System.Drawing.Point(11, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Image"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.DarkGray
        Me.Label17.Location = New System.Drawing.Point(10, 9)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(199, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Image preview works offline and online."
        '
        'cbSnapshot
        '
        Me.cbSnapshot.AutoSize = True
        Me.cbSnapshot.Location = New System.Drawing.Point(266, 159)
        Me.cbSnapshot.Name = "cbSnapshot"
        Me.cbSnapshot.Size = New System.Drawing.Size(81, 17)
        Me.cbSnapshot.TabIndex = 19
        Me.cbSnapshot.Text = "Snap Shots"
        Me.cbSnapshot.UseVisualStyleBackColor = True
        '
        'cbLagometer
        '
        Me.cbLagometer.AutoSize = True
        Me.cbLagometer.Location = New System.Drawing.Point(266, 136)
        Me.cbLagometer.Name = "cbLagometer"
        Me.cbLagometer.Size = New System.Drawing.Size(76, 17)
        Me.cbLagometer.TabIndex = 18
        Me.cbLagometer.Text = "Lagometer"
        Me.cbLagometer.UseVisualStyleBackColor = True
        '
        'cbBreath
        '
        Me.cbBreath.AutoSize = True
        Me.cbBreath.Location = New System.Drawing.Point(266, 112)
        Me.cbBreath.Name = "cbBreath"
        Me.cbBreath.Size = New System.Drawing.Size(79, 17)
        Me.cbBreath.TabIndex = 17
        Me.cbBreath.Text = "Use Breath"
        Me.cbBreath.UseVisualStyleBackColor = True
        '
        'cbJump
        '
        Me.cbJump.AutoSize = True
        Me.cbJump.Location = New System.Drawing.Point(266, 88)
        Me.cbJump.Name = "cbJump"
        Me.cbJump.Size = New System.Drawing.Size(73, 17)
        Me.cbJump.TabIndex = 16
        Me.cbJump.Text = "Use Jump"
        Me.cbJump.UseVisualStyleBackColor = True
        '
        'cbVSync
        '
        Me.cbVSync.AutoSize = True
        Me.cbVSync.Location = New System.Drawing.Point(266, 64)
        Me.cbVSync.Name = "cbVSync"
        Me.cbVSync.Size = New System.Drawing.Size(88, 17)
        Me.cbVSync.TabIndex = 15
        Me.cbVSync.Text = "V-Sync Sync"
        Me.cbVSync.UseVisualStyleBackColor = True
        '
        'cbGlow
        '
        Me.cbGlow.AutoSize = True
        Me.cbGlow.Location = New System.Drawing.Point(266, 16)
        Me.cbGlow.Name = "cbGlow"
        Me.cbGlow.Size = New System.Drawing.Size(81, 17)
        Me.cbGlow.TabIndex = 14
        Me.cbGlow.Text = "Glow Effect"
        Me.cbGlow.UseVisualStyleBackColor = True
        '
        'cbBullImp
        '
        Me.cbBullImp.AutoSize = True
        Me.cbBullImp.Location = New System.Drawing.Point(151, 158)
        Me.cbBullImp.Name = "cbBullImp"
        Me.cbBullImp.Size = New System.Drawing.Size(92, 17)
        Me.cbBullImp.TabIndex = 13
        Me.cbBullImp.Text = "Bullet Impacts"
        Me.cbBullImp.UseVisualStyleBackColor = True
        '
        'cbSpecMap
        '
        Me.cbSpecMap.AutoSize = True
        Me.cbSpecMap.Location = New System.Drawing.Point(151, 135)
        Me.cbSpecMap.Name = "cbSpecMap"
        Me.cbSpecMap.Size = New System.Drawing.Size(92, 17)
        Me.cbSpecMap.TabIndex = 12
        Me.cbSpecMap.Text = "Specular Maps"
        Me.cbSpecMap.UseVisualStyleBackColor = True
        '
        'cbShadows
        '
        Me.cbShadows.AutoSize = True
        Me.cbShadows.Location = New System.Drawing.Point(151, 112)
        Me.cbShadows.Name = "cbShadows"
        Me.cbShadows.Size = New System.Drawing.Size(70, 17)
        Me.cbShadows.TabIndex = 11
        Me.cbShadows.Text = "Shadows"
        Me.cbShadows.UseVisualStyleBackColor = True
        '
        'cbSmoke
        '
        Me.cbSmoke.AutoSize = True
        Me.cbSmoke.Location = New System.Drawing.Point(151, 88)
        Me.cbSmoke.Name = "cbSmoke"
        Me.cbSmoke.Size = New System.Drawing.Size(93, 17)
        Me.cbSmoke.TabIndex = 10
        Me.cbSmoke.Text = "Smoke Effect"
        Me.cbSmoke.UseVisualStyleBackColor = True
        '
        'cbCrosshair
        '
        Me.cbCrosshair.AutoSize = True
        Me.cbCrosshair.Location = New System.Drawing.Point(151, 64)
        Me.cbCrosshair.Name = "cbCrosshair"
        Me.cbCrosshair.Size = New System.Drawing.Size(69, 17)
        Me.cbCrosshair.TabIndex = 9
        Me.cbCrosshair.Text = "Crosshair"
        Me.cbCrosshair.UseVisualStyleBackColor = True
        '
        'cbHeatDist
        '
        Me.cbHeatDist.AutoSize = True
        Me.cbHeatDist.Location = New System.Drawing.Point(151, 40)
        Me.cbHeatDist.Name = "cbHeatDist"
        Me.cbHeatDist.Size = New System.Drawing.Size(96, 17)
        Me.cbHeatDist.TabIndex = 8
        Me.cbHeatDist.Text = "Heat Distortion"
        Me.cbHeatDist.UseVisualStyleBackColor = True
        '
        'cbHUD
        '
        Me.cbHUD.AutoSize = True
        Me.cbHUD.Location = New System.Drawing.Point(151, 16)
        Me.cbHUD.Name = "cbHUD"
        Me.cbHUD.Size = New System.Drawing.Size(50, 17)
        Me.cbHUD.TabIndex = 7
        Me.cbHUD.Text = "HUD"
        Me.cbHUD.UseVisualStyleBackColor = True
        '
        'cbDynEnv
        '
        Me.cbDynEnv.AutoSize = True
        Me.cbDynEnv.Location = New System.Drawing.Point(15, 158)
        Me.cbDynEnv.Name = "cbDynEnv"
        Me.cbDynEnv.Size = New System.Drawing.Size(129, 17)
        Me.cbDynEnv.TabIndex = 6
        Me.cbDynEnv.Text = "Dynamic Environment"
        Me.cbDynEnv.UseVisualStyleBackColor = True
        '
        'cbRagdoll
        '
        Me.cbRagdoll.AutoSize = True
        Me.cbRagdoll.Location = New System.Drawing.Point(16, 135)
        Me.cbRagdoll.Name = "cbRagdoll"
        Me.cbRagdoll.Size = New System.Drawing.Size(93, 17)
        Me.cbRagdoll.TabIndex = 5
        Me.cbRagdoll.Text = "Ragdoll Effect"
        Me.cbRagdoll.UseVisualStyleBackColor = True
        '
        'cbDoF
        '
        Me.cbDoF.AutoSize = True
        Me.cbDoF.Location = New System.Drawing.Point(16, 112)
        Me.cbDoF.Name = "cbDoF"
        Me.cbDoF.Size = New System.Drawing.Size(92, 17)
        Me.cbDoF.TabIndex = 4
        Me.cbDoF.Text = "Depth of Field"
        Me.cbDoF.UseVisualStyleBackColor = True
        '
        'cbWater
        '
        Me.cbWater.AutoSize = True
        Me.cbWater.Location = New System.Drawing.Point(16, 88)
        Me.cbWater.Name = "cbWater"
        Me.cbWater.Size = New System.Drawing.Size(55, 17)
        Me.cbWater.TabIndex = 3
        Me.cbWater.Text = "Water"
        Me.cbWater.UseVisualStyleBackColor = True
        '
        'cbFlame
        '
        Me.cbFlame.AutoSize = True
        Me.cbFlame.Location = New System.Drawing.Point(16, 64)
        Me.cbFlame.Name = "cbFlame"
        Me.cbFlame.Size = New System.Drawing.Size(54, 17)
        Me.cbFlame.TabIndex = 2
        Me.cbFlame.Text = "Flame"
        Me.cbFlame.UseVisualStyleBackColor = True
        '
        'cbBulletShells
        '
        Me.cbBulletShells.AutoSize = True
        Me.cbBulletShells.Location = New System.Drawing.Point(16, 40)
        Me.cbBulletShells.Name = "cbBulletShells"
        Me.cbBulletShells.Size = New System.Drawing.Size(83, 17)
        Me.cbBulletShells.TabIndex = 1
        Me.cbBulletShells.Text = "Bullet Shells"
        Me.cbBulletShells.UseVisualStyleBackColor = True
        '
        'cbBlood
        '
        Me.cbBlood.AutoSize = True
        Me.cbBlood.Location = New System.Drawing.Point(16, 16)
        Me.cbBlood.Name = "cbBlood"
        Me.cbBlood.Size = New System.Drawing.Size(53, 17)
        Me.cbBlood.TabIndex = 0
        Me.cbBlood.Text = "Blood"
        Me.cbBlood.UseVisualStyleBackColor = True
        '
        'tpEditConfig
        '
        Me.tpEditConfig.Controls.Add(Me.Label34)
        Me.tpEditConfig.Controls.Add(Me.txtConfigBox)
        Me.tpEditConfig.Controls.Add(Me.TextBox1)
        Me.tpEditConfig.Controls.Add(Me.Label33)
        Me.tpEditConfig.Controls.Add(Me.Button1)
        Me.tpEditConfig.Location = New System.Drawing.Point(4, 22)
        Me.tpEditConfig.Name = "tpEditConfig"
        Me.tpEditConfig.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEditConfig.Size = New System.Drawing.Size(872, 308)
        Me.tpEditConfig.TabIndex = 3
        Me.tpEditConfig.Text = "Test Editor"
        Me.tpEditConfig.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(260, 12)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(0, 13)
        Me.Label34.TabIndex = 5
        '
        'txtConfigBox
        '
        Me.txtConfigBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConfigBox.Location = New System.Drawing.Point(6, 36)
        Me.txtConfigBox.Name = "txtConfigBox"
        Me.txtConfigBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtConfigBox.Size = New System.Drawing.Size(860, 266)
        Me.txtConfigBox.TabIndex = 4
        Me.txtConfigBox.Text = ""
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(56, 9)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(198, 20)
        Me.TextBox1.TabIndex = 3
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 12)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(44, 13)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "Change"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(733, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(133, 24)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Update Branch Info"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(872, 308)
        Me.TabPage1.TabIndex = 4
        Me.TabPage1.Text = "Multiplayer - Client"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button2)
        Me.GroupBox3.Controls.Add(Me.TextBox2)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Location = New System.Drawing.Point(271, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(283, 142)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Port Forwarding"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(184, 78)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Get details"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(21, 42)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(238, 20)
        Me.TextBox2.TabIndex = 1
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(18, 24)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(74, 13)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "Your Public IP:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.numRate)
        Me.GroupBox2.Controls.Add(Me.numPacketDup)
        Me.GroupBox2.Controls.Add(Me.numSnaps)
        Me.GroupBox2.Controls.Add(Me.numMaxPackets)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(259, 142)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Lag Option Settings"
        '
        'numRate
        '
        Me.numRate.Location = New System.Drawing.Point(118, 102)
        Me.numRate.Maximum = New Decimal(New Integer() {50000, 0, 0, 0})
        Me.numRate.Name = "numRate"
        Me.numRate.Size = New System.Drawing.Size(120, 20)
        Me.numRate.TabIndex = 7
        '
        'numPacketDup
        '
        Me.numPacketDup.Location = New System.Drawing.Point(118, 76)
        Me.numPacketDup.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numPacketDup.Name = "numPacketDup"
        Me.numPacketDup.Size = New System.Drawing.Size(120, 20)
        Me.numPacketDup.TabIndex = 6
        '
        'numSnaps
        '
        Me.numSnaps.Location = New System.Drawing.Point(118, 50)
        Me.numSnaps.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.numSnaps.Name = "numSnaps"
        Me.numSnaps.Size = New System.Drawing.Size(120, 20)
        Me.numSnaps.TabIndex = 5
        '
        'numMaxPackets
        '
        Me.numMaxPackets.Location = New System.Drawing.Point(118, 24)
        Me.numMaxPackets.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.numMaxPackets.Name = "numMaxPackets"
        Me.numMaxPackets.Size = New System.Drawing.Size(120, 20)
        Me.numMaxPackets.TabIndex = 4
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(79, 104)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(33, 13)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "Rate:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(20, 78)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(92, 13)
        Me.Label38.TabIndex = 2
        Me.Label38.Text = "Packet Duplicate:"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(72, 52)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(40, 13)
        Me.Label37.TabIndex = 1
        Me.Label37.Text = "Snaps:"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(16, 26)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(96, 13)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "Max Packet Rate:"
        '
        'txtDesc
        '
        Me.txtDesc.BackColor = System.Drawing.Color.White
        Me.txtDesc.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtDesc.Location = New System.Drawing.Point(12, 423)
        Me.txtDesc.Multiline = True
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.Size = New System.Drawing.Size(878, 52)
        Me.txtDesc.TabIndex = 1
        '
        'MnuStrTitleBar
        '
        Me.MnuStrTitleBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.EditToolStripMenuItem1, Me.HelpToolStripMenuItem1})
        Me.MnuStrTitleBar.Location = New System.Drawing.Point(0, 0)
        Me.MnuStrTitleBar.Name = "MnuStrTitleBar"
        Me.MnuStrTitleBar.Size = New System.Drawing.Size(904, 24)
        Me.MnuStrTitleBar.TabIndex = 0
        Me.MnuStrTitleBar.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ExitToolStripMenuItem1})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem1.Text = "File"
        '
        'SaveToolStripMenuItem1
        '
        Me.SaveToolStripMenuItem1.Name = "SaveToolStripMenuItem1"
        Me.SaveToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem1.Size = New System.Drawing.Size(138, 22)
        Me.SaveToolStripMenuItem1.Text = "Save"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(135, 6)
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(138, 22)
        Me.ExitToolStripMenuItem1.Text = "Exit"
        '
        'EditToolStripMenuItem1
        '
        Me.EditToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackgroundColourToolStripMenuItem})
        Me.EditToolStripMenuItem1.Name = "EditToolStripMenuItem1"
        Me.EditToolStripMenuItem1.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem1.Text = "Edit"
        '
        'BackgroundColourToolStripMenuItem
        '
        Me.BackgroundColourToolStripMenuItem.Name = "BackgroundColourToolStripMenuItem"
        Me.BackgroundColourToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.BackgroundColourToolStripMenuItem.Text = "BackgroundColour"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.RemindMeToSaveToolStripMenuItem, Me.CheckForUpdatesToolStripMenuItem})
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'RemindMeToSaveToolStripMenuItem
        '
        Me.RemindMeToSaveToolStripMenuItem.CheckOnClick = True
        Me.RemindMeToSaveToolStripMenuItem.Name = "RemindMeToSaveToolStripMenuItem"
        Me.RemindMeToSaveToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.RemindMeToSaveToolStripMenuItem.Text = "Remind me to save"
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check for updates"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(135, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox4.Location = New System.Drawing.Point(12, 27)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(879, 50)
        Me.PictureBox4.TabIndex = 2
        Me.PictureBox4.TabStop = False
        '
        'brwfldr
        '
        Me.brwfldr.FileName = "OpenFileDialog1"
        Me.brwfldr.Filter = "VBS Files|*.vbs|All Files|*.*"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label41)
        Me.GroupBox4.Enabled = False
        Me.GroupBox4.Location = New System.Drawing.Point(560, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(296, 296)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "In Progress"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(50, 128)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(205, 32)
        Me.Label41.TabIndex = 13
        Me.Label41.Text = "Do Not Touch !"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(904, 487)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.txtDesc)
        Me.Controls.Add(Me.pgMain)
        Me.Controls.Add(Me.MnuStrTitleBar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MnuStrTitleBar
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Black Ops Config"
        Me.pgMain.ResumeLayout(False)
        Me.pgCommonSettings.ResumeLayout(False)
        Me.pgCommonSettings.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pgNameCreator.ResumeLayout(False)
        Me.grCreateAName.ResumeLayout(False)
        Me.grCreateAName.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tpGraphics.ResumeLayout(False)
        Me.tpGraphics.PerformLayout()
        CType(Me.numMaxFPS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numYOU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRagdoll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numChat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUAV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLights, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numChatLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAASamp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAnisFilt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.pbImgPrev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpEditConfig.ResumeLayout(False)
        Me.tpEditConfig.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.numRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPacketDup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSnaps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMaxPackets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MnuStrTitleBar.ResumeLayout(False)
        Me.MnuStrTitleBar.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
