Partial Class credform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(credform))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.findLabel = New System.Windows.Forms.Label()
        Me.mainbut = New System.Windows.Forms.Button()
        Me.setupBut = New System.Windows.Forms.Button()
        Me.ageBut = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.C1Spell1 = New C1.Win.C1Spell.C1Spell()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.amainpanel = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ABAfileBut = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.mainExitbut = New System.Windows.Forms.Button()
        Me.agepayBut = New System.Windows.Forms.Button()
        Me.menupanel = New System.Windows.Forms.Panel()
        Me.menuBut = New System.Windows.Forms.Button()
        Me.memoBut = New System.Windows.Forms.Button()
        Me.abkbut = New System.Windows.Forms.Button()
        Me.calcubut = New System.Windows.Forms.Button()
        Me.lettbut = New System.Windows.Forms.Button()
        Me.wagesbut = New System.Windows.Forms.Button()
        Me.pointbut = New System.Windows.Forms.Button()
        Me.ordbut = New System.Windows.Forms.Button()
        Me.pricebut = New System.Windows.Forms.Button()
        Me.invbut = New System.Windows.Forms.Button()
        Me.phonebut = New System.Windows.Forms.Button()
        Me.diraybut = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.addbut = New System.Windows.Forms.Button()
        Me.listallbut = New System.Windows.Forms.Button()
        Me.agePanel = New System.Windows.Forms.Panel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.scrollPanel = New System.Windows.Forms.Panel()
        Me.PDnBut = New System.Windows.Forms.Button()
        Me.DnBut = New System.Windows.Forms.Button()
        Me.PUpBut = New System.Windows.Forms.Button()
        Me.upBut = New System.Windows.Forms.Button()
        Me.PBotBut = New System.Windows.Forms.Button()
        Me.PTopBut = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Optwait = New System.Windows.Forms.RadioButton()
        Me.spreadPrBut = New System.Windows.Forms.Button()
        Me.RefreshBut = New System.Windows.Forms.Button()
        Me.optSuper = New System.Windows.Forms.RadioButton()
        Me.optdeduct = New System.Windows.Forms.RadioButton()
        Me.optwages = New System.Windows.Forms.RadioButton()
        Me.optAll = New System.Windows.Forms.RadioButton()
        Me.Optdue = New System.Windows.Forms.RadioButton()
        Me.OptDueOverdue = New System.Windows.Forms.RadioButton()
        Me.OptOverdue = New System.Windows.Forms.RadioButton()
        Me.listBut = New System.Windows.Forms.Button()
        Me.printBut = New System.Windows.Forms.Button()
        Me.supAddBut = New System.Windows.Forms.Button()
        Me.paylistBut = New System.Windows.Forms.Button()
        Me.ExitAgeBut = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.agelist = New System.Windows.Forms.ListView()
        Me.actcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.namecol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.od30Col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.od29col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.due7col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.w14col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.w30col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.w60col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.totalcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.creditCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.setupPanel = New System.Windows.Forms.Panel()
        Me.FontCombo = New System.Windows.Forms.ComboBox()
        Me.fontLabel = New System.Windows.Forms.Label()
        Me.abatypeCk = New System.Windows.Forms.CheckBox()
        Me.PayTotWageCk = New System.Windows.Forms.CheckBox()
        Me.PrintdisCk = New System.Windows.Forms.CheckBox()
        Me.emailChk = New System.Windows.Forms.CheckBox()
        Me.alineleftbox = New System.Windows.Forms.TextBox()
        Me.alinetopbox = New System.Windows.Forms.TextBox()
        Me.noteBox2 = New System.Windows.Forms.TextBox()
        Me.noteBox1 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LheadBut = New System.Windows.Forms.Button()
        Me.SmallOpt = New System.Windows.Forms.RadioButton()
        Me.longOpt = New System.Windows.Forms.RadioButton()
        Me.CutOpt = New System.Windows.Forms.RadioButton()
        Me.StdOpt = New System.Windows.Forms.RadioButton()
        Me.BlueChk = New System.Windows.Forms.CheckBox()
        Me.boxsChk = New System.Windows.Forms.CheckBox()
        Me.LHeadChk = New System.Windows.Forms.CheckBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.contractorsetupPanel = New System.Windows.Forms.Panel()
        Me.CrCk = New System.Windows.Forms.CheckBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.yearCombo = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.phBox = New System.Windows.Forms.TextBox()
        Me.contactBox = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.pcodeBox = New System.Windows.Forms.TextBox()
        Me.stateBox = New System.Windows.Forms.TextBox()
        Me.CityBox = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.AddBox = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.BranchBox = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ABNBox = New System.Windows.Forms.TextBox()
        Me.companybox = New System.Windows.Forms.TextBox()
        Me.contractorOKBut = New System.Windows.Forms.Button()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.banklabel = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.topbarPanel = New System.Windows.Forms.Panel()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.biznamelabel = New System.Windows.Forms.Label()
        Me.botpanel = New System.Windows.Forms.Panel()
        Me.botdatepan = New System.Windows.Forms.Label()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.amainpanel.SuspendLayout()
        Me.menupanel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.agePanel.SuspendLayout()
        Me.scrollPanel.SuspendLayout()
        Me.setupPanel.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contractorsetupPanel.SuspendLayout()
        Me.topbarPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.Panel2.Controls.Add(Me.findLabel)
        Me.Panel2.Controls.Add(Me.mainbut)
        Me.Panel2.Controls.Add(Me.setupBut)
        Me.Panel2.Controls.Add(Me.ageBut)
        Me.Panel2.Controls.Add(Me.Label36)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(914, 45)
        Me.Panel2.TabIndex = 58
        '
        'findLabel
        '
        Me.findLabel.BackColor = System.Drawing.Color.Lavender
        Me.findLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findLabel.ForeColor = System.Drawing.Color.Indigo
        Me.findLabel.Location = New System.Drawing.Point(583, 11)
        Me.findLabel.Name = "findLabel"
        Me.findLabel.Size = New System.Drawing.Size(147, 21)
        Me.findLabel.TabIndex = 16
        Me.findLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.findLabel.Visible = False
        '
        'mainbut
        '
        Me.mainbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.mainbut.BackgroundImage = CType(resources.GetObject("mainbut.BackgroundImage"), System.Drawing.Image)
        Me.mainbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mainbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.mainbut.FlatAppearance.BorderSize = 0
        Me.mainbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.mainbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.mainbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mainbut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mainbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.mainbut.Location = New System.Drawing.Point(0, 3)
        Me.mainbut.Name = "mainbut"
        Me.mainbut.Size = New System.Drawing.Size(183, 45)
        Me.mainbut.TabIndex = 0
        Me.mainbut.Tag = "Creditors Main Menu"
        Me.mainbut.Text = vbCrLf & vbCrLf & vbCrLf & "&C"
        Me.mainbut.UseVisualStyleBackColor = False
        '
        'setupBut
        '
        Me.setupBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.setupBut.BackgroundImage = CType(resources.GetObject("setupBut.BackgroundImage"), System.Drawing.Image)
        Me.setupBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.setupBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.setupBut.FlatAppearance.BorderSize = 0
        Me.setupBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.setupBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.setupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.setupBut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.setupBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.setupBut.Location = New System.Drawing.Point(372, 3)
        Me.setupBut.Name = "setupBut"
        Me.setupBut.Size = New System.Drawing.Size(183, 45)
        Me.setupBut.TabIndex = 2
        Me.setupBut.Tag = "Setup Creditors"
        Me.setupBut.Text = vbCrLf & vbCrLf & vbCrLf & "&Setup"
        Me.setupBut.UseVisualStyleBackColor = False
        '
        'ageBut
        '
        Me.ageBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.ageBut.BackgroundImage = CType(resources.GetObject("ageBut.BackgroundImage"), System.Drawing.Image)
        Me.ageBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ageBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.ageBut.FlatAppearance.BorderSize = 0
        Me.ageBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.ageBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.ageBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ageBut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ageBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ageBut.Location = New System.Drawing.Point(186, 3)
        Me.ageBut.Name = "ageBut"
        Me.ageBut.Size = New System.Drawing.Size(183, 45)
        Me.ageBut.TabIndex = 1
        Me.ageBut.Tag = "Creditors aging of transactions "
        Me.ageBut.Text = vbCrLf & vbCrLf & vbCrLf & " &Aging"
        Me.ageBut.UseVisualStyleBackColor = False
        '
        'Label36
        '
        Me.Label36.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(826, 31)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(72, 13)
        Me.Label36.TabIndex = 17
        Me.Label36.Text = "Version 27.04"
        '
        'C1Spell1
        '
        Me.C1Spell1.CustomDictFiles = New String() {"custom.txt"}
        Me.C1Spell1.DialogChangedWord = ""
        Me.C1Spell1.DialogProp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.C1Spell1.DialogProp.Location = New System.Drawing.Point(0, 0)
        Me.C1Spell1.DialogProp.Title = "Spelling Check"
        Me.C1Spell1.HelpBtnVisible = True
        Me.C1Spell1.IgnoreWithNumbers = True
        Me.C1Spell1.IntegerTag = 0
        Me.C1Spell1.MainDictFile = ""
        Me.C1Spell1.OptionBtnVisible = True
        Me.C1Spell1.Tag = ""
        Me.C1Spell1.UnderlineColor = System.Drawing.Color.Red
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'amainpanel
        '
        Me.amainpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.amainpanel.BackgroundImage = CType(resources.GetObject("amainpanel.BackgroundImage"), System.Drawing.Image)
        Me.amainpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.amainpanel.Controls.Add(Me.Button1)
        Me.amainpanel.Controls.Add(Me.ABAfileBut)
        Me.amainpanel.Controls.Add(Me.Label10)
        Me.amainpanel.Controls.Add(Me.Label11)
        Me.amainpanel.Controls.Add(Me.Label8)
        Me.amainpanel.Controls.Add(Me.Label9)
        Me.amainpanel.Controls.Add(Me.mainExitbut)
        Me.amainpanel.Controls.Add(Me.agepayBut)
        Me.amainpanel.Controls.Add(Me.menupanel)
        Me.amainpanel.Controls.Add(Me.PictureBox1)
        Me.amainpanel.Controls.Add(Me.addbut)
        Me.amainpanel.Controls.Add(Me.listallbut)
        Me.amainpanel.Location = New System.Drawing.Point(0, 97)
        Me.amainpanel.Name = "amainpanel"
        Me.amainpanel.Size = New System.Drawing.Size(867, 577)
        Me.amainpanel.TabIndex = 11
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(472, 275)
        Me.Button1.Name = "Button1"
        Me.Button1.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.Button1.Size = New System.Drawing.Size(277, 54)
        Me.Button1.TabIndex = 4
        Me.Button1.Tag = "Click to make a text file to report to the tax office."
        Me.Button1.Text = "   &6 Make File - Reportable Contractors List"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'ABAfileBut
        '
        Me.ABAfileBut.BackColor = System.Drawing.Color.Transparent
        Me.ABAfileBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ABAfileBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.ABAfileBut.FlatAppearance.BorderSize = 0
        Me.ABAfileBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.ABAfileBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.ABAfileBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ABAfileBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ABAfileBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ABAfileBut.Image = CType(resources.GetObject("ABAfileBut.Image"), System.Drawing.Image)
        Me.ABAfileBut.Location = New System.Drawing.Point(472, 210)
        Me.ABAfileBut.Name = "ABAfileBut"
        Me.ABAfileBut.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.ABAfileBut.Size = New System.Drawing.Size(277, 54)
        Me.ABAfileBut.TabIndex = 3
        Me.ABAfileBut.Tag = "Click to view, drag and drop, delete, ABA Files.  ABA files are for bulk BSB paym" & _
    "ents to Internet banking.  "
        Me.ABAfileBut.Text = "    &5 View and Handle ABA Files "
        Me.ABAfileBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ABAfileBut.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label10.Location = New System.Drawing.Point(865, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(2, 575)
        Me.Label10.TabIndex = 28
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label11.Location = New System.Drawing.Point(2, 575)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(865, 2)
        Me.Label11.TabIndex = 27
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(181, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(687, 2)
        Me.Label8.TabIndex = 26
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(2, 577)
        Me.Label9.TabIndex = 25
        '
        'mainExitbut
        '
        Me.mainExitbut.BackColor = System.Drawing.Color.Transparent
        Me.mainExitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.mainExitbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.mainExitbut.FlatAppearance.BorderSize = 0
        Me.mainExitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.mainExitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.mainExitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mainExitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mainExitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.mainExitbut.Image = My.Resources.Resources.exit1
        Me.mainExitbut.Location = New System.Drawing.Point(472, 340)
        Me.mainExitbut.Name = "mainExitbut"
        Me.mainExitbut.Size = New System.Drawing.Size(277, 54)
        Me.mainExitbut.TabIndex = 5
        Me.mainExitbut.Tag = "Click to exit Suppliers / Creditors"
        Me.mainExitbut.Text = "     E&xit Supplier Creditors"
        Me.mainExitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.mainExitbut.UseVisualStyleBackColor = False
        '
        'agepayBut
        '
        Me.agepayBut.BackColor = System.Drawing.Color.Transparent
        Me.agepayBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.agepayBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.agepayBut.FlatAppearance.BorderSize = 0
        Me.agepayBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.agepayBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.agepayBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.agepayBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.agepayBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.agepayBut.Image = CType(resources.GetObject("agepayBut.Image"), System.Drawing.Image)
        Me.agepayBut.Location = New System.Drawing.Point(472, 145)
        Me.agepayBut.Name = "agepayBut"
        Me.agepayBut.Size = New System.Drawing.Size(277, 54)
        Me.agepayBut.TabIndex = 2
        Me.agepayBut.Tag = "Click to view aging of  Creditors bills"
        Me.agepayBut.Text = "     &3 Age and Pay Creditors"
        Me.agepayBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.agepayBut.UseVisualStyleBackColor = False
        '
        'menupanel
        '
        Me.menupanel.BackColor = System.Drawing.Color.Transparent
        Me.menupanel.Controls.Add(Me.menuBut)
        Me.menupanel.Controls.Add(Me.memoBut)
        Me.menupanel.Controls.Add(Me.abkbut)
        Me.menupanel.Controls.Add(Me.calcubut)
        Me.menupanel.Controls.Add(Me.lettbut)
        Me.menupanel.Controls.Add(Me.wagesbut)
        Me.menupanel.Controls.Add(Me.pointbut)
        Me.menupanel.Controls.Add(Me.ordbut)
        Me.menupanel.Controls.Add(Me.pricebut)
        Me.menupanel.Controls.Add(Me.invbut)
        Me.menupanel.Controls.Add(Me.phonebut)
        Me.menupanel.Controls.Add(Me.diraybut)
        Me.menupanel.ForeColor = System.Drawing.Color.Peru
        Me.menupanel.Location = New System.Drawing.Point(194, 437)
        Me.menupanel.Name = "menupanel"
        Me.menupanel.Size = New System.Drawing.Size(481, 54)
        Me.menupanel.TabIndex = 6
        '
        'menuBut
        '
        Me.menuBut.BackColor = System.Drawing.Color.Transparent
        Me.menuBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.menuBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.menuBut.FlatAppearance.BorderSize = 0
        Me.menuBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.menuBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.menuBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.menuBut.Image = CType(resources.GetObject("menuBut.Image"), System.Drawing.Image)
        Me.menuBut.Location = New System.Drawing.Point(439, 11)
        Me.menuBut.Name = "menuBut"
        Me.menuBut.Size = New System.Drawing.Size(34, 32)
        Me.menuBut.TabIndex = 11
        Me.menuBut.Tag = "Click to load the Main Menu"
        Me.menuBut.UseVisualStyleBackColor = False
        '
        'memoBut
        '
        Me.memoBut.BackColor = System.Drawing.Color.Transparent
        Me.memoBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.memoBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.memoBut.FlatAppearance.BorderSize = 0
        Me.memoBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.memoBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.memoBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.memoBut.Image = CType(resources.GetObject("memoBut.Image"), System.Drawing.Image)
        Me.memoBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.memoBut.Location = New System.Drawing.Point(10, 11)
        Me.memoBut.Name = "memoBut"
        Me.memoBut.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.memoBut.Size = New System.Drawing.Size(34, 32)
        Me.memoBut.TabIndex = 0
        Me.memoBut.Tag = "Click to load Memo Mail"
        Me.memoBut.UseVisualStyleBackColor = False
        '
        'abkbut
        '
        Me.abkbut.BackColor = System.Drawing.Color.Transparent
        Me.abkbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.abkbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.abkbut.FlatAppearance.BorderSize = 0
        Me.abkbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.abkbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.abkbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.abkbut.Image = CType(resources.GetObject("abkbut.Image"), System.Drawing.Image)
        Me.abkbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.abkbut.Location = New System.Drawing.Point(244, 11)
        Me.abkbut.Name = "abkbut"
        Me.abkbut.Size = New System.Drawing.Size(34, 32)
        Me.abkbut.TabIndex = 6
        Me.abkbut.Tag = "Click to load the Ledger module"
        Me.abkbut.UseVisualStyleBackColor = False
        '
        'calcubut
        '
        Me.calcubut.BackColor = System.Drawing.Color.Transparent
        Me.calcubut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.calcubut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.calcubut.FlatAppearance.BorderSize = 0
        Me.calcubut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.calcubut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.calcubut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.calcubut.Image = CType(resources.GetObject("calcubut.Image"), System.Drawing.Image)
        Me.calcubut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.calcubut.Location = New System.Drawing.Point(400, 11)
        Me.calcubut.Name = "calcubut"
        Me.calcubut.Padding = New System.Windows.Forms.Padding(0, 0, 1, 0)
        Me.calcubut.Size = New System.Drawing.Size(34, 32)
        Me.calcubut.TabIndex = 10
        Me.calcubut.Tag = "Click to load the Calculator module"
        Me.calcubut.UseVisualStyleBackColor = False
        '
        'lettbut
        '
        Me.lettbut.BackColor = System.Drawing.Color.Transparent
        Me.lettbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lettbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.lettbut.FlatAppearance.BorderSize = 0
        Me.lettbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.lettbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.lettbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lettbut.Image = CType(resources.GetObject("lettbut.Image"), System.Drawing.Image)
        Me.lettbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lettbut.Location = New System.Drawing.Point(361, 11)
        Me.lettbut.Name = "lettbut"
        Me.lettbut.Size = New System.Drawing.Size(34, 32)
        Me.lettbut.TabIndex = 9
        Me.lettbut.Tag = "Click to load the Letter Head Designer module"
        Me.lettbut.UseVisualStyleBackColor = False
        '
        'wagesbut
        '
        Me.wagesbut.BackColor = System.Drawing.Color.Transparent
        Me.wagesbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.wagesbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.wagesbut.FlatAppearance.BorderSize = 0
        Me.wagesbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.wagesbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.wagesbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.wagesbut.Image = CType(resources.GetObject("wagesbut.Image"), System.Drawing.Image)
        Me.wagesbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.wagesbut.Location = New System.Drawing.Point(322, 11)
        Me.wagesbut.Name = "wagesbut"
        Me.wagesbut.Size = New System.Drawing.Size(34, 32)
        Me.wagesbut.TabIndex = 8
        Me.wagesbut.Tag = "Load Wages Payroll"
        Me.wagesbut.UseVisualStyleBackColor = False
        '
        'pointbut
        '
        Me.pointbut.BackColor = System.Drawing.Color.Transparent
        Me.pointbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pointbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.pointbut.FlatAppearance.BorderSize = 0
        Me.pointbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.pointbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.pointbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pointbut.Image = CType(resources.GetObject("pointbut.Image"), System.Drawing.Image)
        Me.pointbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.pointbut.Location = New System.Drawing.Point(283, 11)
        Me.pointbut.Name = "pointbut"
        Me.pointbut.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.pointbut.Size = New System.Drawing.Size(34, 32)
        Me.pointbut.TabIndex = 7
        Me.pointbut.Tag = "Click to load the Point of Sale module"
        Me.pointbut.UseVisualStyleBackColor = False
        '
        'ordbut
        '
        Me.ordbut.BackColor = System.Drawing.Color.Transparent
        Me.ordbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ordbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.ordbut.FlatAppearance.BorderSize = 0
        Me.ordbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ordbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.ordbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ordbut.Image = CType(resources.GetObject("ordbut.Image"), System.Drawing.Image)
        Me.ordbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ordbut.Location = New System.Drawing.Point(205, 11)
        Me.ordbut.Name = "ordbut"
        Me.ordbut.Padding = New System.Windows.Forms.Padding(0, 0, 1, 0)
        Me.ordbut.Size = New System.Drawing.Size(34, 32)
        Me.ordbut.TabIndex = 5
        Me.ordbut.Tag = "Click to load the Order Book Module"
        Me.ordbut.UseVisualStyleBackColor = False
        '
        'pricebut
        '
        Me.pricebut.BackColor = System.Drawing.Color.Transparent
        Me.pricebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pricebut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.pricebut.FlatAppearance.BorderSize = 0
        Me.pricebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.pricebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.pricebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pricebut.Image = CType(resources.GetObject("pricebut.Image"), System.Drawing.Image)
        Me.pricebut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.pricebut.Location = New System.Drawing.Point(166, 11)
        Me.pricebut.Name = "pricebut"
        Me.pricebut.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.pricebut.Size = New System.Drawing.Size(34, 32)
        Me.pricebut.TabIndex = 4
        Me.pricebut.Tag = "Click to load the Stock Price Book"
        Me.pricebut.UseVisualStyleBackColor = False
        '
        'invbut
        '
        Me.invbut.BackColor = System.Drawing.Color.Transparent
        Me.invbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.invbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.invbut.FlatAppearance.BorderSize = 0
        Me.invbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.invbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.invbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.invbut.Image = CType(resources.GetObject("invbut.Image"), System.Drawing.Image)
        Me.invbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.invbut.Location = New System.Drawing.Point(127, 11)
        Me.invbut.Name = "invbut"
        Me.invbut.Padding = New System.Windows.Forms.Padding(0, 0, 1, 0)
        Me.invbut.Size = New System.Drawing.Size(34, 32)
        Me.invbut.TabIndex = 3
        Me.invbut.Tag = "Click to load the Invoice Module"
        Me.invbut.UseVisualStyleBackColor = False
        '
        'phonebut
        '
        Me.phonebut.BackColor = System.Drawing.Color.Transparent
        Me.phonebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.phonebut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.phonebut.FlatAppearance.BorderSize = 0
        Me.phonebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.phonebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.phonebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.phonebut.Image = CType(resources.GetObject("phonebut.Image"), System.Drawing.Image)
        Me.phonebut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.phonebut.Location = New System.Drawing.Point(88, 11)
        Me.phonebut.Name = "phonebut"
        Me.phonebut.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.phonebut.Size = New System.Drawing.Size(34, 32)
        Me.phonebut.TabIndex = 2
        Me.phonebut.Tag = "Click to load the Phone Book module"
        Me.phonebut.UseVisualStyleBackColor = False
        '
        'diraybut
        '
        Me.diraybut.BackColor = System.Drawing.Color.Transparent
        Me.diraybut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.diraybut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.diraybut.FlatAppearance.BorderSize = 0
        Me.diraybut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.diraybut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.diraybut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.diraybut.Image = CType(resources.GetObject("diraybut.Image"), System.Drawing.Image)
        Me.diraybut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.diraybut.Location = New System.Drawing.Point(49, 11)
        Me.diraybut.Name = "diraybut"
        Me.diraybut.Padding = New System.Windows.Forms.Padding(0, 1, 2, 0)
        Me.diraybut.Size = New System.Drawing.Size(34, 32)
        Me.diraybut.TabIndex = 1
        Me.diraybut.Tag = "Click to load the Diary module"
        Me.diraybut.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(101, 54)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(332, 316)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'addbut
        '
        Me.addbut.BackColor = System.Drawing.Color.Transparent
        Me.addbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.addbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.addbut.FlatAppearance.BorderSize = 0
        Me.addbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.addbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.addbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.addbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.addbut.Image = CType(resources.GetObject("addbut.Image"), System.Drawing.Image)
        Me.addbut.Location = New System.Drawing.Point(472, 17)
        Me.addbut.Name = "addbut"
        Me.addbut.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.addbut.Size = New System.Drawing.Size(277, 54)
        Me.addbut.TabIndex = 0
        Me.addbut.Tag = "Click to add Suppliers and Creditors bills"
        Me.addbut.Text = "    &1 Add New Suppliers && Bills"
        Me.addbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.addbut.UseVisualStyleBackColor = False
        '
        'listallbut
        '
        Me.listallbut.BackColor = System.Drawing.Color.Transparent
        Me.listallbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.listallbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.listallbut.FlatAppearance.BorderSize = 0
        Me.listallbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.listallbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.listallbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.listallbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listallbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listallbut.Image = CType(resources.GetObject("listallbut.Image"), System.Drawing.Image)
        Me.listallbut.Location = New System.Drawing.Point(472, 81)
        Me.listallbut.Name = "listallbut"
        Me.listallbut.Size = New System.Drawing.Size(277, 54)
        Me.listallbut.TabIndex = 1
        Me.listallbut.Tag = "Click to list all Suppliers Bills"
        Me.listallbut.Text = "    &2 List All Suppliers Bills"
        Me.listallbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.listallbut.UseVisualStyleBackColor = False
        '
        'agePanel
        '
        Me.agePanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.agePanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.agePanel.BackgroundImage = CType(resources.GetObject("agePanel.BackgroundImage"), System.Drawing.Image)
        Me.agePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.agePanel.Controls.Add(Me.Label45)
        Me.agePanel.Controls.Add(Me.scrollPanel)
        Me.agePanel.Controls.Add(Me.Label16)
        Me.agePanel.Controls.Add(Me.Optwait)
        Me.agePanel.Controls.Add(Me.spreadPrBut)
        Me.agePanel.Controls.Add(Me.RefreshBut)
        Me.agePanel.Controls.Add(Me.optSuper)
        Me.agePanel.Controls.Add(Me.optdeduct)
        Me.agePanel.Controls.Add(Me.optwages)
        Me.agePanel.Controls.Add(Me.optAll)
        Me.agePanel.Controls.Add(Me.Optdue)
        Me.agePanel.Controls.Add(Me.OptDueOverdue)
        Me.agePanel.Controls.Add(Me.OptOverdue)
        Me.agePanel.Controls.Add(Me.listBut)
        Me.agePanel.Controls.Add(Me.printBut)
        Me.agePanel.Controls.Add(Me.supAddBut)
        Me.agePanel.Controls.Add(Me.paylistBut)
        Me.agePanel.Controls.Add(Me.ExitAgeBut)
        Me.agePanel.Controls.Add(Me.Label28)
        Me.agePanel.Controls.Add(Me.Label29)
        Me.agePanel.Controls.Add(Me.Label30)
        Me.agePanel.Controls.Add(Me.Label31)
        Me.agePanel.Controls.Add(Me.Label32)
        Me.agePanel.Controls.Add(Me.Label33)
        Me.agePanel.Controls.Add(Me.Label34)
        Me.agePanel.Controls.Add(Me.Label35)
        Me.agePanel.Controls.Add(Me.Label25)
        Me.agePanel.Controls.Add(Me.Label24)
        Me.agePanel.Controls.Add(Me.Label23)
        Me.agePanel.Controls.Add(Me.Label22)
        Me.agePanel.Controls.Add(Me.Label21)
        Me.agePanel.Controls.Add(Me.Label20)
        Me.agePanel.Controls.Add(Me.Label19)
        Me.agePanel.Controls.Add(Me.Label18)
        Me.agePanel.Controls.Add(Me.Label17)
        Me.agePanel.Controls.Add(Me.Label14)
        Me.agePanel.Controls.Add(Me.Label15)
        Me.agePanel.Controls.Add(Me.Label12)
        Me.agePanel.Controls.Add(Me.Label13)
        Me.agePanel.Controls.Add(Me.agelist)
        Me.agePanel.Controls.Add(Me.Label44)
        Me.agePanel.Controls.Add(Me.Label41)
        Me.agePanel.Location = New System.Drawing.Point(8, 95)
        Me.agePanel.Name = "agePanel"
        Me.agePanel.Size = New System.Drawing.Size(914, 565)
        Me.agePanel.TabIndex = 13
        Me.agePanel.Tag = "Select this option to list all transactions "
        Me.agePanel.Visible = False
        '
        'Label45
        '
        Me.Label45.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.ForestGreen
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(117, 11)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(63, 13)
        Me.Label45.TabIndex = 60
        Me.Label45.Text = "#=Deactive"
        '
        'scrollPanel
        '
        Me.scrollPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.scrollPanel.BackColor = System.Drawing.Color.Transparent
        Me.scrollPanel.Controls.Add(Me.PDnBut)
        Me.scrollPanel.Controls.Add(Me.DnBut)
        Me.scrollPanel.Controls.Add(Me.PUpBut)
        Me.scrollPanel.Controls.Add(Me.upBut)
        Me.scrollPanel.Controls.Add(Me.PBotBut)
        Me.scrollPanel.Controls.Add(Me.PTopBut)
        Me.scrollPanel.Location = New System.Drawing.Point(854, 7)
        Me.scrollPanel.Name = "scrollPanel"
        Me.scrollPanel.Size = New System.Drawing.Size(58, 478)
        Me.scrollPanel.TabIndex = 82
        '
        'PDnBut
        '
        Me.PDnBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PDnBut.Image = CType(resources.GetObject("PDnBut.Image"), System.Drawing.Image)
        Me.PDnBut.Location = New System.Drawing.Point(0, 319)
        Me.PDnBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PDnBut.Name = "PDnBut"
        Me.PDnBut.Size = New System.Drawing.Size(58, 53)
        Me.PDnBut.TabIndex = 6
        Me.PDnBut.TabStop = False
        Me.PDnBut.UseVisualStyleBackColor = True
        '
        'DnBut
        '
        Me.DnBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DnBut.Image = CType(resources.GetObject("DnBut.Image"), System.Drawing.Image)
        Me.DnBut.Location = New System.Drawing.Point(0, 372)
        Me.DnBut.Margin = New System.Windows.Forms.Padding(0)
        Me.DnBut.Name = "DnBut"
        Me.DnBut.Size = New System.Drawing.Size(58, 53)
        Me.DnBut.TabIndex = 5
        Me.DnBut.TabStop = False
        Me.DnBut.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.DnBut.UseVisualStyleBackColor = True
        '
        'PUpBut
        '
        Me.PUpBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.PUpBut.Image = CType(resources.GetObject("PUpBut.Image"), System.Drawing.Image)
        Me.PUpBut.Location = New System.Drawing.Point(0, 106)
        Me.PUpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PUpBut.Name = "PUpBut"
        Me.PUpBut.Size = New System.Drawing.Size(58, 53)
        Me.PUpBut.TabIndex = 3
        Me.PUpBut.TabStop = False
        Me.PUpBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PUpBut.UseVisualStyleBackColor = True
        '
        'upBut
        '
        Me.upBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.upBut.Image = CType(resources.GetObject("upBut.Image"), System.Drawing.Image)
        Me.upBut.Location = New System.Drawing.Point(0, 53)
        Me.upBut.Margin = New System.Windows.Forms.Padding(0)
        Me.upBut.Name = "upBut"
        Me.upBut.Size = New System.Drawing.Size(58, 53)
        Me.upBut.TabIndex = 2
        Me.upBut.TabStop = False
        Me.upBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.upBut.UseVisualStyleBackColor = True
        '
        'PBotBut
        '
        Me.PBotBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PBotBut.Image = CType(resources.GetObject("PBotBut.Image"), System.Drawing.Image)
        Me.PBotBut.Location = New System.Drawing.Point(0, 425)
        Me.PBotBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PBotBut.Name = "PBotBut"
        Me.PBotBut.Size = New System.Drawing.Size(58, 53)
        Me.PBotBut.TabIndex = 1
        Me.PBotBut.TabStop = False
        Me.PBotBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PBotBut.UseVisualStyleBackColor = True
        '
        'PTopBut
        '
        Me.PTopBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.PTopBut.Image = CType(resources.GetObject("PTopBut.Image"), System.Drawing.Image)
        Me.PTopBut.Location = New System.Drawing.Point(0, 0)
        Me.PTopBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PTopBut.Name = "PTopBut"
        Me.PTopBut.Size = New System.Drawing.Size(58, 53)
        Me.PTopBut.TabIndex = 0
        Me.PTopBut.TabStop = False
        Me.PTopBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PTopBut.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(635, 489)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(67, 34)
        Me.Label16.TabIndex = 84
        Me.Label16.Text = "LISTING" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OPTIONS"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Optwait
        '
        Me.Optwait.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Optwait.AutoSize = True
        Me.Optwait.BackColor = System.Drawing.Color.Transparent
        Me.Optwait.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optwait.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Optwait.Location = New System.Drawing.Point(708, 539)
        Me.Optwait.Name = "Optwait"
        Me.Optwait.Size = New System.Drawing.Size(75, 19)
        Me.Optwait.TabIndex = 83
        Me.Optwait.Tag = "Select this option to list all Super for Wages"
        Me.Optwait.Text = "&8 Wait All"
        Me.Optwait.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Optwait.UseVisualStyleBackColor = False
        '
        'spreadPrBut
        '
        Me.spreadPrBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.spreadPrBut.BackColor = System.Drawing.Color.Transparent
        Me.spreadPrBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.spreadPrBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.spreadPrBut.FlatAppearance.BorderSize = 0
        Me.spreadPrBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spreadPrBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.spreadPrBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.spreadPrBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spreadPrBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spreadPrBut.Image = CType(resources.GetObject("spreadPrBut.Image"), System.Drawing.Image)
        Me.spreadPrBut.Location = New System.Drawing.Point(375, 489)
        Me.spreadPrBut.Name = "spreadPrBut"
        Me.spreadPrBut.Size = New System.Drawing.Size(86, 68)
        Me.spreadPrBut.TabIndex = 4
        Me.spreadPrBut.Tag = "Click to print or export all Bills in spread sheet layout."
        Me.spreadPrBut.Text = "Spr&ead All Print"
        Me.spreadPrBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.spreadPrBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.spreadPrBut.UseCompatibleTextRendering = True
        Me.spreadPrBut.UseVisualStyleBackColor = False
        '
        'RefreshBut
        '
        Me.RefreshBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RefreshBut.BackColor = System.Drawing.Color.Transparent
        Me.RefreshBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RefreshBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RefreshBut.FlatAppearance.BorderSize = 0
        Me.RefreshBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RefreshBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.RefreshBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RefreshBut.Location = New System.Drawing.Point(7, 461)
        Me.RefreshBut.Name = "RefreshBut"
        Me.RefreshBut.Size = New System.Drawing.Size(66, 24)
        Me.RefreshBut.TabIndex = 13
        Me.RefreshBut.Tag = "This button shows the total of all tagged transactions in yellow in the total boxe" & _
    "s to the right "
        Me.RefreshBut.Text = "&Refresh"
        Me.RefreshBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.RefreshBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RefreshBut.UseVisualStyleBackColor = False
        '
        'optSuper
        '
        Me.optSuper.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.optSuper.AutoSize = True
        Me.optSuper.BackColor = System.Drawing.Color.Transparent
        Me.optSuper.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSuper.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.optSuper.Location = New System.Drawing.Point(708, 522)
        Me.optSuper.Name = "optSuper"
        Me.optSuper.Size = New System.Drawing.Size(68, 19)
        Me.optSuper.TabIndex = 12
        Me.optSuper.Tag = "Select this option to list all Super for Wages"
        Me.optSuper.Text = "&7 Super"
        Me.optSuper.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.optSuper.UseVisualStyleBackColor = False
        '
        'optdeduct
        '
        Me.optdeduct.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.optdeduct.AutoSize = True
        Me.optdeduct.BackColor = System.Drawing.Color.Transparent
        Me.optdeduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optdeduct.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.optdeduct.Location = New System.Drawing.Point(708, 504)
        Me.optdeduct.Name = "optdeduct"
        Me.optdeduct.Size = New System.Drawing.Size(97, 19)
        Me.optdeduct.TabIndex = 11
        Me.optdeduct.Tag = "Select this option to list all Deductions for Wages"
        Me.optdeduct.Text = "&6 Deductions"
        Me.optdeduct.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.optdeduct.UseVisualStyleBackColor = False
        '
        'optwages
        '
        Me.optwages.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.optwages.AutoSize = True
        Me.optwages.BackColor = System.Drawing.Color.Transparent
        Me.optwages.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optwages.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.optwages.Location = New System.Drawing.Point(708, 486)
        Me.optwages.Name = "optwages"
        Me.optwages.Size = New System.Drawing.Size(73, 19)
        Me.optwages.TabIndex = 10
        Me.optwages.Tag = "Select this option to list all Wages to Employees"
        Me.optwages.Text = "&5 Wages"
        Me.optwages.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.optwages.UseVisualStyleBackColor = False
        '
        'optAll
        '
        Me.optAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.optAll.AutoSize = True
        Me.optAll.BackColor = System.Drawing.Color.Transparent
        Me.optAll.Checked = True
        Me.optAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.optAll.Location = New System.Drawing.Point(568, 486)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(48, 19)
        Me.optAll.TabIndex = 6
        Me.optAll.TabStop = True
        Me.optAll.Tag = "Select this option to list all transactions "
        Me.optAll.Text = "&1 All"
        Me.optAll.UseVisualStyleBackColor = False
        '
        'Optdue
        '
        Me.Optdue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Optdue.AutoSize = True
        Me.Optdue.BackColor = System.Drawing.Color.Transparent
        Me.Optdue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optdue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Optdue.Location = New System.Drawing.Point(568, 503)
        Me.Optdue.Name = "Optdue"
        Me.Optdue.Size = New System.Drawing.Size(58, 19)
        Me.Optdue.TabIndex = 7
        Me.Optdue.Tag = "Select this option to list all due transactions "
        Me.Optdue.Text = "&2 Due"
        Me.Optdue.UseVisualStyleBackColor = False
        '
        'OptDueOverdue
        '
        Me.OptDueOverdue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OptDueOverdue.AutoSize = True
        Me.OptDueOverdue.BackColor = System.Drawing.Color.Transparent
        Me.OptDueOverdue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptDueOverdue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptDueOverdue.Location = New System.Drawing.Point(568, 539)
        Me.OptDueOverdue.Name = "OptDueOverdue"
        Me.OptDueOverdue.Size = New System.Drawing.Size(118, 19)
        Me.OptDueOverdue.TabIndex = 9
        Me.OptDueOverdue.Tag = "Select this option to list all due and overdue transactions "
        Me.OptDueOverdue.Text = "&4 Due && Overdue"
        Me.OptDueOverdue.UseVisualStyleBackColor = False
        '
        'OptOverdue
        '
        Me.OptOverdue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OptOverdue.AutoSize = True
        Me.OptOverdue.BackColor = System.Drawing.Color.Transparent
        Me.OptOverdue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptOverdue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptOverdue.Location = New System.Drawing.Point(568, 521)
        Me.OptOverdue.Name = "OptOverdue"
        Me.OptOverdue.Size = New System.Drawing.Size(81, 19)
        Me.OptOverdue.TabIndex = 8
        Me.OptOverdue.Tag = "Select this option to list all overdue  transactions "
        Me.OptOverdue.Text = "&3 Overdue"
        Me.OptOverdue.UseVisualStyleBackColor = False
        '
        'listBut
        '
        Me.listBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.listBut.BackColor = System.Drawing.Color.Transparent
        Me.listBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.listBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.listBut.FlatAppearance.BorderSize = 0
        Me.listBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.listBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.listBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listBut.Image = CType(resources.GetObject("listBut.Image"), System.Drawing.Image)
        Me.listBut.Location = New System.Drawing.Point(466, 489)
        Me.listBut.Name = "listBut"
        Me.listBut.Size = New System.Drawing.Size(86, 68)
        Me.listBut.TabIndex = 5
        Me.listBut.Tag = "Click to List all Creditors Bills"
        Me.listBut.Text = "&List All Bills"
        Me.listBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.listBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.listBut.UseCompatibleTextRendering = True
        Me.listBut.UseVisualStyleBackColor = False
        '
        'printBut
        '
        Me.printBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.printBut.BackColor = System.Drawing.Color.Transparent
        Me.printBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.printBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.printBut.FlatAppearance.BorderSize = 0
        Me.printBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.printBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printBut.Image = CType(resources.GetObject("printBut.Image"), System.Drawing.Image)
        Me.printBut.Location = New System.Drawing.Point(284, 489)
        Me.printBut.Name = "printBut"
        Me.printBut.Size = New System.Drawing.Size(86, 68)
        Me.printBut.TabIndex = 3
        Me.printBut.Tag = "Click to Print the Aging List. A sub set can be selected"
        Me.printBut.Text = "&Print Aged All / Selected"
        Me.printBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.printBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printBut.UseCompatibleTextRendering = True
        Me.printBut.UseVisualStyleBackColor = False
        '
        'supAddBut
        '
        Me.supAddBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.supAddBut.BackColor = System.Drawing.Color.Transparent
        Me.supAddBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.supAddBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.supAddBut.FlatAppearance.BorderSize = 0
        Me.supAddBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.supAddBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.supAddBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.supAddBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.supAddBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.supAddBut.Image = CType(resources.GetObject("supAddBut.Image"), System.Drawing.Image)
        Me.supAddBut.Location = New System.Drawing.Point(193, 489)
        Me.supAddBut.Name = "supAddBut"
        Me.supAddBut.Size = New System.Drawing.Size(86, 68)
        Me.supAddBut.TabIndex = 2
        Me.supAddBut.Tag = "Click to add Suppliers or transactions"
        Me.supAddBut.Text = "Suppliers && Add &Bills"
        Me.supAddBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.supAddBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.supAddBut.UseCompatibleTextRendering = True
        Me.supAddBut.UseVisualStyleBackColor = False
        '
        'paylistBut
        '
        Me.paylistBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.paylistBut.BackColor = System.Drawing.Color.Transparent
        Me.paylistBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.paylistBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.paylistBut.FlatAppearance.BorderSize = 0
        Me.paylistBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.paylistBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.paylistBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.paylistBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paylistBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.paylistBut.Image = CType(resources.GetObject("paylistBut.Image"), System.Drawing.Image)
        Me.paylistBut.Location = New System.Drawing.Point(102, 489)
        Me.paylistBut.Name = "paylistBut"
        Me.paylistBut.Size = New System.Drawing.Size(86, 68)
        Me.paylistBut.TabIndex = 1
        Me.paylistBut.Tag = "Click to List and or pay one selected Creditor"
        Me.paylistBut.Text = "Pa&y / List" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1 Selected"
        Me.paylistBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.paylistBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.paylistBut.UseCompatibleTextRendering = True
        Me.paylistBut.UseVisualStyleBackColor = False
        '
        'ExitAgeBut
        '
        Me.ExitAgeBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExitAgeBut.BackColor = System.Drawing.Color.Transparent
        Me.ExitAgeBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ExitAgeBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.ExitAgeBut.FlatAppearance.BorderSize = 0
        Me.ExitAgeBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitAgeBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.ExitAgeBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitAgeBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitAgeBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitAgeBut.Image = My.Resources.Resources.exit1
        Me.ExitAgeBut.Location = New System.Drawing.Point(11, 489)
        Me.ExitAgeBut.Name = "ExitAgeBut"
        Me.ExitAgeBut.Size = New System.Drawing.Size(86, 68)
        Me.ExitAgeBut.TabIndex = 0
        Me.ExitAgeBut.Tag = "Click to return to Creditors menu"
        Me.ExitAgeBut.Text = "E&xit"
        Me.ExitAgeBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ExitAgeBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ExitAgeBut.UseCompatibleTextRendering = True
        Me.ExitAgeBut.UseVisualStyleBackColor = False
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label28.BackColor = System.Drawing.Color.Magenta
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(659, 463)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(99, 21)
        Me.Label28.TabIndex = 47
        Me.Label28.Text = "Totals"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label29.BackColor = System.Drawing.Color.ForestGreen
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(7, 463)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(173, 21)
        Me.Label29.TabIndex = 46
        Me.Label29.Text = " Totals Aged      "
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label30
        '
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label30.BackColor = System.Drawing.Color.Red
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(179, 463)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(81, 21)
        Me.Label30.TabIndex = 45
        Me.Label30.Text = "Odue 30+"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label31.BackColor = System.Drawing.Color.Red
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(259, 463)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(81, 21)
        Me.Label31.TabIndex = 44
        Me.Label31.Text = "Odue 29 - 0"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label32
        '
        Me.Label32.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label32.BackColor = System.Drawing.Color.Black
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(339, 463)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(81, 21)
        Me.Label32.TabIndex = 43
        Me.Label32.Text = "Due 1 - 7"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label33.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(579, 463)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(81, 21)
        Me.Label33.TabIndex = 42
        Me.Label33.Text = "Wait 31 - 60"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label34
        '
        Me.Label34.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label34.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(499, 463)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(81, 21)
        Me.Label34.TabIndex = 41
        Me.Label34.Text = "Wait 15 - 30"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label35
        '
        Me.Label35.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label35.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(419, 463)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(81, 21)
        Me.Label35.TabIndex = 40
        Me.Label35.Text = "Wait 8 - 14"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Magenta
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(658, 7)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(97, 21)
        Me.Label25.TabIndex = 39
        Me.Label25.Text = "Totals"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.ForestGreen
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(7, 7)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(173, 21)
        Me.Label24.TabIndex = 38
        Me.Label24.Text = " Name / Company"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Red
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(178, 7)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(81, 21)
        Me.Label23.TabIndex = 37
        Me.Label23.Text = "Odue 30+"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Red
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(258, 7)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(81, 21)
        Me.Label22.TabIndex = 36
        Me.Label22.Text = "Odue 29 - 0"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Black
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(338, 7)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(81, 21)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "Due 1 - 7"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(578, 7)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(81, 21)
        Me.Label20.TabIndex = 34
        Me.Label20.Text = "Wait 31 - 60"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(498, 7)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(81, 21)
        Me.Label19.TabIndex = 33
        Me.Label19.Text = "Wait 15 - 30"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(418, 7)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(81, 21)
        Me.Label18.TabIndex = 32
        Me.Label18.Text = "Wait 8 - 14"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(186, 2)
        Me.Label17.TabIndex = 31
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.OliveDrab
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label14.Location = New System.Drawing.Point(912, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(2, 563)
        Me.Label14.TabIndex = 30
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.OliveDrab
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label15.Location = New System.Drawing.Point(2, 563)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(912, 2)
        Me.Label15.TabIndex = 29
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(367, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(433, 2)
        Me.Label12.TabIndex = 26
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(2, 565)
        Me.Label13.TabIndex = 25
        Me.Label13.Visible = False
        '
        'agelist
        '
        Me.agelist.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.agelist.BackColor = System.Drawing.Color.LightGray
        Me.agelist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.actcol, Me.namecol, Me.od30Col, Me.od29col, Me.due7col, Me.w14col, Me.w30col, Me.w60col, Me.totalcol, Me.creditCol})
        Me.agelist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.agelist.FullRowSelect = True
        Me.agelist.GridLines = True
        Me.agelist.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.agelist.HideSelection = False
        Me.agelist.Location = New System.Drawing.Point(7, 28)
        Me.agelist.Name = "agelist"
        Me.agelist.Size = New System.Drawing.Size(846, 435)
        Me.agelist.TabIndex = 12
        Me.agelist.UseCompatibleStateImageBehavior = False
        Me.agelist.View = System.Windows.Forms.View.Details
        Me.agelist.VirtualMode = True
        '
        'actcol
        '
        Me.actcol.Width = 0
        '
        'namecol
        '
        Me.namecol.Text = "     Name / Company"
        Me.namecol.Width = 170
        '
        'od30Col
        '
        Me.od30Col.Text = "Odue 30+"
        Me.od30Col.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.od30Col.Width = 80
        '
        'od29col
        '
        Me.od29col.Text = "odue 29-0"
        Me.od29col.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.od29col.Width = 80
        '
        'due7col
        '
        Me.due7col.Text = "Due 1-7"
        Me.due7col.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.due7col.Width = 80
        '
        'w14col
        '
        Me.w14col.Text = "Wait 8-14"
        Me.w14col.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.w14col.Width = 80
        '
        'w30col
        '
        Me.w30col.Text = "Wait 15-30"
        Me.w30col.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.w30col.Width = 80
        '
        'w60col
        '
        Me.w60col.Text = "Wait 31-60"
        Me.w60col.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.w60col.Width = 80
        '
        'totalcol
        '
        Me.totalcol.Text = "Totals"
        Me.totalcol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.totalcol.Width = 95
        '
        'creditCol
        '
        Me.creditCol.Text = "credit"
        Me.creditCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.creditCol.Width = 80
        '
        'Label44
        '
        Me.Label44.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label44.BackColor = System.Drawing.Color.ForestGreen
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(757, 463)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(95, 21)
        Me.Label44.TabIndex = 86
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.ForestGreen
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(754, 7)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(99, 21)
        Me.Label41.TabIndex = 85
        Me.Label41.Text = "Credit Limit"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'setupPanel
        '
        Me.setupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.setupPanel.BackgroundImage = CType(resources.GetObject("setupPanel.BackgroundImage"), System.Drawing.Image)
        Me.setupPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.setupPanel.Controls.Add(Me.FontCombo)
        Me.setupPanel.Controls.Add(Me.fontLabel)
        Me.setupPanel.Controls.Add(Me.abatypeCk)
        Me.setupPanel.Controls.Add(Me.PayTotWageCk)
        Me.setupPanel.Controls.Add(Me.PrintdisCk)
        Me.setupPanel.Controls.Add(Me.emailChk)
        Me.setupPanel.Controls.Add(Me.alineleftbox)
        Me.setupPanel.Controls.Add(Me.alinetopbox)
        Me.setupPanel.Controls.Add(Me.noteBox2)
        Me.setupPanel.Controls.Add(Me.noteBox1)
        Me.setupPanel.Controls.Add(Me.Label27)
        Me.setupPanel.Controls.Add(Me.Label26)
        Me.setupPanel.Controls.Add(Me.Label7)
        Me.setupPanel.Controls.Add(Me.Label6)
        Me.setupPanel.Controls.Add(Me.Label5)
        Me.setupPanel.Controls.Add(Me.Label4)
        Me.setupPanel.Controls.Add(Me.Label3)
        Me.setupPanel.Controls.Add(Me.Label2)
        Me.setupPanel.Controls.Add(Me.Label1)
        Me.setupPanel.Controls.Add(Me.LheadBut)
        Me.setupPanel.Controls.Add(Me.SmallOpt)
        Me.setupPanel.Controls.Add(Me.longOpt)
        Me.setupPanel.Controls.Add(Me.CutOpt)
        Me.setupPanel.Controls.Add(Me.StdOpt)
        Me.setupPanel.Controls.Add(Me.BlueChk)
        Me.setupPanel.Controls.Add(Me.boxsChk)
        Me.setupPanel.Controls.Add(Me.LHeadChk)
        Me.setupPanel.Controls.Add(Me.PictureBox5)
        Me.setupPanel.Controls.Add(Me.PictureBox4)
        Me.setupPanel.Controls.Add(Me.PictureBox3)
        Me.setupPanel.Controls.Add(Me.PictureBox2)
        Me.setupPanel.Location = New System.Drawing.Point(6, 98)
        Me.setupPanel.Name = "setupPanel"
        Me.setupPanel.Size = New System.Drawing.Size(895, 541)
        Me.setupPanel.TabIndex = 12
        Me.setupPanel.Visible = False
        '
        'FontCombo
        '
        Me.FontCombo.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FontCombo.FormattingEnabled = True
        Me.FontCombo.Items.AddRange(New Object() {"Times New Roman", "Arial", "Microsoft Sans Serif", "Segoe Marker", "Buxton Sketch", "Century gothic", "Berlin Sans FB"})
        Me.FontCombo.Location = New System.Drawing.Point(381, 216)
        Me.FontCombo.Name = "FontCombo"
        Me.FontCombo.Size = New System.Drawing.Size(160, 25)
        Me.FontCombo.TabIndex = 176
        Me.FontCombo.Tag = "Select the Std. Font for remittance print outs."
        '
        'fontLabel
        '
        Me.fontLabel.AutoSize = True
        Me.fontLabel.BackColor = System.Drawing.Color.Transparent
        Me.fontLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fontLabel.Location = New System.Drawing.Point(381, 200)
        Me.fontLabel.Name = "fontLabel"
        Me.fontLabel.Size = New System.Drawing.Size(150, 13)
        Me.fontLabel.TabIndex = 177
        Me.fontLabel.Text = "Remittance Form Printout Font"
        '
        'abatypeCk
        '
        Me.abatypeCk.AutoSize = True
        Me.abatypeCk.BackColor = System.Drawing.Color.Transparent
        Me.abatypeCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abatypeCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.abatypeCk.Location = New System.Drawing.Point(381, 171)
        Me.abatypeCk.Name = "abatypeCk"
        Me.abatypeCk.Size = New System.Drawing.Size(360, 19)
        Me.abatypeCk.TabIndex = 30
        Me.abatypeCk.Tag = "Click to change the type of ABA file to use"
        Me.abatypeCk.Text = "Tick ABA File type is type 1 code 53.  Untick for type 2 code 50 "
        Me.abatypeCk.UseVisualStyleBackColor = False
        '
        'PayTotWageCk
        '
        Me.PayTotWageCk.AutoSize = True
        Me.PayTotWageCk.BackColor = System.Drawing.Color.Transparent
        Me.PayTotWageCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayTotWageCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PayTotWageCk.Location = New System.Drawing.Point(381, 144)
        Me.PayTotWageCk.Name = "PayTotWageCk"
        Me.PayTotWageCk.Size = New System.Drawing.Size(334, 19)
        Me.PayTotWageCk.TabIndex = 29
        Me.PayTotWageCk.Tag = "Click to be able to pay wage transactions as one total not only multi transaction" & _
    "s. ( best is off )"
        Me.PayTotWageCk.Text = "( Off ) Allow &Wages to be paid as One or Multi transaction"
        Me.PayTotWageCk.UseVisualStyleBackColor = False
        '
        'PrintdisCk
        '
        Me.PrintdisCk.AutoSize = True
        Me.PrintdisCk.BackColor = System.Drawing.Color.Transparent
        Me.PrintdisCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintdisCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PrintdisCk.Location = New System.Drawing.Point(47, 220)
        Me.PrintdisCk.Name = "PrintdisCk"
        Me.PrintdisCk.Size = New System.Drawing.Size(252, 19)
        Me.PrintdisCk.TabIndex = 27
        Me.PrintdisCk.Tag = "Click to print Descriptions on the Remittance"
        Me.PrintdisCk.Text = "(On) &Print Descriptions on the Remittance"
        Me.PrintdisCk.UseVisualStyleBackColor = False
        '
        'emailChk
        '
        Me.emailChk.AutoSize = True
        Me.emailChk.BackColor = System.Drawing.Color.Transparent
        Me.emailChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emailChk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.emailChk.Location = New System.Drawing.Point(47, 144)
        Me.emailChk.Name = "emailChk"
        Me.emailChk.Size = New System.Drawing.Size(214, 19)
        Me.emailChk.TabIndex = 2
        Me.emailChk.Tag = "Click to use Microsoft Outlook to email rather than GarroNex internal emailer"
        Me.emailChk.Text = "&Email using Outlook not GarroNex "
        Me.emailChk.UseVisualStyleBackColor = False
        '
        'alineleftbox
        '
        Me.alineleftbox.Location = New System.Drawing.Point(48, 116)
        Me.alineleftbox.Name = "alineleftbox"
        Me.alineleftbox.Size = New System.Drawing.Size(50, 20)
        Me.alineleftbox.TabIndex = 7
        Me.alineleftbox.Tag = "Click to enter number of mm to print from the Left of the page for the start of p" & _
    "rinting "
        '
        'alinetopbox
        '
        Me.alinetopbox.Location = New System.Drawing.Point(48, 88)
        Me.alinetopbox.Name = "alinetopbox"
        Me.alinetopbox.Size = New System.Drawing.Size(50, 20)
        Me.alinetopbox.TabIndex = 6
        Me.alinetopbox.Tag = "Click to enter number of mm to print from the top of the page for the start of pr" & _
    "inting "
        '
        'noteBox2
        '
        Me.noteBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noteBox2.Location = New System.Drawing.Point(141, 60)
        Me.noteBox2.MaxLength = 60
        Me.noteBox2.Name = "noteBox2"
        Me.noteBox2.Size = New System.Drawing.Size(460, 21)
        Me.noteBox2.TabIndex = 1
        Me.noteBox2.Tag = "Cick to enter a 2nd message you would like to print on your remittance."
        '
        'noteBox1
        '
        Me.noteBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noteBox1.Location = New System.Drawing.Point(141, 31)
        Me.noteBox1.MaxLength = 60
        Me.noteBox1.Name = "noteBox1"
        Me.noteBox1.Size = New System.Drawing.Size(460, 21)
        Me.noteBox1.TabIndex = 0
        Me.noteBox1.Tag = "Cick to enter any message you would like to print on your remittance."
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(44, 61)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(103, 16)
        Me.Label27.TabIndex = 26
        Me.Label27.Text = "Message No 2."
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(44, 32)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(107, 16)
        Me.Label26.TabIndex = 25
        Me.Label26.Text = "Message No 1."
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(373, 2)
        Me.Label7.TabIndex = 24
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(554, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(338, 2)
        Me.Label6.TabIndex = 23
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(2, 539)
        Me.Label5.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Location = New System.Drawing.Point(893, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(2, 539)
        Me.Label4.TabIndex = 21
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label3.Location = New System.Drawing.Point(0, 539)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(895, 2)
        Me.Label3.TabIndex = 20
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(102, 117)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(185, 15)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "mm  Alignment from Left of page"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(101, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(186, 15)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "mm  Alignment from Top of page"
        '
        'LheadBut
        '
        Me.LheadBut.BackColor = System.Drawing.Color.Transparent
        Me.LheadBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.LheadBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.LheadBut.FlatAppearance.BorderSize = 0
        Me.LheadBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.LheadBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.LheadBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LheadBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LheadBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LheadBut.Image = CType(resources.GetObject("LheadBut.Image"), System.Drawing.Image)
        Me.LheadBut.Location = New System.Drawing.Point(635, 24)
        Me.LheadBut.Name = "LheadBut"
        Me.LheadBut.Size = New System.Drawing.Size(101, 70)
        Me.LheadBut.TabIndex = 12
        Me.LheadBut.Tag = "Click to show  and edit your letter head."
        Me.LheadBut.Text = "&Letter Head"
        Me.LheadBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LheadBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.LheadBut.UseVisualStyleBackColor = False
        '
        'SmallOpt
        '
        Me.SmallOpt.AutoSize = True
        Me.SmallOpt.BackColor = System.Drawing.Color.Transparent
        Me.SmallOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SmallOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SmallOpt.Location = New System.Drawing.Point(431, 247)
        Me.SmallOpt.Name = "SmallOpt"
        Me.SmallOpt.Size = New System.Drawing.Size(99, 19)
        Me.SmallOpt.TabIndex = 10
        Me.SmallOpt.Tag = "Select this option for the small  form layout"
        Me.SmallOpt.Text = "&2 Small Form"
        Me.SmallOpt.UseVisualStyleBackColor = False
        '
        'longOpt
        '
        Me.longOpt.AutoSize = True
        Me.longOpt.BackColor = System.Drawing.Color.Transparent
        Me.longOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.longOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.longOpt.Location = New System.Drawing.Point(620, 247)
        Me.longOpt.Name = "longOpt"
        Me.longOpt.Size = New System.Drawing.Size(95, 19)
        Me.longOpt.TabIndex = 11
        Me.longOpt.Tag = "Select this option for the long form layout"
        Me.longOpt.Text = "&3 Long Form"
        Me.longOpt.UseVisualStyleBackColor = False
        '
        'CutOpt
        '
        Me.CutOpt.AutoSize = True
        Me.CutOpt.BackColor = System.Drawing.Color.Transparent
        Me.CutOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CutOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CutOpt.Location = New System.Drawing.Point(244, 247)
        Me.CutOpt.Name = "CutOpt"
        Me.CutOpt.Size = New System.Drawing.Size(104, 19)
        Me.CutOpt.TabIndex = 9
        Me.CutOpt.Tag = "Select this option for the return slip form layout"
        Me.CutOpt.Text = "&1 Return Form"
        Me.CutOpt.UseVisualStyleBackColor = False
        '
        'StdOpt
        '
        Me.StdOpt.AutoSize = True
        Me.StdOpt.BackColor = System.Drawing.Color.Transparent
        Me.StdOpt.Checked = True
        Me.StdOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StdOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StdOpt.Location = New System.Drawing.Point(50, 247)
        Me.StdOpt.Name = "StdOpt"
        Me.StdOpt.Size = New System.Drawing.Size(117, 19)
        Me.StdOpt.TabIndex = 8
        Me.StdOpt.TabStop = True
        Me.StdOpt.Tag = "Select this option for the standard form layout"
        Me.StdOpt.Text = "&0 Standard Form"
        Me.StdOpt.UseVisualStyleBackColor = False
        '
        'BlueChk
        '
        Me.BlueChk.AutoSize = True
        Me.BlueChk.BackColor = System.Drawing.Color.Transparent
        Me.BlueChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BlueChk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BlueChk.Location = New System.Drawing.Point(237, 194)
        Me.BlueChk.Name = "BlueChk"
        Me.BlueChk.Size = New System.Drawing.Size(129, 19)
        Me.BlueChk.TabIndex = 5
        Me.BlueChk.Tag = "Click to print boxes in blue instead of black"
        Me.BlueChk.Text = "&Print Boxes in Blue"
        Me.BlueChk.UseVisualStyleBackColor = False
        '
        'boxsChk
        '
        Me.boxsChk.AutoSize = True
        Me.boxsChk.BackColor = System.Drawing.Color.Transparent
        Me.boxsChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxsChk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.boxsChk.Location = New System.Drawing.Point(47, 194)
        Me.boxsChk.Name = "boxsChk"
        Me.boxsChk.Size = New System.Drawing.Size(171, 19)
        Me.boxsChk.TabIndex = 4
        Me.boxsChk.Tag = "Click to print boxes if using plain white paper and not pre-printed forms"
        Me.boxsChk.Text = "Print &Boxes on Remittance"
        Me.boxsChk.UseVisualStyleBackColor = False
        '
        'LHeadChk
        '
        Me.LHeadChk.AutoSize = True
        Me.LHeadChk.BackColor = System.Drawing.Color.Transparent
        Me.LHeadChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LHeadChk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LHeadChk.Location = New System.Drawing.Point(47, 169)
        Me.LHeadChk.Name = "LHeadChk"
        Me.LHeadChk.Size = New System.Drawing.Size(201, 19)
        Me.LHeadChk.TabIndex = 3
        Me.LHeadChk.Tag = "Click to print the Letter Head on the Remittance Print out if you are not using yo" & _
    "ur own pre-printed Letter Heads"
        Me.LHeadChk.Text = "Print Letter &Head on Remittance"
        Me.LHeadChk.UseVisualStyleBackColor = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Location = New System.Drawing.Point(465, 283)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(168, 235)
        Me.PictureBox5.TabIndex = 3
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Location = New System.Drawing.Point(256, 283)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(168, 235)
        Me.PictureBox4.TabIndex = 2
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(674, 283)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(168, 235)
        Me.PictureBox3.TabIndex = 1
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(47, 283)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(168, 235)
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'contractorsetupPanel
        '
        Me.contractorsetupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.contractorsetupPanel.BackgroundImage = CType(resources.GetObject("contractorsetupPanel.BackgroundImage"), System.Drawing.Image)
        Me.contractorsetupPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.contractorsetupPanel.Controls.Add(Me.CrCk)
        Me.contractorsetupPanel.Controls.Add(Me.Label51)
        Me.contractorsetupPanel.Controls.Add(Me.yearCombo)
        Me.contractorsetupPanel.Controls.Add(Me.Label40)
        Me.contractorsetupPanel.Controls.Add(Me.phBox)
        Me.contractorsetupPanel.Controls.Add(Me.contactBox)
        Me.contractorsetupPanel.Controls.Add(Me.Label42)
        Me.contractorsetupPanel.Controls.Add(Me.pcodeBox)
        Me.contractorsetupPanel.Controls.Add(Me.stateBox)
        Me.contractorsetupPanel.Controls.Add(Me.CityBox)
        Me.contractorsetupPanel.Controls.Add(Me.Label39)
        Me.contractorsetupPanel.Controls.Add(Me.AddBox)
        Me.contractorsetupPanel.Controls.Add(Me.Label37)
        Me.contractorsetupPanel.Controls.Add(Me.BranchBox)
        Me.contractorsetupPanel.Controls.Add(Me.Label38)
        Me.contractorsetupPanel.Controls.Add(Me.ABNBox)
        Me.contractorsetupPanel.Controls.Add(Me.companybox)
        Me.contractorsetupPanel.Controls.Add(Me.contractorOKBut)
        Me.contractorsetupPanel.Controls.Add(Me.Label43)
        Me.contractorsetupPanel.Controls.Add(Me.Label52)
        Me.contractorsetupPanel.Controls.Add(Me.Label54)
        Me.contractorsetupPanel.Controls.Add(Me.Label55)
        Me.contractorsetupPanel.Controls.Add(Me.banklabel)
        Me.contractorsetupPanel.Controls.Add(Me.Label57)
        Me.contractorsetupPanel.Controls.Add(Me.Label58)
        Me.contractorsetupPanel.Controls.Add(Me.Label59)
        Me.contractorsetupPanel.Controls.Add(Me.Label60)
        Me.contractorsetupPanel.Location = New System.Drawing.Point(36, 101)
        Me.contractorsetupPanel.Name = "contractorsetupPanel"
        Me.contractorsetupPanel.Size = New System.Drawing.Size(717, 270)
        Me.contractorsetupPanel.TabIndex = 59
        Me.contractorsetupPanel.Visible = False
        '
        'CrCk
        '
        Me.CrCk.AutoSize = True
        Me.CrCk.BackColor = System.Drawing.Color.Transparent
        Me.CrCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CrCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CrCk.Location = New System.Drawing.Point(31, 232)
        Me.CrCk.Name = "CrCk"
        Me.CrCk.Size = New System.Drawing.Size(290, 20)
        Me.CrCk.TabIndex = 301
        Me.CrCk.TabStop = False
        Me.CrCk.Text = "Check only if CRLF is needed (default untick)"
        Me.CrCk.UseVisualStyleBackColor = False
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(598, 55)
        Me.Label51.Margin = New System.Windows.Forms.Padding(3)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(96, 22)
        Me.Label51.TabIndex = 300
        Me.Label51.Tag = ""
        Me.Label51.Text = "Set Tax Year"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'yearCombo
        '
        Me.yearCombo.DropDownHeight = 170
        Me.yearCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.yearCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yearCombo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.yearCombo.FormattingEnabled = True
        Me.yearCombo.IntegralHeight = False
        Me.yearCombo.Location = New System.Drawing.Point(598, 80)
        Me.yearCombo.Name = "yearCombo"
        Me.yearCombo.Size = New System.Drawing.Size(85, 24)
        Me.yearCombo.TabIndex = 299
        Me.yearCombo.Tag = "Select the Tax Year to see wages."
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(203, 22)
        Me.Label40.Margin = New System.Windows.Forms.Padding(3)
        Me.Label40.Name = "Label40"
        Me.Label40.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.Label40.Size = New System.Drawing.Size(281, 33)
        Me.Label40.TabIndex = 298
        Me.Label40.Tag = ""
        Me.Label40.Text = "Input Your Company Details"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'phBox
        '
        Me.phBox.BackColor = System.Drawing.Color.White
        Me.phBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.phBox.Location = New System.Drawing.Point(415, 198)
        Me.phBox.MaxLength = 12
        Me.phBox.Name = "phBox"
        Me.phBox.Size = New System.Drawing.Size(158, 22)
        Me.phBox.TabIndex = 8
        Me.phBox.Tag = "Enter the Employer Phone Number."
        '
        'contactBox
        '
        Me.contactBox.BackColor = System.Drawing.Color.White
        Me.contactBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.contactBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contactBox.Location = New System.Drawing.Point(84, 197)
        Me.contactBox.MaxLength = 23
        Me.contactBox.Name = "contactBox"
        Me.contactBox.Size = New System.Drawing.Size(280, 22)
        Me.contactBox.TabIndex = 7
        Me.contactBox.Tag = "Enter the contact persons name."
        Me.contactBox.Text = " "
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(29, 197)
        Me.Label42.Margin = New System.Windows.Forms.Padding(3)
        Me.Label42.Name = "Label42"
        Me.Label42.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Label42.Size = New System.Drawing.Size(63, 22)
        Me.Label42.TabIndex = 295
        Me.Label42.Tag = ""
        Me.Label42.Text = "Contact"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pcodeBox
        '
        Me.pcodeBox.BackColor = System.Drawing.Color.White
        Me.pcodeBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pcodeBox.Location = New System.Drawing.Point(517, 168)
        Me.pcodeBox.MaxLength = 4
        Me.pcodeBox.Name = "pcodeBox"
        Me.pcodeBox.Size = New System.Drawing.Size(56, 22)
        Me.pcodeBox.TabIndex = 6
        Me.pcodeBox.Tag = "Enter the Employer Post code."
        '
        'stateBox
        '
        Me.stateBox.BackColor = System.Drawing.Color.White
        Me.stateBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.stateBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stateBox.Location = New System.Drawing.Point(415, 167)
        Me.stateBox.MaxLength = 3
        Me.stateBox.Name = "stateBox"
        Me.stateBox.Size = New System.Drawing.Size(44, 22)
        Me.stateBox.TabIndex = 5
        Me.stateBox.Tag = "Enter the Employer State  EG:   NSW, WA, VIC ...."
        '
        'CityBox
        '
        Me.CityBox.BackColor = System.Drawing.Color.White
        Me.CityBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CityBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CityBox.Location = New System.Drawing.Point(63, 167)
        Me.CityBox.MaxLength = 26
        Me.CityBox.Name = "CityBox"
        Me.CityBox.Size = New System.Drawing.Size(306, 22)
        Me.CityBox.TabIndex = 4
        Me.CityBox.Tag = "Enter the city and or suburb or town."
        Me.CityBox.Text = " "
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(29, 167)
        Me.Label39.Margin = New System.Windows.Forms.Padding(3)
        Me.Label39.Name = "Label39"
        Me.Label39.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Label39.Size = New System.Drawing.Size(63, 22)
        Me.Label39.TabIndex = 289
        Me.Label39.Tag = ""
        Me.Label39.Text = "City"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddBox
        '
        Me.AddBox.BackColor = System.Drawing.Color.White
        Me.AddBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.AddBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddBox.Location = New System.Drawing.Point(89, 138)
        Me.AddBox.MaxLength = 76
        Me.AddBox.Name = "AddBox"
        Me.AddBox.Size = New System.Drawing.Size(484, 22)
        Me.AddBox.TabIndex = 3
        Me.AddBox.Tag = "Enter the number and street address."
        Me.AddBox.Text = " "
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(29, 138)
        Me.Label37.Margin = New System.Windows.Forms.Padding(3)
        Me.Label37.Name = "Label37"
        Me.Label37.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Label37.Size = New System.Drawing.Size(63, 22)
        Me.Label37.TabIndex = 287
        Me.Label37.Tag = ""
        Me.Label37.Text = "Address"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BranchBox
        '
        Me.BranchBox.BackColor = System.Drawing.Color.White
        Me.BranchBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BranchBox.Location = New System.Drawing.Point(517, 109)
        Me.BranchBox.MaxLength = 3
        Me.BranchBox.Name = "BranchBox"
        Me.BranchBox.Size = New System.Drawing.Size(56, 22)
        Me.BranchBox.TabIndex = 2
        Me.BranchBox.Tag = "Enter the Employer ABN Branch Number."
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(405, 110)
        Me.Label38.Margin = New System.Windows.Forms.Padding(3)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(110, 22)
        Me.Label38.TabIndex = 284
        Me.Label38.Tag = ""
        Me.Label38.Text = "Branch Number"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ABNBox
        '
        Me.ABNBox.BackColor = System.Drawing.Color.White
        Me.ABNBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ABNBox.Location = New System.Drawing.Point(227, 109)
        Me.ABNBox.MaxLength = 11
        Me.ABNBox.Name = "ABNBox"
        Me.ABNBox.Size = New System.Drawing.Size(168, 22)
        Me.ABNBox.TabIndex = 1
        Me.ABNBox.Tag = "Enter the Employer ABN or Withholding  Number."
        '
        'companybox
        '
        Me.companybox.BackColor = System.Drawing.Color.White
        Me.companybox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.companybox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.companybox.Location = New System.Drawing.Point(30, 80)
        Me.companybox.MaxLength = 76
        Me.companybox.Name = "companybox"
        Me.companybox.Size = New System.Drawing.Size(543, 22)
        Me.companybox.TabIndex = 0
        Me.companybox.Tag = "Enter company name on the Activity Statement"
        Me.companybox.Text = " "
        '
        'contractorOKBut
        '
        Me.contractorOKBut.BackColor = System.Drawing.Color.Transparent
        Me.contractorOKBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.contractorOKBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.contractorOKBut.FlatAppearance.BorderSize = 0
        Me.contractorOKBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.contractorOKBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.contractorOKBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.contractorOKBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contractorOKBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.contractorOKBut.Image = CType(resources.GetObject("contractorOKBut.Image"), System.Drawing.Image)
        Me.contractorOKBut.Location = New System.Drawing.Point(592, 150)
        Me.contractorOKBut.Name = "contractorOKBut"
        Me.contractorOKBut.Size = New System.Drawing.Size(91, 70)
        Me.contractorOKBut.TabIndex = 9
        Me.contractorOKBut.Tag = "Click to return to Wages main menu."
        Me.contractorOKBut.Text = "&Ok Save"
        Me.contractorOKBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.contractorOKBut.UseVisualStyleBackColor = False
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.White
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label43.Location = New System.Drawing.Point(2, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(713, 2)
        Me.Label43.TabIndex = 24
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.White
        Me.Label52.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label52.Location = New System.Drawing.Point(0, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(2, 268)
        Me.Label52.TabIndex = 22
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label54.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label54.Location = New System.Drawing.Point(715, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(2, 268)
        Me.Label54.TabIndex = 21
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label55.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label55.Location = New System.Drawing.Point(0, 268)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(717, 2)
        Me.Label55.TabIndex = 20
        '
        'banklabel
        '
        Me.banklabel.BackColor = System.Drawing.Color.Transparent
        Me.banklabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.banklabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.banklabel.Location = New System.Drawing.Point(27, 61)
        Me.banklabel.Margin = New System.Windows.Forms.Padding(3)
        Me.banklabel.Name = "banklabel"
        Me.banklabel.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.banklabel.Size = New System.Drawing.Size(281, 22)
        Me.banklabel.TabIndex = 281
        Me.banklabel.Tag = ""
        Me.banklabel.Text = "Company  Name on Activity Statements"
        Me.banklabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label57.Location = New System.Drawing.Point(23, 109)
        Me.Label57.Margin = New System.Windows.Forms.Padding(3)
        Me.Label57.Name = "Label57"
        Me.Label57.Padding = New System.Windows.Forms.Padding(5, 3, 1, 3)
        Me.Label57.Size = New System.Drawing.Size(203, 25)
        Me.Label57.TabIndex = 283
        Me.Label57.Tag = "Description of transaction"
        Me.Label57.Text = "ABN or WPN  for paying wages"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label58.Location = New System.Drawing.Point(378, 168)
        Me.Label58.Margin = New System.Windows.Forms.Padding(3)
        Me.Label58.Name = "Label58"
        Me.Label58.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Label58.Size = New System.Drawing.Size(63, 22)
        Me.Label58.TabIndex = 292
        Me.Label58.Tag = ""
        Me.Label58.Text = "State"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label59.Location = New System.Drawing.Point(470, 169)
        Me.Label59.Margin = New System.Windows.Forms.Padding(3)
        Me.Label59.Name = "Label59"
        Me.Label59.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Label59.Size = New System.Drawing.Size(63, 22)
        Me.Label59.TabIndex = 293
        Me.Label59.Tag = ""
        Me.Label59.Text = "Pcode"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label60.Location = New System.Drawing.Point(371, 199)
        Me.Label60.Margin = New System.Windows.Forms.Padding(3)
        Me.Label60.Name = "Label60"
        Me.Label60.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Label60.Size = New System.Drawing.Size(63, 22)
        Me.Label60.TabIndex = 297
        Me.Label60.Tag = ""
        Me.Label60.Text = "Phone"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'topbarPanel
        '
        Me.topbarPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topbarPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.topbarPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topbarPanel.Controls.Add(Me.topbutpanel)
        Me.topbarPanel.Controls.Add(Me.biznamelabel)
        Me.topbarPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topbarPanel.Location = New System.Drawing.Point(0, 0)
        Me.topbarPanel.Name = "topbarPanel"
        Me.topbarPanel.Size = New System.Drawing.Size(914, 48)
        Me.topbarPanel.TabIndex = 57
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.LightGray
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(786, 9)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(116, 28)
        Me.topbutpanel.TabIndex = 55
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.helpBut.BackgroundImage = CType(resources.GetObject("helpBut.BackgroundImage"), System.Drawing.Image)
        Me.helpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.helpBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.helpBut.FlatAppearance.BorderSize = 0
        Me.helpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.helpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.helpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpBut.ForeColor = System.Drawing.Color.White
        Me.helpBut.Location = New System.Drawing.Point(1, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 22
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click to view help files."
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'tmaxbut
        '
        Me.tmaxbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tmaxbut.BackColor = System.Drawing.Color.Blue
        Me.tmaxbut.BackgroundImage = CType(resources.GetObject("tmaxbut.BackgroundImage"), System.Drawing.Image)
        Me.tmaxbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tmaxbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.tmaxbut.FlatAppearance.BorderSize = 0
        Me.tmaxbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.tmaxbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tmaxbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tmaxbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmaxbut.ForeColor = System.Drawing.Color.White
        Me.tmaxbut.Location = New System.Drawing.Point(59, 0)
        Me.tmaxbut.Margin = New System.Windows.Forms.Padding(0)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.TabIndex = 21
        Me.tmaxbut.TabStop = False
        Me.tmaxbut.Tag = "Click to re-size window."
        Me.tmaxbut.UseVisualStyleBackColor = False
        '
        'texitbut
        '
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = My.Resources.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.Dock = System.Windows.Forms.DockStyle.Right
        Me.texitbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(88, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 19
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to exit Creditors"
        Me.texitbut.Text = "      X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'Tminbut
        '
        Me.Tminbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.BackgroundImage = CType(resources.GetObject("Tminbut.BackgroundImage"), System.Drawing.Image)
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Tminbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(30, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 20
        Me.Tminbut.TabStop = False
        Me.Tminbut.Tag = "Click to minimize to toolbar."
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'biznamelabel
        '
        Me.biznamelabel.BackColor = System.Drawing.Color.Transparent
        Me.biznamelabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.biznamelabel.Font = New System.Drawing.Font("Times New Roman", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.biznamelabel.ForeColor = System.Drawing.Color.Indigo
        Me.biznamelabel.Location = New System.Drawing.Point(0, 0)
        Me.biznamelabel.Margin = New System.Windows.Forms.Padding(0)
        Me.biznamelabel.Name = "biznamelabel"
        Me.biznamelabel.Size = New System.Drawing.Size(914, 48)
        Me.biznamelabel.TabIndex = 6
        Me.biznamelabel.Text = "GarroNex Software"
        Me.biznamelabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botpanel
        '
        Me.botpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.botpanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botpanel.Controls.Add(Me.botdatepan)
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 647)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(914, 38)
        Me.botpanel.TabIndex = 10
        '
        'botdatepan
        '
        Me.botdatepan.BackColor = System.Drawing.Color.Transparent
        Me.botdatepan.ForeColor = System.Drawing.Color.Indigo
        Me.botdatepan.Location = New System.Drawing.Point(601, 11)
        Me.botdatepan.Name = "botdatepan"
        Me.botdatepan.Size = New System.Drawing.Size(209, 16)
        Me.botdatepan.TabIndex = 1
        Me.botdatepan.Text = "Label3"
        Me.botdatepan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.Location = New System.Drawing.Point(17, 11)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(572, 16)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Tag = "GarroNex Software  0400000000    info@support.example"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'credform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(914, 685)
        Me.ControlBox = False
        Me.Controls.Add(Me.amainpanel)
        Me.Controls.Add(Me.setupPanel)
        Me.Controls.Add(Me.agePanel)
        Me.Controls.Add(Me.contractorsetupPanel)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.topbarPanel)
        Me.Controls.Add(Me.botpanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(930, 1024)
        Me.MinimumSize = New System.Drawing.Size(160, 200)
        Me.Name = "credform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "794, 719"
        Me.Text = "Form1"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.amainpanel.ResumeLayout(False)
        Me.amainpanel.PerformLayout()
        Me.menupanel.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.agePanel.ResumeLayout(False)
        Me.agePanel.PerformLayout()
        Me.scrollPanel.ResumeLayout(False)
        Me.setupPanel.ResumeLayout(False)
        Me.setupPanel.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.contractorsetupPanel.ResumeLayout(False)
        Me.contractorsetupPanel.PerformLayout()
        Me.topbarPanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.botpanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
