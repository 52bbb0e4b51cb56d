Partial Class wageform
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.newfilepanel = New System.Windows.Forms.Panel()
        Me.amainpanel = New System.Windows.Forms.Panel()
        Me.asetupPanel = New System.Windows.Forms.Panel()
        Me.acopypanel = New System.Windows.Forms.Panel()
        Me.buttonPanel = New System.Windows.Forms.Panel()
        Me.topbarPanel = New System.Windows.Forms.Panel()
        Me.botpanel = New System.Windows.Forms.Panel()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.C1Spell1 = New C1.Win.C1Spell.C1Spell()
        Me.biznamelabel = New System.Windows.Forms.Label()
        Me.VerLabel = New System.Windows.Forms.Label()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.mainbut = New System.Windows.Forms.Button()
        Me.setupBut = New System.Windows.Forms.Button()
        Me.ageBut = New System.Windows.Forms.Button()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.botdatepan = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Selectbut = New System.Windows.Forms.Button()
        Me.PayRunbut = New System.Windows.Forms.Button()
        Me.listPaysBut = New System.Windows.Forms.Button()
        Me.listLastYearBut = New System.Windows.Forms.Button()
        Me.holidayBut = New System.Windows.Forms.Button()
        Me.PortalBUT = New System.Windows.Forms.Button()
        Me.mainExitbut = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.iconPanel = New System.Windows.Forms.Panel()
        Me.abkbut = New System.Windows.Forms.Button()
        Me.Credbut = New System.Windows.Forms.Button()
        Me.invbut = New System.Windows.Forms.Button()
        Me.ordbut = New System.Windows.Forms.Button()
        Me.stockbut = New System.Windows.Forms.Button()
        Me.pointbut = New System.Windows.Forms.Button()
        Me.phonebut = New System.Windows.Forms.Button()
        Me.diraybut = New System.Windows.Forms.Button()
        Me.lettbut = New System.Windows.Forms.Button()
        Me.calcubut = New System.Windows.Forms.Button()
        Me.memoBut = New System.Windows.Forms.Button()
        Me.menuBut = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.companybox = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ABNBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BranchBox = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.AddBox = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.CityBox = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.stateBox = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.pcodeBox = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.contactBox = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.phBox = New System.Windows.Forms.TextBox()
        Me.EmLabel = New System.Windows.Forms.Label()
        Me.EmailBox = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dayCombo = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.SuperConBox = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.FBTGrossUpBox = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.FBTfreeBox = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.LLTresholdbox = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.lslyearsBox = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TaxCredBut = New System.Windows.Forms.Button()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TaxCatBox = New System.Windows.Forms.TextBox()
        Me.listCatBut = New System.Windows.Forms.Button()
        Me.banklabel = New System.Windows.Forms.Label()
        Me.taxBankCombo = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.taxReferBox = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.alinetopbox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.alineleftbox = New System.Windows.Forms.TextBox()
        Me.printheadCk = New System.Windows.Forms.CheckBox()
        Me.printBoxsCk = New System.Windows.Forms.CheckBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.payTaxCk = New System.Windows.Forms.CheckBox()
        Me.PayWageCk = New System.Windows.Forms.CheckBox()
        Me.PaySuperCk = New System.Windows.Forms.CheckBox()
        Me.PayAjtCk = New System.Windows.Forms.CheckBox()
        Me.setupOkBut = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.delfilebut = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.mediBut = New System.Windows.Forms.Button()
        Me.scaleLabel = New System.Windows.Forms.Label()
        Me.scalePanel = New System.Windows.Forms.Panel()
        Me.EditBox = New System.Windows.Forms.TextBox()
        Me.LabelMAIN = New System.Windows.Forms.Label()
        Me.LabelA = New System.Windows.Forms.Label()
        Me.LabelB = New System.Windows.Forms.Label()
        Me.row1_0 = New System.Windows.Forms.Label()
        Me.row2_0 = New System.Windows.Forms.Label()
        Me.row3_0 = New System.Windows.Forms.Label()
        Me.row1_1 = New System.Windows.Forms.Label()
        Me.row2_1 = New System.Windows.Forms.Label()
        Me.row3_1 = New System.Windows.Forms.Label()
        Me.row1_2 = New System.Windows.Forms.Label()
        Me.row2_2 = New System.Windows.Forms.Label()
        Me.row3_2 = New System.Windows.Forms.Label()
        Me.row1_3 = New System.Windows.Forms.Label()
        Me.row2_3 = New System.Windows.Forms.Label()
        Me.row3_3 = New System.Windows.Forms.Label()
        Me.row1_4 = New System.Windows.Forms.Label()
        Me.row2_4 = New System.Windows.Forms.Label()
        Me.row3_4 = New System.Windows.Forms.Label()
        Me.row1_5 = New System.Windows.Forms.Label()
        Me.row2_5 = New System.Windows.Forms.Label()
        Me.row3_5 = New System.Windows.Forms.Label()
        Me.row1_6 = New System.Windows.Forms.Label()
        Me.row2_6 = New System.Windows.Forms.Label()
        Me.row3_6 = New System.Windows.Forms.Label()
        Me.row1_7 = New System.Windows.Forms.Label()
        Me.row2_7 = New System.Windows.Forms.Label()
        Me.row3_7 = New System.Windows.Forms.Label()
        Me.row1_8 = New System.Windows.Forms.Label()
        Me.row2_8 = New System.Windows.Forms.Label()
        Me.row3_8 = New System.Windows.Forms.Label()
        Me.row1_9 = New System.Windows.Forms.Label()
        Me.row2_9 = New System.Windows.Forms.Label()
        Me.row3_9 = New System.Windows.Forms.Label()
        Me.row1_10 = New System.Windows.Forms.Label()
        Me.row2_10 = New System.Windows.Forms.Label()
        Me.row3_10 = New System.Windows.Forms.Label()
        Me.row1_11 = New System.Windows.Forms.Label()
        Me.row2_11 = New System.Windows.Forms.Label()
        Me.row3_11 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.savescaleBut = New System.Windows.Forms.Button()
        Me.savemedicareBut = New System.Windows.Forms.Button()
        Me.scale4Panel = New System.Windows.Forms.Panel()
        Me.Scale4Label = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Tax4Box1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.tax4Box2 = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Tax4box3 = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.savescale4But = New System.Windows.Forms.Button()
        Me.Panelmed = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.but1004 = New System.Windows.Forms.Button()
        Me.But2173 = New System.Windows.Forms.Button()
        Me.terminationBut = New System.Windows.Forms.Button()
        Me.ButNat1013 = New System.Windows.Forms.Button()
        Me.ButNat1005 = New System.Windows.Forms.Button()
        Me.alltablebut = New System.Windows.Forms.Button()
        Me.allowtablebut = New System.Windows.Forms.Button()
        Me.nat4466but = New System.Windows.Forms.Button()
        Me.WorkingHolBut = New System.Windows.Forms.Button()
        Me.copyExitBut = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.newlabel = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.NewfileBox = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.newOkBut = New System.Windows.Forms.Button()
        Me.renameBut = New System.Windows.Forms.Button()
        Me.newexitbut = New System.Windows.Forms.Button()
        Me.newfilepanel.SuspendLayout()
        Me.amainpanel.SuspendLayout()
        Me.asetupPanel.SuspendLayout()
        Me.acopypanel.SuspendLayout()
        Me.buttonPanel.SuspendLayout()
        Me.topbarPanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.iconPanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.scalePanel.SuspendLayout()
        Me.scale4Panel.SuspendLayout()
        Me.Panelmed.SuspendLayout()
        Me.SuspendLayout()
        '
        'newfilepanel
        '
        Me.newfilepanel.Controls.Add(Me.Label18)
        Me.newfilepanel.Controls.Add(Me.Label19)
        Me.newfilepanel.Controls.Add(Me.Label20)
        Me.newfilepanel.Controls.Add(Me.Label21)
        Me.newfilepanel.Controls.Add(Me.newlabel)
        Me.newfilepanel.Controls.Add(Me.Label22)
        Me.newfilepanel.Controls.Add(Me.NewfileBox)
        Me.newfilepanel.Controls.Add(Me.Label23)
        Me.newfilepanel.Controls.Add(Me.Label24)
        Me.newfilepanel.Controls.Add(Me.Label28)
        Me.newfilepanel.Controls.Add(Me.newOkBut)
        Me.newfilepanel.Controls.Add(Me.renameBut)
        Me.newfilepanel.Controls.Add(Me.newexitbut)
        Me.newfilepanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.newfilepanel.Visible = False
        Me.newfilepanel.Location = New System.Drawing.Point(210, 130)
        Me.newfilepanel.Name = "newfilepanel"
        Me.newfilepanel.Size = New System.Drawing.Size(300, 150)
        Me.newfilepanel.TabIndex = 0
        '
        'amainpanel
        '
        Me.amainpanel.Controls.Add(Me.Label8)
        Me.amainpanel.Controls.Add(Me.Label9)
        Me.amainpanel.Controls.Add(Me.Label10)
        Me.amainpanel.Controls.Add(Me.Label11)
        Me.amainpanel.Controls.Add(Me.Selectbut)
        Me.amainpanel.Controls.Add(Me.PayRunbut)
        Me.amainpanel.Controls.Add(Me.listPaysBut)
        Me.amainpanel.Controls.Add(Me.listLastYearBut)
        Me.amainpanel.Controls.Add(Me.holidayBut)
        Me.amainpanel.Controls.Add(Me.PortalBUT)
        Me.amainpanel.Controls.Add(Me.mainExitbut)
        Me.amainpanel.Controls.Add(Me.PictureBox1)
        Me.amainpanel.Controls.Add(Me.iconPanel)
        Me.amainpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.amainpanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.amainpanel.Location = New System.Drawing.Point(0, 88)
        Me.amainpanel.Name = "amainpanel"
        Me.amainpanel.Size = New System.Drawing.Size(714, 435)
        Me.amainpanel.TabIndex = 1
        '
        'asetupPanel
        '
        Me.asetupPanel.Controls.Add(Me.Label3)
        Me.asetupPanel.Controls.Add(Me.companybox)
        Me.asetupPanel.Controls.Add(Me.Label4)
        Me.asetupPanel.Controls.Add(Me.ABNBox)
        Me.asetupPanel.Controls.Add(Me.Label5)
        Me.asetupPanel.Controls.Add(Me.BranchBox)
        Me.asetupPanel.Controls.Add(Me.Label16)
        Me.asetupPanel.Controls.Add(Me.AddBox)
        Me.asetupPanel.Controls.Add(Me.Label26)
        Me.asetupPanel.Controls.Add(Me.CityBox)
        Me.asetupPanel.Controls.Add(Me.Label39)
        Me.asetupPanel.Controls.Add(Me.stateBox)
        Me.asetupPanel.Controls.Add(Me.Label40)
        Me.asetupPanel.Controls.Add(Me.pcodeBox)
        Me.asetupPanel.Controls.Add(Me.Label41)
        Me.asetupPanel.Controls.Add(Me.contactBox)
        Me.asetupPanel.Controls.Add(Me.Label42)
        Me.asetupPanel.Controls.Add(Me.phBox)
        Me.asetupPanel.Controls.Add(Me.EmLabel)
        Me.asetupPanel.Controls.Add(Me.EmailBox)
        Me.asetupPanel.Controls.Add(Me.Label6)
        Me.asetupPanel.Controls.Add(Me.dayCombo)
        Me.asetupPanel.Controls.Add(Me.Label47)
        Me.asetupPanel.Controls.Add(Me.SuperConBox)
        Me.asetupPanel.Controls.Add(Me.Label44)
        Me.asetupPanel.Controls.Add(Me.FBTGrossUpBox)
        Me.asetupPanel.Controls.Add(Me.Label45)
        Me.asetupPanel.Controls.Add(Me.FBTfreeBox)
        Me.asetupPanel.Controls.Add(Me.Label46)
        Me.asetupPanel.Controls.Add(Me.LLTresholdbox)
        Me.asetupPanel.Controls.Add(Me.Label52)
        Me.asetupPanel.Controls.Add(Me.lslyearsBox)
        Me.asetupPanel.Controls.Add(Me.Panel1)
        Me.asetupPanel.Controls.Add(Me.Label48)
        Me.asetupPanel.Controls.Add(Me.Label49)
        Me.asetupPanel.Controls.Add(Me.TaxCredBut)
        Me.asetupPanel.Controls.Add(Me.Label51)
        Me.asetupPanel.Controls.Add(Me.TaxCatBox)
        Me.asetupPanel.Controls.Add(Me.listCatBut)
        Me.asetupPanel.Controls.Add(Me.banklabel)
        Me.asetupPanel.Controls.Add(Me.taxBankCombo)
        Me.asetupPanel.Controls.Add(Me.Label50)
        Me.asetupPanel.Controls.Add(Me.taxReferBox)
        Me.asetupPanel.Controls.Add(Me.Label53)
        Me.asetupPanel.Controls.Add(Me.Label1)
        Me.asetupPanel.Controls.Add(Me.alinetopbox)
        Me.asetupPanel.Controls.Add(Me.Label2)
        Me.asetupPanel.Controls.Add(Me.alineleftbox)
        Me.asetupPanel.Controls.Add(Me.printheadCk)
        Me.asetupPanel.Controls.Add(Me.printBoxsCk)
        Me.asetupPanel.Controls.Add(Me.Label54)
        Me.asetupPanel.Controls.Add(Me.payTaxCk)
        Me.asetupPanel.Controls.Add(Me.PayWageCk)
        Me.asetupPanel.Controls.Add(Me.PaySuperCk)
        Me.asetupPanel.Controls.Add(Me.PayAjtCk)
        Me.asetupPanel.Controls.Add(Me.setupOkBut)
        Me.asetupPanel.Controls.Add(Me.Button8)
        Me.asetupPanel.Controls.Add(Me.delfilebut)
        Me.asetupPanel.Controls.Add(Me.Label7)
        Me.asetupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.asetupPanel.Visible = False
        Me.asetupPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.asetupPanel.Location = New System.Drawing.Point(0, 88)
        Me.asetupPanel.Name = "asetupPanel"
        Me.asetupPanel.Size = New System.Drawing.Size(714, 435)
        Me.asetupPanel.TabIndex = 2
        '
        'acopypanel
        '
        Me.acopypanel.Controls.Add(Me.Label12)
        Me.acopypanel.Controls.Add(Me.Button1)
        Me.acopypanel.Controls.Add(Me.Button2)
        Me.acopypanel.Controls.Add(Me.Button3)
        Me.acopypanel.Controls.Add(Me.Button4)
        Me.acopypanel.Controls.Add(Me.Button5)
        Me.acopypanel.Controls.Add(Me.Button6)
        Me.acopypanel.Controls.Add(Me.Button7)
        Me.acopypanel.Controls.Add(Me.mediBut)
        Me.acopypanel.Controls.Add(Me.scaleLabel)
        Me.acopypanel.Controls.Add(Me.scalePanel)
        Me.acopypanel.Controls.Add(Me.savescaleBut)
        Me.acopypanel.Controls.Add(Me.savemedicareBut)
        Me.acopypanel.Controls.Add(Me.scale4Panel)
        Me.acopypanel.Controls.Add(Me.Panelmed)
        Me.acopypanel.Controls.Add(Me.but1004)
        Me.acopypanel.Controls.Add(Me.But2173)
        Me.acopypanel.Controls.Add(Me.terminationBut)
        Me.acopypanel.Controls.Add(Me.ButNat1013)
        Me.acopypanel.Controls.Add(Me.ButNat1005)
        Me.acopypanel.Controls.Add(Me.alltablebut)
        Me.acopypanel.Controls.Add(Me.allowtablebut)
        Me.acopypanel.Controls.Add(Me.nat4466but)
        Me.acopypanel.Controls.Add(Me.WorkingHolBut)
        Me.acopypanel.Controls.Add(Me.copyExitBut)
        Me.acopypanel.Controls.Add(Me.Label15)
        Me.acopypanel.Controls.Add(Me.Label17)
        Me.acopypanel.Controls.Add(Me.Label32)
        Me.acopypanel.Controls.Add(Me.Label38)
        Me.acopypanel.Controls.Add(Me.Label55)
        Me.acopypanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.acopypanel.Visible = False
        Me.acopypanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.acopypanel.Location = New System.Drawing.Point(0, 88)
        Me.acopypanel.Name = "acopypanel"
        Me.acopypanel.Size = New System.Drawing.Size(714, 435)
        Me.acopypanel.TabIndex = 3
        '
        'buttonPanel
        '
        Me.buttonPanel.Controls.Add(Me.mainbut)
        Me.buttonPanel.Controls.Add(Me.setupBut)
        Me.buttonPanel.Controls.Add(Me.ageBut)
        Me.buttonPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.buttonPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.buttonPanel.Location = New System.Drawing.Point(0, 40)
        Me.buttonPanel.Name = "buttonPanel"
        Me.buttonPanel.Size = New System.Drawing.Size(714, 48)
        Me.buttonPanel.TabIndex = 4
        '
        'topbarPanel
        '
        Me.topbarPanel.Controls.Add(Me.biznamelabel)
        Me.topbarPanel.Controls.Add(Me.VerLabel)
        Me.topbarPanel.Controls.Add(Me.topbutpanel)
        Me.topbarPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topbarPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topbarPanel.Location = New System.Drawing.Point(0, 0)
        Me.topbarPanel.Name = "topbarPanel"
        Me.topbarPanel.Size = New System.Drawing.Size(714, 40)
        Me.topbarPanel.TabIndex = 5
        '
        'botpanel
        '
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Controls.Add(Me.botdatepan)
        Me.botpanel.Controls.Add(Me.Panel2)
        Me.botpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 523)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(714, 38)
        Me.botpanel.TabIndex = 6
        '
        'SaveFileDialog
        '
        '
        'C1Spell1
        '
        '
        'biznamelabel
        '
        Me.biznamelabel.BackColor = System.Drawing.Color.Transparent
        Me.biznamelabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.biznamelabel.ForeColor = System.Drawing.Color.Indigo
        Me.biznamelabel.Location = New System.Drawing.Point(8, 4)
        Me.biznamelabel.Name = "biznamelabel"
        Me.biznamelabel.Size = New System.Drawing.Size(420, 32)
        Me.biznamelabel.TabIndex = 0
        Me.biznamelabel.Text = "Wages"
        '
        'VerLabel
        '
        Me.VerLabel.BackColor = System.Drawing.Color.Transparent
        Me.VerLabel.ForeColor = System.Drawing.Color.Indigo
        Me.VerLabel.Location = New System.Drawing.Point(440, 14)
        Me.VerLabel.Name = "VerLabel"
        Me.VerLabel.Size = New System.Drawing.Size(130, 16)
        Me.VerLabel.TabIndex = 1
        Me.VerLabel.Text = "Payroll"
        '
        'topbutpanel
        '
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.BackColor = System.Drawing.Color.LightGray
        Me.topbutpanel.Location = New System.Drawing.Point(590, 6)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(116, 28)
        Me.topbutpanel.TabIndex = 2
        '
        'helpBut
        '
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.helpBut.ForeColor = System.Drawing.Color.White
        Me.helpBut.Location = New System.Drawing.Point(1, 0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 0
        Me.helpBut.Tag = "Help (F1)"
        Me.helpBut.Text = "?"
        '
        'Tminbut
        '
        Me.Tminbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(30, 0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 1
        Me.Tminbut.Tag = "Minimise"
        Me.Tminbut.Text = "_"
        '
        'tmaxbut
        '
        Me.tmaxbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tmaxbut.ForeColor = System.Drawing.Color.White
        Me.tmaxbut.Location = New System.Drawing.Point(59, 0)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.TabIndex = 2
        Me.tmaxbut.Tag = "Restore the window size"
        Me.tmaxbut.Text = "[]"
        '
        'texitbut
        '
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(88, 0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 3
        Me.texitbut.Tag = "Exit Wages"
        Me.texitbut.Text = "X"
        '
        'mainbut
        '
        Me.mainbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.mainbut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mainbut.Location = New System.Drawing.Point(0, 3)
        Me.mainbut.Name = "mainbut"
        Me.mainbut.Size = New System.Drawing.Size(180, 45)
        Me.mainbut.TabIndex = 0
        Me.mainbut.Tag = "Main wages screen: employees, pay runs and lists"
        Me.mainbut.Text = "&Wages"
        '
        'setupBut
        '
        Me.setupBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.setupBut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.setupBut.Location = New System.Drawing.Point(186, 3)
        Me.setupBut.Name = "setupBut"
        Me.setupBut.Size = New System.Drawing.Size(180, 45)
        Me.setupBut.TabIndex = 1
        Me.setupBut.Tag = "Company, tax payment and printing setup"
        Me.setupBut.Text = "&Setup"
        '
        'ageBut
        '
        Me.ageBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.ageBut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ageBut.Location = New System.Drawing.Point(372, 3)
        Me.ageBut.Name = "ageBut"
        Me.ageBut.Size = New System.Drawing.Size(180, 45)
        Me.ageBut.TabIndex = 2
        Me.ageBut.Tag = "PAYG tax scales and Medicare levy tables"
        Me.ageBut.Text = "&Tax Tables"
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.Location = New System.Drawing.Point(17, 11)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(520, 16)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Text = ""
        '
        'botdatepan
        '
        Me.botdatepan.BackColor = System.Drawing.Color.Transparent
        Me.botdatepan.ForeColor = System.Drawing.Color.Indigo
        Me.botdatepan.Location = New System.Drawing.Point(545, 11)
        Me.botdatepan.Name = "botdatepan"
        Me.botdatepan.Size = New System.Drawing.Size(140, 16)
        Me.botdatepan.TabIndex = 1
        Me.botdatepan.Text = ""
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Location = New System.Drawing.Point(690, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(20, 30)
        Me.Panel2.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(714, 2)
        Me.Label8.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(2, 435)
        Me.Label9.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label10.Location = New System.Drawing.Point(712, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(2, 435)
        Me.Label10.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label11.Location = New System.Drawing.Point(0, 433)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(714, 2)
        Me.Label11.TabIndex = 3
        '
        'Selectbut
        '
        Me.Selectbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.Selectbut.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Selectbut.Location = New System.Drawing.Point(30, 20)
        Me.Selectbut.Name = "Selectbut"
        Me.Selectbut.Size = New System.Drawing.Size(260, 42)
        Me.Selectbut.TabIndex = 4
        Me.Selectbut.Tag = "List, find, add and change employees"
        Me.Selectbut.Text = "&Employees"
        '
        'PayRunbut
        '
        Me.PayRunbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.PayRunbut.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayRunbut.Location = New System.Drawing.Point(30, 70)
        Me.PayRunbut.Name = "PayRunbut"
        Me.PayRunbut.Size = New System.Drawing.Size(260, 42)
        Me.PayRunbut.TabIndex = 5
        Me.PayRunbut.Tag = "Tag employees to pay, calculate and commit the pay run"
        Me.PayRunbut.Text = "&Pay Run"
        '
        'listPaysBut
        '
        Me.listPaysBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.listPaysBut.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listPaysBut.Location = New System.Drawing.Point(30, 120)
        Me.listPaysBut.Name = "listPaysBut"
        Me.listPaysBut.Size = New System.Drawing.Size(260, 42)
        Me.listPaysBut.TabIndex = 6
        Me.listPaysBut.Tag = "List the committed pays of this tax year, STP and super"
        Me.listPaysBut.Text = "&List This Years Pays"
        '
        'listLastYearBut
        '
        Me.listLastYearBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.listLastYearBut.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listLastYearBut.Location = New System.Drawing.Point(30, 170)
        Me.listLastYearBut.Name = "listLastYearBut"
        Me.listLastYearBut.Size = New System.Drawing.Size(260, 42)
        Me.listLastYearBut.TabIndex = 7
        Me.listLastYearBut.Tag = "List the committed pays of last tax year"
        Me.listLastYearBut.Text = "List Last &Years Pays"
        '
        'holidayBut
        '
        Me.holidayBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.holidayBut.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.holidayBut.Location = New System.Drawing.Point(30, 220)
        Me.holidayBut.Name = "holidayBut"
        Me.holidayBut.Size = New System.Drawing.Size(260, 42)
        Me.holidayBut.TabIndex = 8
        Me.holidayBut.Tag = "Print the leave owed to each employee"
        Me.holidayBut.Text = "Leave &Accrual Report"
        '
        'PortalBUT
        '
        Me.PortalBUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.PortalBUT.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PortalBUT.Location = New System.Drawing.Point(30, 270)
        Me.PortalBUT.Name = "PortalBUT"
        Me.PortalBUT.Size = New System.Drawing.Size(260, 42)
        Me.PortalBUT.TabIndex = 9
        Me.PortalBUT.Tag = "Open the web page of the STP lodgement portal"
        Me.PortalBUT.Text = "STP Lodgement &Portal"
        '
        'mainExitbut
        '
        Me.mainExitbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.mainExitbut.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mainExitbut.Location = New System.Drawing.Point(30, 330)
        Me.mainExitbut.Name = "mainExitbut"
        Me.mainExitbut.Size = New System.Drawing.Size(260, 42)
        Me.mainExitbut.TabIndex = 10
        Me.mainExitbut.Tag = "Save the settings and leave Wages"
        Me.mainExitbut.Text = "E&xit Wages"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(320, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(360, 280)
        Me.PictureBox1.TabIndex = 11
        '
        'iconPanel
        '
        Me.iconPanel.Controls.Add(Me.abkbut)
        Me.iconPanel.Controls.Add(Me.Credbut)
        Me.iconPanel.Controls.Add(Me.invbut)
        Me.iconPanel.Controls.Add(Me.ordbut)
        Me.iconPanel.Controls.Add(Me.stockbut)
        Me.iconPanel.Controls.Add(Me.pointbut)
        Me.iconPanel.Controls.Add(Me.phonebut)
        Me.iconPanel.Controls.Add(Me.diraybut)
        Me.iconPanel.Controls.Add(Me.lettbut)
        Me.iconPanel.Controls.Add(Me.calcubut)
        Me.iconPanel.Controls.Add(Me.memoBut)
        Me.iconPanel.Controls.Add(Me.menuBut)
        Me.iconPanel.BackColor = System.Drawing.Color.Transparent
        Me.iconPanel.Location = New System.Drawing.Point(320, 320)
        Me.iconPanel.Name = "iconPanel"
        Me.iconPanel.Size = New System.Drawing.Size(366, 62)
        Me.iconPanel.TabIndex = 12
        '
        'abkbut
        '
        Me.abkbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abkbut.Location = New System.Drawing.Point(0, 0)
        Me.abkbut.Name = "abkbut"
        Me.abkbut.Size = New System.Drawing.Size(59, 29)
        Me.abkbut.TabIndex = 0
        Me.abkbut.Tag = "Ledger and accounts"
        Me.abkbut.Text = "Ledger"
        '
        'Credbut
        '
        Me.Credbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Credbut.Location = New System.Drawing.Point(61, 0)
        Me.Credbut.Name = "Credbut"
        Me.Credbut.Size = New System.Drawing.Size(59, 29)
        Me.Credbut.TabIndex = 1
        Me.Credbut.Tag = "Creditors - supplier accounts"
        Me.Credbut.Text = "Creditors"
        '
        'invbut
        '
        Me.invbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invbut.Location = New System.Drawing.Point(122, 0)
        Me.invbut.Name = "invbut"
        Me.invbut.Size = New System.Drawing.Size(59, 29)
        Me.invbut.TabIndex = 2
        Me.invbut.Tag = "Invoices"
        Me.invbut.Text = "Invoice"
        '
        'ordbut
        '
        Me.ordbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ordbut.Location = New System.Drawing.Point(183, 0)
        Me.ordbut.Name = "ordbut"
        Me.ordbut.Size = New System.Drawing.Size(59, 29)
        Me.ordbut.TabIndex = 3
        Me.ordbut.Tag = "Orders"
        Me.ordbut.Text = "Orders"
        '
        'stockbut
        '
        Me.stockbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stockbut.Location = New System.Drawing.Point(244, 0)
        Me.stockbut.Name = "stockbut"
        Me.stockbut.Size = New System.Drawing.Size(59, 29)
        Me.stockbut.TabIndex = 4
        Me.stockbut.Tag = "Stock price book"
        Me.stockbut.Text = "Stock"
        '
        'pointbut
        '
        Me.pointbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pointbut.Location = New System.Drawing.Point(305, 0)
        Me.pointbut.Name = "pointbut"
        Me.pointbut.Size = New System.Drawing.Size(59, 29)
        Me.pointbut.TabIndex = 5
        Me.pointbut.Tag = "Point of sale"
        Me.pointbut.Text = "Point"
        '
        'phonebut
        '
        Me.phonebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.phonebut.Location = New System.Drawing.Point(0, 31)
        Me.phonebut.Name = "phonebut"
        Me.phonebut.Size = New System.Drawing.Size(59, 29)
        Me.phonebut.TabIndex = 6
        Me.phonebut.Tag = "Phone and customer book"
        Me.phonebut.Text = "Phone"
        '
        'diraybut
        '
        Me.diraybut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.diraybut.Location = New System.Drawing.Point(61, 31)
        Me.diraybut.Name = "diraybut"
        Me.diraybut.Size = New System.Drawing.Size(59, 29)
        Me.diraybut.TabIndex = 7
        Me.diraybut.Tag = "Diary"
        Me.diraybut.Text = "Diary"
        '
        'lettbut
        '
        Me.lettbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lettbut.Location = New System.Drawing.Point(122, 31)
        Me.lettbut.Name = "lettbut"
        Me.lettbut.Size = New System.Drawing.Size(59, 29)
        Me.lettbut.TabIndex = 8
        Me.lettbut.Tag = "Letterhead designer"
        Me.lettbut.Text = "Letters"
        '
        'calcubut
        '
        Me.calcubut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calcubut.Location = New System.Drawing.Point(183, 31)
        Me.calcubut.Name = "calcubut"
        Me.calcubut.Size = New System.Drawing.Size(59, 29)
        Me.calcubut.TabIndex = 9
        Me.calcubut.Tag = "Calculator"
        Me.calcubut.Text = "Calc"
        '
        'memoBut
        '
        Me.memoBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memoBut.Location = New System.Drawing.Point(244, 31)
        Me.memoBut.Name = "memoBut"
        Me.memoBut.Size = New System.Drawing.Size(59, 29)
        Me.memoBut.TabIndex = 10
        Me.memoBut.Tag = "Memo mail"
        Me.memoBut.Text = "Memo"
        '
        'menuBut
        '
        Me.menuBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuBut.Location = New System.Drawing.Point(305, 31)
        Me.menuBut.Name = "menuBut"
        Me.menuBut.Size = New System.Drawing.Size(59, 29)
        Me.menuBut.TabIndex = 11
        Me.menuBut.Tag = "Suite main menu"
        Me.menuBut.Text = "Menu"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Company Name"
        '
        'companybox
        '
        Me.companybox.Location = New System.Drawing.Point(120, 10)
        Me.companybox.Name = "companybox"
        Me.companybox.Size = New System.Drawing.Size(220, 20)
        Me.companybox.TabIndex = 1
        Me.companybox.Tag = "Name printed on pay slips and the STP file"
        Me.companybox.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "ABN / WPN"
        '
        'ABNBox
        '
        Me.ABNBox.Location = New System.Drawing.Point(120, 36)
        Me.ABNBox.Name = "ABNBox"
        Me.ABNBox.Size = New System.Drawing.Size(220, 20)
        Me.ABNBox.TabIndex = 3
        Me.ABNBox.Tag = "ABN or WPN of the payer for STP"
        Me.ABNBox.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Branch"
        '
        'BranchBox
        '
        Me.BranchBox.Location = New System.Drawing.Point(120, 62)
        Me.BranchBox.Name = "BranchBox"
        Me.BranchBox.Size = New System.Drawing.Size(220, 20)
        Me.BranchBox.TabIndex = 5
        Me.BranchBox.Tag = "ABN branch number (1 when none)"
        Me.BranchBox.Text = ""
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(10, 91)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 16)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Address"
        '
        'AddBox
        '
        Me.AddBox.Location = New System.Drawing.Point(120, 88)
        Me.AddBox.Name = "AddBox"
        Me.AddBox.Size = New System.Drawing.Size(220, 20)
        Me.AddBox.TabIndex = 7
        Me.AddBox.Tag = "Street address of the payer"
        Me.AddBox.Text = ""
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(10, 117)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(110, 16)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "City"
        '
        'CityBox
        '
        Me.CityBox.Location = New System.Drawing.Point(120, 114)
        Me.CityBox.Name = "CityBox"
        Me.CityBox.Size = New System.Drawing.Size(220, 20)
        Me.CityBox.TabIndex = 9
        Me.CityBox.Tag = "City or suburb"
        Me.CityBox.Text = ""
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(10, 143)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(110, 16)
        Me.Label39.TabIndex = 10
        Me.Label39.Text = "State"
        '
        'stateBox
        '
        Me.stateBox.Location = New System.Drawing.Point(120, 140)
        Me.stateBox.Name = "stateBox"
        Me.stateBox.Size = New System.Drawing.Size(220, 20)
        Me.stateBox.TabIndex = 11
        Me.stateBox.Tag = "State (NSW, VIC, QLD ...)"
        Me.stateBox.Text = ""
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(10, 169)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(110, 16)
        Me.Label40.TabIndex = 12
        Me.Label40.Text = "Post Code"
        '
        'pcodeBox
        '
        Me.pcodeBox.Location = New System.Drawing.Point(120, 166)
        Me.pcodeBox.Name = "pcodeBox"
        Me.pcodeBox.Size = New System.Drawing.Size(220, 20)
        Me.pcodeBox.TabIndex = 13
        Me.pcodeBox.Tag = "Post code"
        Me.pcodeBox.Text = ""
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(10, 195)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(110, 16)
        Me.Label41.TabIndex = 14
        Me.Label41.Text = "Contact"
        '
        'contactBox
        '
        Me.contactBox.Location = New System.Drawing.Point(120, 192)
        Me.contactBox.Name = "contactBox"
        Me.contactBox.Size = New System.Drawing.Size(220, 20)
        Me.contactBox.TabIndex = 15
        Me.contactBox.Tag = "Contact person for the ATO"
        Me.contactBox.Text = ""
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(10, 221)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(110, 16)
        Me.Label42.TabIndex = 16
        Me.Label42.Text = "Phone"
        '
        'phBox
        '
        Me.phBox.Location = New System.Drawing.Point(120, 218)
        Me.phBox.Name = "phBox"
        Me.phBox.Size = New System.Drawing.Size(220, 20)
        Me.phBox.TabIndex = 17
        Me.phBox.Tag = "Contact phone number"
        Me.phBox.Text = ""
        '
        'EmLabel
        '
        Me.EmLabel.Location = New System.Drawing.Point(10, 247)
        Me.EmLabel.Name = "EmLabel"
        Me.EmLabel.Size = New System.Drawing.Size(110, 16)
        Me.EmLabel.TabIndex = 18
        Me.EmLabel.Text = "E-mail"
        '
        'EmailBox
        '
        Me.EmailBox.Location = New System.Drawing.Point(120, 244)
        Me.EmailBox.Name = "EmailBox"
        Me.EmailBox.Size = New System.Drawing.Size(220, 20)
        Me.EmailBox.TabIndex = 19
        Me.EmailBox.Tag = "E-mail address of the payer (needed)"
        Me.EmailBox.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 273)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 16)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Pay Day"
        '
        'dayCombo
        '
        Me.dayCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dayCombo.Items.AddRange(New Object() {"Any Day", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"})
        Me.dayCombo.Location = New System.Drawing.Point(120, 270)
        Me.dayCombo.Name = "dayCombo"
        Me.dayCombo.Size = New System.Drawing.Size(140, 21)
        Me.dayCombo.TabIndex = 21
        Me.dayCombo.Tag = "Usual pay day of the week"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(10, 299)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(110, 16)
        Me.Label47.TabIndex = 22
        Me.Label47.Text = "Super Con %"
        '
        'SuperConBox
        '
        Me.SuperConBox.Location = New System.Drawing.Point(120, 296)
        Me.SuperConBox.Name = "SuperConBox"
        Me.SuperConBox.Size = New System.Drawing.Size(80, 20)
        Me.SuperConBox.TabIndex = 23
        Me.SuperConBox.Tag = "Superannuation guarantee percentage"
        Me.SuperConBox.Text = ""
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(10, 325)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(110, 16)
        Me.Label44.TabIndex = 24
        Me.Label44.Text = "FBT Gross Up"
        '
        'FBTGrossUpBox
        '
        Me.FBTGrossUpBox.Location = New System.Drawing.Point(120, 322)
        Me.FBTGrossUpBox.Name = "FBTGrossUpBox"
        Me.FBTGrossUpBox.Size = New System.Drawing.Size(80, 20)
        Me.FBTGrossUpBox.TabIndex = 25
        Me.FBTGrossUpBox.Tag = "FBT gross-up rate"
        Me.FBTGrossUpBox.Text = ""
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(10, 351)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(110, 16)
        Me.Label45.TabIndex = 26
        Me.Label45.Text = "FBT Free Min"
        '
        'FBTfreeBox
        '
        Me.FBTfreeBox.Location = New System.Drawing.Point(120, 348)
        Me.FBTfreeBox.Name = "FBTfreeBox"
        Me.FBTfreeBox.Size = New System.Drawing.Size(80, 20)
        Me.FBTfreeBox.TabIndex = 27
        Me.FBTfreeBox.Tag = "Reportable fringe benefits threshold"
        Me.FBTfreeBox.Text = ""
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(10, 377)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(110, 16)
        Me.Label46.TabIndex = 28
        Me.Label46.Text = "Loading Threshold"
        '
        'LLTresholdbox
        '
        Me.LLTresholdbox.Location = New System.Drawing.Point(120, 374)
        Me.LLTresholdbox.Name = "LLTresholdbox"
        Me.LLTresholdbox.Size = New System.Drawing.Size(80, 20)
        Me.LLTresholdbox.TabIndex = 29
        Me.LLTresholdbox.Tag = "Leave loading threshold (kept as a setting)"
        Me.LLTresholdbox.Text = ""
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(10, 403)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(110, 16)
        Me.Label52.TabIndex = 30
        Me.Label52.Text = "LSL Years"
        '
        'lslyearsBox
        '
        Me.lslyearsBox.Location = New System.Drawing.Point(120, 400)
        Me.lslyearsBox.Name = "lslyearsBox"
        Me.lslyearsBox.Size = New System.Drawing.Size(80, 20)
        Me.lslyearsBox.TabIndex = 31
        Me.lslyearsBox.Tag = "Years of service before long service leave"
        Me.lslyearsBox.Text = ""
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Location = New System.Drawing.Point(355, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(2, 410)
        Me.Panel1.TabIndex = 32
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(370, 10)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(320, 16)
        Me.Label48.TabIndex = 33
        Me.Label48.Text = "TAX PAYMENTS"
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(370, 34)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(200, 16)
        Me.Label49.TabIndex = 34
        Me.Label49.Text = "Tax Payment Account"
        '
        'TaxCredBut
        '
        Me.TaxCredBut.Location = New System.Drawing.Point(575, 30)
        Me.TaxCredBut.Name = "TaxCredBut"
        Me.TaxCredBut.Size = New System.Drawing.Size(120, 24)
        Me.TaxCredBut.TabIndex = 35
        Me.TaxCredBut.Tag = "Choose the creditor account that receives the tax"
        Me.TaxCredBut.Text = "Tax Creditor"
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(370, 62)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(110, 16)
        Me.Label51.TabIndex = 36
        Me.Label51.Text = "Tax Category"
        '
        'TaxCatBox
        '
        Me.TaxCatBox.Location = New System.Drawing.Point(480, 59)
        Me.TaxCatBox.Name = "TaxCatBox"
        Me.TaxCatBox.Size = New System.Drawing.Size(60, 20)
        Me.TaxCatBox.TabIndex = 37
        Me.TaxCatBox.Tag = "Ledger category of the tax payments"
        Me.TaxCatBox.Text = ""
        '
        'listCatBut
        '
        Me.listCatBut.Location = New System.Drawing.Point(575, 57)
        Me.listCatBut.Name = "listCatBut"
        Me.listCatBut.Size = New System.Drawing.Size(120, 24)
        Me.listCatBut.TabIndex = 38
        Me.listCatBut.Tag = "Pick the category from the list"
        Me.listCatBut.Text = "List Categories"
        '
        'banklabel
        '
        Me.banklabel.Location = New System.Drawing.Point(370, 90)
        Me.banklabel.Name = "banklabel"
        Me.banklabel.Size = New System.Drawing.Size(110, 16)
        Me.banklabel.TabIndex = 39
        Me.banklabel.Text = "Bank"
        '
        'taxBankCombo
        '
        Me.taxBankCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.taxBankCombo.Location = New System.Drawing.Point(480, 87)
        Me.taxBankCombo.Name = "taxBankCombo"
        Me.taxBankCombo.Size = New System.Drawing.Size(215, 21)
        Me.taxBankCombo.TabIndex = 40
        Me.taxBankCombo.Tag = "Bank account that pays the tax"
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(370, 118)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(110, 16)
        Me.Label50.TabIndex = 41
        Me.Label50.Text = "Tax Reference"
        '
        'taxReferBox
        '
        Me.taxReferBox.Location = New System.Drawing.Point(480, 115)
        Me.taxReferBox.Name = "taxReferBox"
        Me.taxReferBox.Size = New System.Drawing.Size(215, 20)
        Me.taxReferBox.TabIndex = 42
        Me.taxReferBox.Tag = "ABN used as the tax payment reference"
        Me.taxReferBox.Text = ""
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(370, 150)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(320, 16)
        Me.Label53.TabIndex = 43
        Me.Label53.Text = "PRINTING"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(370, 174)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 16)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "Top Offset"
        '
        'alinetopbox
        '
        Me.alinetopbox.Location = New System.Drawing.Point(480, 171)
        Me.alinetopbox.Name = "alinetopbox"
        Me.alinetopbox.Size = New System.Drawing.Size(60, 20)
        Me.alinetopbox.TabIndex = 45
        Me.alinetopbox.Tag = "Move the printing down (mm)"
        Me.alinetopbox.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(370, 200)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 16)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "Left Offset"
        '
        'alineleftbox
        '
        Me.alineleftbox.Location = New System.Drawing.Point(480, 197)
        Me.alineleftbox.Name = "alineleftbox"
        Me.alineleftbox.Size = New System.Drawing.Size(60, 20)
        Me.alineleftbox.TabIndex = 47
        Me.alineleftbox.Tag = "Move the printing right (mm)"
        Me.alineleftbox.Text = ""
        '
        'printheadCk
        '
        Me.printheadCk.Location = New System.Drawing.Point(370, 224)
        Me.printheadCk.Name = "printheadCk"
        Me.printheadCk.Size = New System.Drawing.Size(300, 20)
        Me.printheadCk.TabIndex = 48
        Me.printheadCk.Text = "Don't print the heading"
        '
        'printBoxsCk
        '
        Me.printBoxsCk.Location = New System.Drawing.Point(370, 246)
        Me.printBoxsCk.Name = "printBoxsCk"
        Me.printBoxsCk.Size = New System.Drawing.Size(300, 20)
        Me.printBoxsCk.TabIndex = 49
        Me.printBoxsCk.Text = "Don't print the boxes"
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(370, 276)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(320, 16)
        Me.Label54.TabIndex = 50
        Me.Label54.Text = "SEND WHEN PAYS ARE COMMITTED"
        '
        'payTaxCk
        '
        Me.payTaxCk.Location = New System.Drawing.Point(370, 298)
        Me.payTaxCk.Name = "payTaxCk"
        Me.payTaxCk.Size = New System.Drawing.Size(150, 20)
        Me.payTaxCk.TabIndex = 51
        Me.payTaxCk.Tag = "Post the tax to the tax creditor"
        Me.payTaxCk.Text = "Tax"
        '
        'PayWageCk
        '
        Me.PayWageCk.Location = New System.Drawing.Point(530, 298)
        Me.PayWageCk.Name = "PayWageCk"
        Me.PayWageCk.Size = New System.Drawing.Size(150, 20)
        Me.PayWageCk.TabIndex = 52
        Me.PayWageCk.Tag = "Post the net wages to the wage accounts"
        Me.PayWageCk.Text = "Net Wage"
        '
        'PaySuperCk
        '
        Me.PaySuperCk.Location = New System.Drawing.Point(370, 320)
        Me.PaySuperCk.Name = "PaySuperCk"
        Me.PaySuperCk.Size = New System.Drawing.Size(150, 20)
        Me.PaySuperCk.TabIndex = 53
        Me.PaySuperCk.Tag = "Post the super to the super funds"
        Me.PaySuperCk.Text = "Super"
        '
        'PayAjtCk
        '
        Me.PayAjtCk.Location = New System.Drawing.Point(530, 320)
        Me.PayAjtCk.Name = "PayAjtCk"
        Me.PayAjtCk.Size = New System.Drawing.Size(150, 20)
        Me.PayAjtCk.TabIndex = 54
        Me.PayAjtCk.Tag = "Post allowances and deductions with a bank"
        Me.PayAjtCk.Text = "Adjustments"
        '
        'setupOkBut
        '
        Me.setupOkBut.Location = New System.Drawing.Point(370, 350)
        Me.setupOkBut.Name = "setupOkBut"
        Me.setupOkBut.Size = New System.Drawing.Size(150, 30)
        Me.setupOkBut.TabIndex = 55
        Me.setupOkBut.Tag = "Save the setup"
        Me.setupOkBut.Text = "&OK"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(545, 350)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(150, 30)
        Me.Button8.TabIndex = 56
        Me.Button8.Tag = "Save and go back to the main screen"
        Me.Button8.Text = "&Back"
        '
        'delfilebut
        '
        Me.delfilebut.Location = New System.Drawing.Point(370, 390)
        Me.delfilebut.Name = "delfilebut"
        Me.delfilebut.Size = New System.Drawing.Size(325, 30)
        Me.delfilebut.TabIndex = 57
        Me.delfilebut.Tag = "Delete the pay run not yet committed"
        Me.delfilebut.Text = "&Delete Current Pay Run"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 434)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(330, 30)
        Me.Label7.TabIndex = 58
        Me.Label7.Text = "Setups are kept per company; offsets per computer."
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 16)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Scale"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(8, 30)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(46, 30)
        Me.Button1.TabIndex = 1
        Me.Button1.Tag = "Tax scale 1 table"
        Me.Button1.Text = "1"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(8, 64)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(46, 30)
        Me.Button2.TabIndex = 2
        Me.Button2.Tag = "Tax scale 2 table"
        Me.Button2.Text = "2"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(8, 98)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(46, 30)
        Me.Button3.TabIndex = 3
        Me.Button3.Tag = "Tax scale 3 table"
        Me.Button3.Text = "3"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Button4.Location = New System.Drawing.Point(8, 132)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(46, 30)
        Me.Button4.TabIndex = 4
        Me.Button4.Tag = "Tax scale 4 table"
        Me.Button4.Text = "4"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Button5.Location = New System.Drawing.Point(8, 166)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(46, 30)
        Me.Button5.TabIndex = 5
        Me.Button5.Tag = "Tax scale 5 table"
        Me.Button5.Text = "5"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Button6.Location = New System.Drawing.Point(8, 200)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(46, 30)
        Me.Button6.TabIndex = 6
        Me.Button6.Tag = "Tax scale 6 table"
        Me.Button6.Text = "6"
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Button7.Location = New System.Drawing.Point(8, 234)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(46, 30)
        Me.Button7.TabIndex = 7
        Me.Button7.Tag = "Tax scale 7 table"
        Me.Button7.Text = "7"
        '
        'mediBut
        '
        Me.mediBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.mediBut.Location = New System.Drawing.Point(8, 268)
        Me.mediBut.Name = "mediBut"
        Me.mediBut.Size = New System.Drawing.Size(46, 30)
        Me.mediBut.TabIndex = 8
        Me.mediBut.Tag = "Medicare levy adjustment table"
        Me.mediBut.Text = "Med"
        '
        'scaleLabel
        '
        Me.scaleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scaleLabel.Location = New System.Drawing.Point(62, 8)
        Me.scaleLabel.Name = "scaleLabel"
        Me.scaleLabel.Size = New System.Drawing.Size(640, 18)
        Me.scaleLabel.TabIndex = 9
        Me.scaleLabel.Text = ""
        '
        'scalePanel
        '
        Me.scalePanel.Controls.Add(Me.EditBox)
        Me.scalePanel.Controls.Add(Me.LabelMAIN)
        Me.scalePanel.Controls.Add(Me.LabelA)
        Me.scalePanel.Controls.Add(Me.LabelB)
        Me.scalePanel.Controls.Add(Me.row1_0)
        Me.scalePanel.Controls.Add(Me.row2_0)
        Me.scalePanel.Controls.Add(Me.row3_0)
        Me.scalePanel.Controls.Add(Me.row1_1)
        Me.scalePanel.Controls.Add(Me.row2_1)
        Me.scalePanel.Controls.Add(Me.row3_1)
        Me.scalePanel.Controls.Add(Me.row1_2)
        Me.scalePanel.Controls.Add(Me.row2_2)
        Me.scalePanel.Controls.Add(Me.row3_2)
        Me.scalePanel.Controls.Add(Me.row1_3)
        Me.scalePanel.Controls.Add(Me.row2_3)
        Me.scalePanel.Controls.Add(Me.row3_3)
        Me.scalePanel.Controls.Add(Me.row1_4)
        Me.scalePanel.Controls.Add(Me.row2_4)
        Me.scalePanel.Controls.Add(Me.row3_4)
        Me.scalePanel.Controls.Add(Me.row1_5)
        Me.scalePanel.Controls.Add(Me.row2_5)
        Me.scalePanel.Controls.Add(Me.row3_5)
        Me.scalePanel.Controls.Add(Me.row1_6)
        Me.scalePanel.Controls.Add(Me.row2_6)
        Me.scalePanel.Controls.Add(Me.row3_6)
        Me.scalePanel.Controls.Add(Me.row1_7)
        Me.scalePanel.Controls.Add(Me.row2_7)
        Me.scalePanel.Controls.Add(Me.row3_7)
        Me.scalePanel.Controls.Add(Me.row1_8)
        Me.scalePanel.Controls.Add(Me.row2_8)
        Me.scalePanel.Controls.Add(Me.row3_8)
        Me.scalePanel.Controls.Add(Me.row1_9)
        Me.scalePanel.Controls.Add(Me.row2_9)
        Me.scalePanel.Controls.Add(Me.row3_9)
        Me.scalePanel.Controls.Add(Me.row1_10)
        Me.scalePanel.Controls.Add(Me.row2_10)
        Me.scalePanel.Controls.Add(Me.row3_10)
        Me.scalePanel.Controls.Add(Me.row1_11)
        Me.scalePanel.Controls.Add(Me.row2_11)
        Me.scalePanel.Controls.Add(Me.row3_11)
        Me.scalePanel.Controls.Add(Me.Label29)
        Me.scalePanel.Controls.Add(Me.Label30)
        Me.scalePanel.BackColor = System.Drawing.Color.White
        Me.scalePanel.Location = New System.Drawing.Point(62, 30)
        Me.scalePanel.Name = "scalePanel"
        Me.scalePanel.Size = New System.Drawing.Size(385, 352)
        Me.scalePanel.TabIndex = 10
        '
        'EditBox
        '
        Me.EditBox.Location = New System.Drawing.Point(10, 28)
        Me.EditBox.Name = "EditBox"
        Me.EditBox.Size = New System.Drawing.Size(120, 20)
        Me.EditBox.TabIndex = 0
        Me.EditBox.Text = ""
        '
        'LabelMAIN
        '
        Me.LabelMAIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMAIN.Location = New System.Drawing.Point(10, 6)
        Me.LabelMAIN.Name = "LabelMAIN"
        Me.LabelMAIN.Size = New System.Drawing.Size(120, 18)
        Me.LabelMAIN.TabIndex = 1
        Me.LabelMAIN.Text = "Weekly Income"
        '
        'LabelA
        '
        Me.LabelA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelA.Location = New System.Drawing.Point(138, 6)
        Me.LabelA.Name = "LabelA"
        Me.LabelA.Size = New System.Drawing.Size(120, 18)
        Me.LabelA.TabIndex = 2
        Me.LabelA.Text = "A"
        '
        'LabelB
        '
        Me.LabelB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelB.Location = New System.Drawing.Point(266, 6)
        Me.LabelB.Name = "LabelB"
        Me.LabelB.Size = New System.Drawing.Size(110, 18)
        Me.LabelB.TabIndex = 3
        Me.LabelB.Text = "B"
        '
        'row1_0
        '
        Me.row1_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row1_0.Location = New System.Drawing.Point(10, 28)
        Me.row1_0.Name = "row1_0"
        Me.row1_0.Size = New System.Drawing.Size(120, 20)
        Me.row1_0.TabIndex = 4
        Me.row1_0.Tag = "0"
        Me.row1_0.Text = ""
        '
        'row2_0
        '
        Me.row2_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row2_0.Location = New System.Drawing.Point(138, 28)
        Me.row2_0.Name = "row2_0"
        Me.row2_0.Size = New System.Drawing.Size(120, 20)
        Me.row2_0.TabIndex = 5
        Me.row2_0.Tag = "0"
        Me.row2_0.Text = ""
        '
        'row3_0
        '
        Me.row3_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row3_0.Location = New System.Drawing.Point(266, 28)
        Me.row3_0.Name = "row3_0"
        Me.row3_0.Size = New System.Drawing.Size(110, 20)
        Me.row3_0.TabIndex = 6
        Me.row3_0.Tag = "0"
        Me.row3_0.Text = ""
        '
        'row1_1
        '
        Me.row1_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row1_1.Location = New System.Drawing.Point(10, 54)
        Me.row1_1.Name = "row1_1"
        Me.row1_1.Size = New System.Drawing.Size(120, 20)
        Me.row1_1.TabIndex = 7
        Me.row1_1.Tag = "1"
        Me.row1_1.Text = ""
        '
        'row2_1
        '
        Me.row2_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row2_1.Location = New System.Drawing.Point(138, 54)
        Me.row2_1.Name = "row2_1"
        Me.row2_1.Size = New System.Drawing.Size(120, 20)
        Me.row2_1.TabIndex = 8
        Me.row2_1.Tag = "1"
        Me.row2_1.Text = ""
        '
        'row3_1
        '
        Me.row3_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row3_1.Location = New System.Drawing.Point(266, 54)
        Me.row3_1.Name = "row3_1"
        Me.row3_1.Size = New System.Drawing.Size(110, 20)
        Me.row3_1.TabIndex = 9
        Me.row3_1.Tag = "1"
        Me.row3_1.Text = ""
        '
        'row1_2
        '
        Me.row1_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row1_2.Location = New System.Drawing.Point(10, 80)
        Me.row1_2.Name = "row1_2"
        Me.row1_2.Size = New System.Drawing.Size(120, 20)
        Me.row1_2.TabIndex = 10
        Me.row1_2.Tag = "2"
        Me.row1_2.Text = ""
        '
        'row2_2
        '
        Me.row2_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row2_2.Location = New System.Drawing.Point(138, 80)
        Me.row2_2.Name = "row2_2"
        Me.row2_2.Size = New System.Drawing.Size(120, 20)
        Me.row2_2.TabIndex = 11
        Me.row2_2.Tag = "2"
        Me.row2_2.Text = ""
        '
        'row3_2
        '
        Me.row3_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row3_2.Location = New System.Drawing.Point(266, 80)
        Me.row3_2.Name = "row3_2"
        Me.row3_2.Size = New System.Drawing.Size(110, 20)
        Me.row3_2.TabIndex = 12
        Me.row3_2.Tag = "2"
        Me.row3_2.Text = ""
        '
        'row1_3
        '
        Me.row1_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row1_3.Location = New System.Drawing.Point(10, 106)
        Me.row1_3.Name = "row1_3"
        Me.row1_3.Size = New System.Drawing.Size(120, 20)
        Me.row1_3.TabIndex = 13
        Me.row1_3.Tag = "3"
        Me.row1_3.Text = ""
        '
        'row2_3
        '
        Me.row2_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row2_3.Location = New System.Drawing.Point(138, 106)
        Me.row2_3.Name = "row2_3"
        Me.row2_3.Size = New System.Drawing.Size(120, 20)
        Me.row2_3.TabIndex = 14
        Me.row2_3.Tag = "3"
        Me.row2_3.Text = ""
        '
        'row3_3
        '
        Me.row3_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row3_3.Location = New System.Drawing.Point(266, 106)
        Me.row3_3.Name = "row3_3"
        Me.row3_3.Size = New System.Drawing.Size(110, 20)
        Me.row3_3.TabIndex = 15
        Me.row3_3.Tag = "3"
        Me.row3_3.Text = ""
        '
        'row1_4
        '
        Me.row1_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row1_4.Location = New System.Drawing.Point(10, 132)
        Me.row1_4.Name = "row1_4"
        Me.row1_4.Size = New System.Drawing.Size(120, 20)
        Me.row1_4.TabIndex = 16
        Me.row1_4.Tag = "4"
        Me.row1_4.Text = ""
        '
        'row2_4
        '
        Me.row2_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row2_4.Location = New System.Drawing.Point(138, 132)
        Me.row2_4.Name = "row2_4"
        Me.row2_4.Size = New System.Drawing.Size(120, 20)
        Me.row2_4.TabIndex = 17
        Me.row2_4.Tag = "4"
        Me.row2_4.Text = ""
        '
        'row3_4
        '
        Me.row3_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row3_4.Location = New System.Drawing.Point(266, 132)
        Me.row3_4.Name = "row3_4"
        Me.row3_4.Size = New System.Drawing.Size(110, 20)
        Me.row3_4.TabIndex = 18
        Me.row3_4.Tag = "4"
        Me.row3_4.Text = ""
        '
        'row1_5
        '
        Me.row1_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row1_5.Location = New System.Drawing.Point(10, 158)
        Me.row1_5.Name = "row1_5"
        Me.row1_5.Size = New System.Drawing.Size(120, 20)
        Me.row1_5.TabIndex = 19
        Me.row1_5.Tag = "5"
        Me.row1_5.Text = ""
        '
        'row2_5
        '
        Me.row2_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row2_5.Location = New System.Drawing.Point(138, 158)
        Me.row2_5.Name = "row2_5"
        Me.row2_5.Size = New System.Drawing.Size(120, 20)
        Me.row2_5.TabIndex = 20
        Me.row2_5.Tag = "5"
        Me.row2_5.Text = ""
        '
        'row3_5
        '
        Me.row3_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row3_5.Location = New System.Drawing.Point(266, 158)
        Me.row3_5.Name = "row3_5"
        Me.row3_5.Size = New System.Drawing.Size(110, 20)
        Me.row3_5.TabIndex = 21
        Me.row3_5.Tag = "5"
        Me.row3_5.Text = ""
        '
        'row1_6
        '
        Me.row1_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row1_6.Location = New System.Drawing.Point(10, 184)
        Me.row1_6.Name = "row1_6"
        Me.row1_6.Size = New System.Drawing.Size(120, 20)
        Me.row1_6.TabIndex = 22
        Me.row1_6.Tag = "6"
        Me.row1_6.Text = ""
        '
        'row2_6
        '
        Me.row2_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row2_6.Location = New System.Drawing.Point(138, 184)
        Me.row2_6.Name = "row2_6"
        Me.row2_6.Size = New System.Drawing.Size(120, 20)
        Me.row2_6.TabIndex = 23
        Me.row2_6.Tag = "6"
        Me.row2_6.Text = ""
        '
        'row3_6
        '
        Me.row3_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row3_6.Location = New System.Drawing.Point(266, 184)
        Me.row3_6.Name = "row3_6"
        Me.row3_6.Size = New System.Drawing.Size(110, 20)
        Me.row3_6.TabIndex = 24
        Me.row3_6.Tag = "6"
        Me.row3_6.Text = ""
        '
        'row1_7
        '
        Me.row1_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row1_7.Location = New System.Drawing.Point(10, 210)
        Me.row1_7.Name = "row1_7"
        Me.row1_7.Size = New System.Drawing.Size(120, 20)
        Me.row1_7.TabIndex = 25
        Me.row1_7.Tag = "7"
        Me.row1_7.Text = ""
        '
        'row2_7
        '
        Me.row2_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row2_7.Location = New System.Drawing.Point(138, 210)
        Me.row2_7.Name = "row2_7"
        Me.row2_7.Size = New System.Drawing.Size(120, 20)
        Me.row2_7.TabIndex = 26
        Me.row2_7.Tag = "7"
        Me.row2_7.Text = ""
        '
        'row3_7
        '
        Me.row3_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row3_7.Location = New System.Drawing.Point(266, 210)
        Me.row3_7.Name = "row3_7"
        Me.row3_7.Size = New System.Drawing.Size(110, 20)
        Me.row3_7.TabIndex = 27
        Me.row3_7.Tag = "7"
        Me.row3_7.Text = ""
        '
        'row1_8
        '
        Me.row1_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row1_8.Location = New System.Drawing.Point(10, 236)
        Me.row1_8.Name = "row1_8"
        Me.row1_8.Size = New System.Drawing.Size(120, 20)
        Me.row1_8.TabIndex = 28
        Me.row1_8.Tag = "8"
        Me.row1_8.Text = ""
        '
        'row2_8
        '
        Me.row2_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row2_8.Location = New System.Drawing.Point(138, 236)
        Me.row2_8.Name = "row2_8"
        Me.row2_8.Size = New System.Drawing.Size(120, 20)
        Me.row2_8.TabIndex = 29
        Me.row2_8.Tag = "8"
        Me.row2_8.Text = ""
        '
        'row3_8
        '
        Me.row3_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row3_8.Location = New System.Drawing.Point(266, 236)
        Me.row3_8.Name = "row3_8"
        Me.row3_8.Size = New System.Drawing.Size(110, 20)
        Me.row3_8.TabIndex = 30
        Me.row3_8.Tag = "8"
        Me.row3_8.Text = ""
        '
        'row1_9
        '
        Me.row1_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row1_9.Location = New System.Drawing.Point(10, 262)
        Me.row1_9.Name = "row1_9"
        Me.row1_9.Size = New System.Drawing.Size(120, 20)
        Me.row1_9.TabIndex = 31
        Me.row1_9.Tag = "9"
        Me.row1_9.Text = ""
        '
        'row2_9
        '
        Me.row2_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row2_9.Location = New System.Drawing.Point(138, 262)
        Me.row2_9.Name = "row2_9"
        Me.row2_9.Size = New System.Drawing.Size(120, 20)
        Me.row2_9.TabIndex = 32
        Me.row2_9.Tag = "9"
        Me.row2_9.Text = ""
        '
        'row3_9
        '
        Me.row3_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row3_9.Location = New System.Drawing.Point(266, 262)
        Me.row3_9.Name = "row3_9"
        Me.row3_9.Size = New System.Drawing.Size(110, 20)
        Me.row3_9.TabIndex = 33
        Me.row3_9.Tag = "9"
        Me.row3_9.Text = ""
        '
        'row1_10
        '
        Me.row1_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row1_10.Location = New System.Drawing.Point(10, 288)
        Me.row1_10.Name = "row1_10"
        Me.row1_10.Size = New System.Drawing.Size(120, 20)
        Me.row1_10.TabIndex = 34
        Me.row1_10.Tag = "10"
        Me.row1_10.Text = ""
        '
        'row2_10
        '
        Me.row2_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row2_10.Location = New System.Drawing.Point(138, 288)
        Me.row2_10.Name = "row2_10"
        Me.row2_10.Size = New System.Drawing.Size(120, 20)
        Me.row2_10.TabIndex = 35
        Me.row2_10.Tag = "10"
        Me.row2_10.Text = ""
        '
        'row3_10
        '
        Me.row3_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row3_10.Location = New System.Drawing.Point(266, 288)
        Me.row3_10.Name = "row3_10"
        Me.row3_10.Size = New System.Drawing.Size(110, 20)
        Me.row3_10.TabIndex = 36
        Me.row3_10.Tag = "10"
        Me.row3_10.Text = ""
        '
        'row1_11
        '
        Me.row1_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row1_11.Location = New System.Drawing.Point(10, 314)
        Me.row1_11.Name = "row1_11"
        Me.row1_11.Size = New System.Drawing.Size(120, 20)
        Me.row1_11.TabIndex = 37
        Me.row1_11.Tag = "11"
        Me.row1_11.Text = ""
        '
        'row2_11
        '
        Me.row2_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row2_11.Location = New System.Drawing.Point(138, 314)
        Me.row2_11.Name = "row2_11"
        Me.row2_11.Size = New System.Drawing.Size(120, 20)
        Me.row2_11.TabIndex = 38
        Me.row2_11.Tag = "11"
        Me.row2_11.Text = ""
        '
        'row3_11
        '
        Me.row3_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.row3_11.Location = New System.Drawing.Point(266, 314)
        Me.row3_11.Name = "row3_11"
        Me.row3_11.Size = New System.Drawing.Size(110, 20)
        Me.row3_11.TabIndex = 39
        Me.row3_11.Tag = "11"
        Me.row3_11.Text = ""
        '
        'Label29
        '
        Me.Label29.Visible = False
        Me.Label29.Location = New System.Drawing.Point(10, 342)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(10, 2)
        Me.Label29.TabIndex = 40
        '
        'Label30
        '
        Me.Label30.Visible = False
        Me.Label30.Location = New System.Drawing.Point(20, 342)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(10, 2)
        Me.Label30.TabIndex = 41
        '
        'savescaleBut
        '
        Me.savescaleBut.Location = New System.Drawing.Point(62, 388)
        Me.savescaleBut.Name = "savescaleBut"
        Me.savescaleBut.Size = New System.Drawing.Size(150, 30)
        Me.savescaleBut.TabIndex = 11
        Me.savescaleBut.Tag = "Save this tax scale table"
        Me.savescaleBut.Text = "Save &Scale"
        '
        'savemedicareBut
        '
        Me.savemedicareBut.Visible = False
        Me.savemedicareBut.Location = New System.Drawing.Point(62, 388)
        Me.savemedicareBut.Name = "savemedicareBut"
        Me.savemedicareBut.Size = New System.Drawing.Size(150, 30)
        Me.savemedicareBut.TabIndex = 12
        Me.savemedicareBut.Tag = "Save the Medicare table"
        Me.savemedicareBut.Text = "Save &Medicare"
        '
        'scale4Panel
        '
        Me.scale4Panel.Controls.Add(Me.Scale4Label)
        Me.scale4Panel.Controls.Add(Me.Label13)
        Me.scale4Panel.Controls.Add(Me.Tax4Box1)
        Me.scale4Panel.Controls.Add(Me.Label14)
        Me.scale4Panel.Controls.Add(Me.tax4Box2)
        Me.scale4Panel.Controls.Add(Me.Label56)
        Me.scale4Panel.Controls.Add(Me.Tax4box3)
        Me.scale4Panel.Controls.Add(Me.Label57)
        Me.scale4Panel.Controls.Add(Me.savescale4But)
        Me.scale4Panel.BackColor = System.Drawing.Color.White
        Me.scale4Panel.Visible = False
        Me.scale4Panel.Location = New System.Drawing.Point(132, 100)
        Me.scale4Panel.Name = "scale4Panel"
        Me.scale4Panel.Size = New System.Drawing.Size(300, 170)
        Me.scale4Panel.TabIndex = 13
        '
        'Scale4Label
        '
        Me.Scale4Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Scale4Label.Location = New System.Drawing.Point(8, 6)
        Me.Scale4Label.Name = "Scale4Label"
        Me.Scale4Label.Size = New System.Drawing.Size(285, 18)
        Me.Scale4Label.TabIndex = 0
        Me.Scale4Label.Text = "SCALE 4 - flat rates %"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 34)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(190, 16)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "No tax file number %"
        '
        'Tax4Box1
        '
        Me.Tax4Box1.Location = New System.Drawing.Point(205, 31)
        Me.Tax4Box1.Name = "Tax4Box1"
        Me.Tax4Box1.Size = New System.Drawing.Size(80, 20)
        Me.Tax4Box1.TabIndex = 2
        Me.Tax4Box1.Tag = "Rate for tax types 7, 8, 13"
        Me.Tax4Box1.Text = ""
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 62)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(190, 16)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Horticulture / shearers %"
        '
        'tax4Box2
        '
        Me.tax4Box2.Location = New System.Drawing.Point(205, 59)
        Me.tax4Box2.Name = "tax4Box2"
        Me.tax4Box2.Size = New System.Drawing.Size(80, 20)
        Me.tax4Box2.TabIndex = 4
        Me.tax4Box2.Tag = "Rate for tax types 9, 10"
        Me.tax4Box2.Text = ""
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(8, 90)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(190, 16)
        Me.Label56.TabIndex = 5
        Me.Label56.Text = "Working holiday / seasonal %"
        '
        'Tax4box3
        '
        Me.Tax4box3.Location = New System.Drawing.Point(205, 87)
        Me.Tax4box3.Name = "Tax4box3"
        Me.Tax4box3.Size = New System.Drawing.Size(80, 20)
        Me.Tax4box3.TabIndex = 6
        Me.Tax4box3.Tag = "Rate for tax types 11, 14"
        Me.Tax4box3.Text = ""
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(8, 112)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(190, 16)
        Me.Label57.TabIndex = 7
        Me.Label57.Text = ""
        '
        'savescale4But
        '
        Me.savescale4But.Location = New System.Drawing.Point(8, 132)
        Me.savescale4But.Name = "savescale4But"
        Me.savescale4But.Size = New System.Drawing.Size(150, 28)
        Me.savescale4But.TabIndex = 8
        Me.savescale4But.Tag = "Save the scale 4 rates"
        Me.savescale4But.Text = "Save Scale &4"
        '
        'Panelmed
        '
        Me.Panelmed.Controls.Add(Me.Label25)
        Me.Panelmed.Controls.Add(Me.Label27)
        Me.Panelmed.Controls.Add(Me.Label33)
        Me.Panelmed.Controls.Add(Me.Label34)
        Me.Panelmed.Controls.Add(Me.Label35)
        Me.Panelmed.Controls.Add(Me.Label36)
        Me.Panelmed.Controls.Add(Me.Label37)
        Me.Panelmed.Controls.Add(Me.Label59)
        Me.Panelmed.Controls.Add(Me.Label60)
        Me.Panelmed.BackColor = System.Drawing.Color.White
        Me.Panelmed.Visible = False
        Me.Panelmed.Location = New System.Drawing.Point(455, 30)
        Me.Panelmed.Name = "Panelmed"
        Me.Panelmed.Size = New System.Drawing.Size(250, 200)
        Me.Panelmed.TabIndex = 14
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(6, 6)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(238, 18)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Medicare rows read in the pay:"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(6, 27)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(238, 18)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Row 1  weekly low income threshold"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(6, 48)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(238, 18)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "Row 2  weekly family threshold"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(6, 69)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(238, 18)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "Row 3  added for each child"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(6, 90)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(238, 18)
        Me.Label35.TabIndex = 4
        Me.Label35.Text = "Row 4  levy rate %"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(6, 111)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(238, 18)
        Me.Label36.TabIndex = 5
        Me.Label36.Text = "Row 5  shade-in rate %"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(6, 132)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(238, 18)
        Me.Label37.TabIndex = 6
        Me.Label37.Text = "Rows 6 - 12 are not read"
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(6, 153)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(238, 18)
        Me.Label59.TabIndex = 7
        Me.Label59.Text = "Columns: scale 2, scale 6, scale 7"
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(6, 174)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(238, 18)
        Me.Label60.TabIndex = 8
        Me.Label60.Text = ""
        '
        'but1004
        '
        Me.but1004.Location = New System.Drawing.Point(455, 240)
        Me.but1004.Name = "but1004"
        Me.but1004.Size = New System.Drawing.Size(124, 32)
        Me.but1004.TabIndex = 15
        Me.but1004.Tag = "ATO Schedule 1 - formulas for the amounts withheld"
        Me.but1004.Text = "Formulas (Sched 1)"
        '
        'But2173
        '
        Me.But2173.Location = New System.Drawing.Point(582, 240)
        Me.But2173.Name = "But2173"
        Me.But2173.Size = New System.Drawing.Size(124, 32)
        Me.But2173.TabIndex = 16
        Me.But2173.Tag = "ATO study and training loan table"
        Me.But2173.Text = "HELP / SSL Table"
        '
        'terminationBut
        '
        Me.terminationBut.Location = New System.Drawing.Point(455, 276)
        Me.terminationBut.Name = "terminationBut"
        Me.terminationBut.Size = New System.Drawing.Size(124, 32)
        Me.terminationBut.TabIndex = 17
        Me.terminationBut.Tag = "ATO tax table for unused leave on termination"
        Me.terminationBut.Text = "Termination (Sched 7)"
        '
        'ButNat1013
        '
        Me.ButNat1013.Location = New System.Drawing.Point(582, 276)
        Me.ButNat1013.Name = "ButNat1013"
        Me.ButNat1013.Size = New System.Drawing.Size(124, 32)
        Me.ButNat1013.TabIndex = 18
        Me.ButNat1013.Tag = "ATO NAT 1013 publication"
        Me.ButNat1013.Text = "NAT 1013"
        '
        'ButNat1005
        '
        Me.ButNat1005.Location = New System.Drawing.Point(455, 312)
        Me.ButNat1005.Name = "ButNat1005"
        Me.ButNat1005.Size = New System.Drawing.Size(124, 32)
        Me.ButNat1005.TabIndex = 19
        Me.ButNat1005.Tag = "ATO weekly tax table"
        Me.ButNat1005.Text = "NAT 1005 Weekly"
        '
        'alltablebut
        '
        Me.alltablebut.Location = New System.Drawing.Point(582, 312)
        Me.alltablebut.Name = "alltablebut"
        Me.alltablebut.Size = New System.Drawing.Size(124, 32)
        Me.alltablebut.TabIndex = 20
        Me.alltablebut.Tag = "ATO tax tables"
        Me.alltablebut.Text = "All Tax Tables"
        '
        'allowtablebut
        '
        Me.allowtablebut.Location = New System.Drawing.Point(455, 348)
        Me.allowtablebut.Name = "allowtablebut"
        Me.allowtablebut.Size = New System.Drawing.Size(124, 32)
        Me.allowtablebut.TabIndex = 21
        Me.allowtablebut.Tag = "ATO withholding for allowances"
        Me.allowtablebut.Text = "Allowances"
        '
        'nat4466but
        '
        Me.nat4466but.Location = New System.Drawing.Point(582, 348)
        Me.nat4466but.Name = "nat4466but"
        Me.nat4466but.Size = New System.Drawing.Size(124, 32)
        Me.nat4466but.TabIndex = 22
        Me.nat4466but.Tag = "ATO NAT 4466 publication"
        Me.nat4466but.Text = "NAT 4466"
        '
        'WorkingHolBut
        '
        Me.WorkingHolBut.Location = New System.Drawing.Point(455, 384)
        Me.WorkingHolBut.Name = "WorkingHolBut"
        Me.WorkingHolBut.Size = New System.Drawing.Size(124, 32)
        Me.WorkingHolBut.TabIndex = 23
        Me.WorkingHolBut.Tag = "ATO tax table for working holiday makers"
        Me.WorkingHolBut.Text = "Working Holiday"
        '
        'copyExitBut
        '
        Me.copyExitBut.Location = New System.Drawing.Point(582, 384)
        Me.copyExitBut.Name = "copyExitBut"
        Me.copyExitBut.Size = New System.Drawing.Size(124, 32)
        Me.copyExitBut.TabIndex = 24
        Me.copyExitBut.Tag = "Go back to the main screen"
        Me.copyExitBut.Text = "&Back"
        '
        'Label15
        '
        Me.Label15.Visible = False
        Me.Label15.Location = New System.Drawing.Point(8, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(2, 2)
        Me.Label15.TabIndex = 25
        '
        'Label17
        '
        Me.Label17.Visible = False
        Me.Label17.Location = New System.Drawing.Point(8, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(2, 2)
        Me.Label17.TabIndex = 26
        '
        'Label32
        '
        Me.Label32.Visible = False
        Me.Label32.Location = New System.Drawing.Point(8, 8)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(2, 2)
        Me.Label32.TabIndex = 27
        '
        'Label38
        '
        Me.Label38.Visible = False
        Me.Label38.Location = New System.Drawing.Point(8, 8)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(2, 2)
        Me.Label38.TabIndex = 28
        '
        'Label55
        '
        Me.Label55.Visible = False
        Me.Label55.Location = New System.Drawing.Point(8, 8)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(2, 2)
        Me.Label55.TabIndex = 29
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(300, 2)
        Me.Label18.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label19.Location = New System.Drawing.Point(0, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(2, 150)
        Me.Label19.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label20.Location = New System.Drawing.Point(298, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(2, 150)
        Me.Label20.TabIndex = 2
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label21.Location = New System.Drawing.Point(0, 148)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(300, 2)
        Me.Label21.TabIndex = 3
        '
        'newlabel
        '
        Me.newlabel.Location = New System.Drawing.Point(10, 10)
        Me.newlabel.Name = "newlabel"
        Me.newlabel.Size = New System.Drawing.Size(280, 18)
        Me.newlabel.TabIndex = 4
        Me.newlabel.Text = ""
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(10, 40)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 16)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "File Name"
        '
        'NewfileBox
        '
        Me.NewfileBox.Location = New System.Drawing.Point(90, 37)
        Me.NewfileBox.Name = "NewfileBox"
        Me.NewfileBox.Size = New System.Drawing.Size(200, 20)
        Me.NewfileBox.TabIndex = 6
        Me.NewfileBox.Tag = "Name of the file"
        Me.NewfileBox.Text = ""
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(10, 62)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(280, 16)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = ""
        '
        'Label24
        '
        Me.Label24.Visible = False
        Me.Label24.Location = New System.Drawing.Point(10, 80)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(2, 2)
        Me.Label24.TabIndex = 8
        '
        'Label28
        '
        Me.Label28.Visible = False
        Me.Label28.Location = New System.Drawing.Point(10, 80)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(2, 2)
        Me.Label28.TabIndex = 9
        '
        'newOkBut
        '
        Me.newOkBut.Location = New System.Drawing.Point(10, 110)
        Me.newOkBut.Name = "newOkBut"
        Me.newOkBut.Size = New System.Drawing.Size(90, 28)
        Me.newOkBut.TabIndex = 10
        Me.newOkBut.Tag = "Make the file"
        Me.newOkBut.Text = "&OK"
        '
        'renameBut
        '
        Me.renameBut.Location = New System.Drawing.Point(105, 110)
        Me.renameBut.Name = "renameBut"
        Me.renameBut.Size = New System.Drawing.Size(90, 28)
        Me.renameBut.TabIndex = 11
        Me.renameBut.Tag = "Rename the file"
        Me.renameBut.Text = "&Rename"
        '
        'newexitbut
        '
        Me.newexitbut.Location = New System.Drawing.Point(200, 110)
        Me.newexitbut.Name = "newexitbut"
        Me.newexitbut.Size = New System.Drawing.Size(90, 28)
        Me.newexitbut.TabIndex = 12
        Me.newexitbut.Tag = "Leave without a change"
        Me.newexitbut.Text = "E&xit"
        '
        'wageform
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(714, 561)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "wageform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Wages"
        Me.Controls.Add(Me.newfilepanel)
        Me.Controls.Add(Me.amainpanel)
        Me.Controls.Add(Me.asetupPanel)
        Me.Controls.Add(Me.acopypanel)
        Me.Controls.Add(Me.buttonPanel)
        Me.Controls.Add(Me.topbarPanel)
        Me.Controls.Add(Me.botpanel)
        Me.Panelmed.ResumeLayout(False)
        Me.scale4Panel.ResumeLayout(False)
        Me.scalePanel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.iconPanel.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.botpanel.ResumeLayout(False)
        Me.topbarPanel.ResumeLayout(False)
        Me.buttonPanel.ResumeLayout(False)
        Me.acopypanel.ResumeLayout(False)
        Me.asetupPanel.ResumeLayout(False)
        Me.amainpanel.ResumeLayout(False)
        Me.newfilepanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
