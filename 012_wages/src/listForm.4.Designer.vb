Partial Class listForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BizSetupPanel = New System.Windows.Forms.Panel()
        Me.SuperPanel = New System.Windows.Forms.Panel()
        Me.listPanel = New System.Windows.Forms.Panel()
        Me.totalPanel = New System.Windows.Forms.Panel()
        Me.botpanel = New System.Windows.Forms.Panel()
        Me.toppanel = New System.Windows.Forms.Panel()
        Me.recnumCol = New System.Windows.Forms.ColumnHeader()
        Me.datecol = New System.Windows.Forms.ColumnHeader()
        Me.paidtoCol = New System.Windows.Forms.ColumnHeader()
        Me.dayscol = New System.Windows.Forms.ColumnHeader()
        Me.NameCol = New System.Windows.Forms.ColumnHeader()
        Me.hourscol = New System.Windows.Forms.ColumnHeader()
        Me.OtCol = New System.Windows.Forms.ColumnHeader()
        Me.Grosscol = New System.Windows.Forms.ColumnHeader()
        Me.TaxCol = New System.Windows.Forms.ColumnHeader()
        Me.SuperCol = New System.Windows.Forms.ColumnHeader()
        Me.deductCol = New System.Windows.Forms.ColumnHeader()
        Me.alowanceCol = New System.Windows.Forms.ColumnHeader()
        Me.bulkCol = New System.Windows.Forms.ColumnHeader()
        Me.loadingCol = New System.Windows.Forms.ColumnHeader()
        Me.NetCol = New System.Windows.Forms.ColumnHeader()
        Me.SickCol = New System.Windows.Forms.ColumnHeader()
        Me.holCol = New System.Windows.Forms.ColumnHeader()
        Me.workdayscol = New System.Windows.Forms.ColumnHeader()
        Me.baseCol = New System.Windows.Forms.ColumnHeader()
        Me.SupConCol = New System.Windows.Forms.ColumnHeader()
        Me.ColSuperExtra = New System.Windows.Forms.ColumnHeader()
        Me.ColNumber = New System.Windows.Forms.ColumnHeader()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.RareGraphicsExport = New RareFind.DigitalDocumentCreation.Graphics(Me.components)
        Me.toplabel = New System.Windows.Forms.Label()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.yearCombo = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.payrunCombo = New System.Windows.Forms.ComboBox()
        Me.openSBarBut = New System.Windows.Forms.Button()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.findBut = New System.Windows.Forms.Button()
        Me.allbut = New System.Windows.Forms.Button()
        Me.printslipBut = New System.Windows.Forms.Button()
        Me.listPrintbut = New System.Windows.Forms.Button()
        Me.AdjustBut = New System.Windows.Forms.Button()
        Me.superBut = New System.Windows.Forms.Button()
        Me.deletebut = New System.Windows.Forms.Button()
        Me.undeletebut = New System.Windows.Forms.Button()
        Me.changebut = New System.Windows.Forms.Button()
        Me.nottagbut = New System.Windows.Forms.Button()
        Me.taggedbut = New System.Windows.Forms.Button()
        Me.SuperTagBut = New System.Windows.Forms.Button()
        Me.STPbut = New System.Windows.Forms.Button()
        Me.SuperUpBut = New System.Windows.Forms.Button()
        Me.lpayrunBut = New System.Windows.Forms.Button()
        Me.Listall = New System.Windows.Forms.ListView()
        Me.notePanel = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.paymemoLabel = New System.Windows.Forms.Label()
        Me.scrollPanel = New System.Windows.Forms.Panel()
        Me.openBut = New System.Windows.Forms.Button()
        Me.PTopBut = New System.Windows.Forms.Button()
        Me.PUpBut = New System.Windows.Forms.Button()
        Me.upBut = New System.Windows.Forms.Button()
        Me.LeftBut = New System.Windows.Forms.Button()
        Me.RighBut = New System.Windows.Forms.Button()
        Me.DnBut = New System.Windows.Forms.Button()
        Me.PDnBut = New System.Windows.Forms.Button()
        Me.PBotBut = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.basebox = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.otBox = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BaseWBox = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.grossbox = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.taxbox = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.superbox = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.SupConBox = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.SupExtBox = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.deductBox = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.allowBox = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Bulkbox = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.loadingBox = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.netBox = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.holiBox = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.sickBox = New System.Windows.Forms.Label()
        Me.BaseWageLabel = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.STPruncombo = New System.Windows.Forms.ComboBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.companybox = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.clientidBox = New System.Windows.Forms.TextBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.ABNBox = New System.Windows.Forms.TextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.BranchBox = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.wpnBox = New System.Windows.Forms.TextBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.AddBox = New System.Windows.Forms.TextBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.CityBox = New System.Windows.Forms.TextBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.stateBox = New System.Windows.Forms.TextBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.pcodeBox = New System.Windows.Forms.TextBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.contactBox = New System.Windows.Forms.TextBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.BizPhBox = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.emailBox = New System.Windows.Forms.TextBox()
        Me.banklabel = New System.Windows.Forms.Label()
        Me.certCk = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CertNamebox = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ddBox = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.MMbox = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.YYbox = New System.Windows.Forms.TextBox()
        Me.amendCk = New System.Windows.Forms.CheckBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.biznameOKBut = New System.Windows.Forms.Button()
        Me.stpexitbut = New System.Windows.Forms.Button()
        Me.agentPanel = New System.Windows.Forms.Panel()
        Me.agentusedCk = New System.Windows.Forms.CheckBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.agentABNbox = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.AgentRegobox = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.AgentContactBox = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.AgentemailBox = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.agentPHbox = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.AgentIDbox = New System.Windows.Forms.TextBox()
        Me.agentsignCk = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.agentdaybox = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.agentmonthBox = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.agentYearBox = New System.Windows.Forms.TextBox()
        Me.STPbutPanel = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.updateSTPBut = New System.Windows.Forms.Button()
        Me.lastPayBut = New System.Windows.Forms.Button()
        Me.STPprintCk = New System.Windows.Forms.CheckBox()
        Me.fileRepCK = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.uploadBut = New System.Windows.Forms.Button()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.SuperRunCombo = New System.Windows.Forms.ComboBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.companybox2 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.clientidBox2 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.ABNBox2 = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.BranchBox2 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.wpnBox2 = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.AddBox2 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.CityBox2 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.stateBox2 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.pcodeBox2 = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.contactBox2 = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.BizPhBox2 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.emailBox2 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.DDbox2 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.MMbox2 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.YYbox2 = New System.Windows.Forms.TextBox()
        Me.CheckCK = New System.Windows.Forms.CheckBox()
        Me.superExitBut = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.supUserBox = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.supPassBox = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.helpButt = New System.Windows.Forms.Button()
        Me.SuperbutPanel = New System.Windows.Forms.Panel()
        Me.Labelsuper = New System.Windows.Forms.Label()
        Me.PrintSupDetailCk = New System.Windows.Forms.CheckBox()
        Me.printSupListCk = New System.Windows.Forms.CheckBox()
        Me.SupListBut = New System.Windows.Forms.Button()
        Me.uploadSuperbut = New System.Windows.Forms.Button()
        Me.SuperDoneBut = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.BizSetupPanel.SuspendLayout()
        Me.SuperPanel.SuspendLayout()
        Me.listPanel.SuspendLayout()
        Me.totalPanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.toppanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.notePanel.SuspendLayout()
        Me.scrollPanel.SuspendLayout()
        Me.agentPanel.SuspendLayout()
        Me.STPbutPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuperbutPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BizSetupPanel
        '
        Me.BizSetupPanel.Controls.Add(Me.Label105)
        Me.BizSetupPanel.Controls.Add(Me.Label9)
        Me.BizSetupPanel.Controls.Add(Me.STPruncombo)
        Me.BizSetupPanel.Controls.Add(Me.Label106)
        Me.BizSetupPanel.Controls.Add(Me.companybox)
        Me.BizSetupPanel.Controls.Add(Me.Label37)
        Me.BizSetupPanel.Controls.Add(Me.clientidBox)
        Me.BizSetupPanel.Controls.Add(Me.Label103)
        Me.BizSetupPanel.Controls.Add(Me.ABNBox)
        Me.BizSetupPanel.Controls.Add(Me.Label101)
        Me.BizSetupPanel.Controls.Add(Me.BranchBox)
        Me.BizSetupPanel.Controls.Add(Me.Label31)
        Me.BizSetupPanel.Controls.Add(Me.wpnBox)
        Me.BizSetupPanel.Controls.Add(Me.Label99)
        Me.BizSetupPanel.Controls.Add(Me.AddBox)
        Me.BizSetupPanel.Controls.Add(Me.Label107)
        Me.BizSetupPanel.Controls.Add(Me.CityBox)
        Me.BizSetupPanel.Controls.Add(Me.Label108)
        Me.BizSetupPanel.Controls.Add(Me.stateBox)
        Me.BizSetupPanel.Controls.Add(Me.Label97)
        Me.BizSetupPanel.Controls.Add(Me.pcodeBox)
        Me.BizSetupPanel.Controls.Add(Me.Label95)
        Me.BizSetupPanel.Controls.Add(Me.contactBox)
        Me.BizSetupPanel.Controls.Add(Me.Label109)
        Me.BizSetupPanel.Controls.Add(Me.BizPhBox)
        Me.BizSetupPanel.Controls.Add(Me.Label38)
        Me.BizSetupPanel.Controls.Add(Me.emailBox)
        Me.BizSetupPanel.Controls.Add(Me.banklabel)
        Me.BizSetupPanel.Controls.Add(Me.certCk)
        Me.BizSetupPanel.Controls.Add(Me.Label21)
        Me.BizSetupPanel.Controls.Add(Me.CertNamebox)
        Me.BizSetupPanel.Controls.Add(Me.Label14)
        Me.BizSetupPanel.Controls.Add(Me.ddBox)
        Me.BizSetupPanel.Controls.Add(Me.Label22)
        Me.BizSetupPanel.Controls.Add(Me.MMbox)
        Me.BizSetupPanel.Controls.Add(Me.Label23)
        Me.BizSetupPanel.Controls.Add(Me.YYbox)
        Me.BizSetupPanel.Controls.Add(Me.amendCk)
        Me.BizSetupPanel.Controls.Add(Me.Label110)
        Me.BizSetupPanel.Controls.Add(Me.Label111)
        Me.BizSetupPanel.Controls.Add(Me.Label112)
        Me.BizSetupPanel.Controls.Add(Me.biznameOKBut)
        Me.BizSetupPanel.Controls.Add(Me.stpexitbut)
        Me.BizSetupPanel.Controls.Add(Me.agentPanel)
        Me.BizSetupPanel.Controls.Add(Me.STPbutPanel)
        Me.BizSetupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.BizSetupPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BizSetupPanel.Visible = False
        Me.BizSetupPanel.Location = New System.Drawing.Point(360, 50)
        Me.BizSetupPanel.Name = "BizSetupPanel"
        Me.BizSetupPanel.Size = New System.Drawing.Size(620, 520)
        Me.BizSetupPanel.TabIndex = 0
        '
        'SuperPanel
        '
        Me.SuperPanel.Controls.Add(Me.Label57)
        Me.SuperPanel.Controls.Add(Me.Label53)
        Me.SuperPanel.Controls.Add(Me.SuperRunCombo)
        Me.SuperPanel.Controls.Add(Me.Label58)
        Me.SuperPanel.Controls.Add(Me.companybox2)
        Me.SuperPanel.Controls.Add(Me.Label59)
        Me.SuperPanel.Controls.Add(Me.clientidBox2)
        Me.SuperPanel.Controls.Add(Me.Label60)
        Me.SuperPanel.Controls.Add(Me.ABNBox2)
        Me.SuperPanel.Controls.Add(Me.Label61)
        Me.SuperPanel.Controls.Add(Me.BranchBox2)
        Me.SuperPanel.Controls.Add(Me.Label62)
        Me.SuperPanel.Controls.Add(Me.wpnBox2)
        Me.SuperPanel.Controls.Add(Me.Label56)
        Me.SuperPanel.Controls.Add(Me.AddBox2)
        Me.SuperPanel.Controls.Add(Me.Label55)
        Me.SuperPanel.Controls.Add(Me.CityBox2)
        Me.SuperPanel.Controls.Add(Me.Label54)
        Me.SuperPanel.Controls.Add(Me.stateBox2)
        Me.SuperPanel.Controls.Add(Me.Label39)
        Me.SuperPanel.Controls.Add(Me.pcodeBox2)
        Me.SuperPanel.Controls.Add(Me.Label70)
        Me.SuperPanel.Controls.Add(Me.contactBox2)
        Me.SuperPanel.Controls.Add(Me.Label71)
        Me.SuperPanel.Controls.Add(Me.BizPhBox2)
        Me.SuperPanel.Controls.Add(Me.Label69)
        Me.SuperPanel.Controls.Add(Me.emailBox2)
        Me.SuperPanel.Controls.Add(Me.Label49)
        Me.SuperPanel.Controls.Add(Me.DDbox2)
        Me.SuperPanel.Controls.Add(Me.Label50)
        Me.SuperPanel.Controls.Add(Me.MMbox2)
        Me.SuperPanel.Controls.Add(Me.Label51)
        Me.SuperPanel.Controls.Add(Me.YYbox2)
        Me.SuperPanel.Controls.Add(Me.CheckCK)
        Me.SuperPanel.Controls.Add(Me.superExitBut)
        Me.SuperPanel.Controls.Add(Me.GroupBox1)
        Me.SuperPanel.Controls.Add(Me.SuperbutPanel)
        Me.SuperPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.SuperPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SuperPanel.Visible = False
        Me.SuperPanel.Location = New System.Drawing.Point(360, 50)
        Me.SuperPanel.Name = "SuperPanel"
        Me.SuperPanel.Size = New System.Drawing.Size(620, 520)
        Me.SuperPanel.TabIndex = 1
        '
        'listPanel
        '
        Me.listPanel.Controls.Add(Me.Listall)
        Me.listPanel.Controls.Add(Me.notePanel)
        Me.listPanel.Controls.Add(Me.scrollPanel)
        Me.listPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.listPanel.Location = New System.Drawing.Point(0, 92)
        Me.listPanel.Name = "listPanel"
        Me.listPanel.Size = New System.Drawing.Size(1008, 380)
        Me.listPanel.TabIndex = 2
        '
        'totalPanel
        '
        Me.totalPanel.Controls.Add(Me.Label3)
        Me.totalPanel.Controls.Add(Me.basebox)
        Me.totalPanel.Controls.Add(Me.Label4)
        Me.totalPanel.Controls.Add(Me.otBox)
        Me.totalPanel.Controls.Add(Me.Label5)
        Me.totalPanel.Controls.Add(Me.BaseWBox)
        Me.totalPanel.Controls.Add(Me.Label6)
        Me.totalPanel.Controls.Add(Me.grossbox)
        Me.totalPanel.Controls.Add(Me.Label7)
        Me.totalPanel.Controls.Add(Me.taxbox)
        Me.totalPanel.Controls.Add(Me.Label8)
        Me.totalPanel.Controls.Add(Me.superbox)
        Me.totalPanel.Controls.Add(Me.Label12)
        Me.totalPanel.Controls.Add(Me.SupConBox)
        Me.totalPanel.Controls.Add(Me.Label19)
        Me.totalPanel.Controls.Add(Me.SupExtBox)
        Me.totalPanel.Controls.Add(Me.Label13)
        Me.totalPanel.Controls.Add(Me.deductBox)
        Me.totalPanel.Controls.Add(Me.Label15)
        Me.totalPanel.Controls.Add(Me.allowBox)
        Me.totalPanel.Controls.Add(Me.Label10)
        Me.totalPanel.Controls.Add(Me.Bulkbox)
        Me.totalPanel.Controls.Add(Me.Label17)
        Me.totalPanel.Controls.Add(Me.loadingBox)
        Me.totalPanel.Controls.Add(Me.Label11)
        Me.totalPanel.Controls.Add(Me.netBox)
        Me.totalPanel.Controls.Add(Me.Label18)
        Me.totalPanel.Controls.Add(Me.holiBox)
        Me.totalPanel.Controls.Add(Me.Label20)
        Me.totalPanel.Controls.Add(Me.sickBox)
        Me.totalPanel.Controls.Add(Me.BaseWageLabel)
        Me.totalPanel.Controls.Add(Me.Label63)
        Me.totalPanel.Controls.Add(Me.Label64)
        Me.totalPanel.Controls.Add(Me.Label65)
        Me.totalPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.totalPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.totalPanel.Location = New System.Drawing.Point(0, 472)
        Me.totalPanel.Name = "totalPanel"
        Me.totalPanel.Size = New System.Drawing.Size(1008, 100)
        Me.totalPanel.TabIndex = 3
        '
        'botpanel
        '
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Controls.Add(Me.Label1)
        Me.botpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 572)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(1008, 30)
        Me.botpanel.TabIndex = 4
        '
        'toppanel
        '
        Me.toppanel.Controls.Add(Me.toplabel)
        Me.toppanel.Controls.Add(Me.topbutpanel)
        Me.toppanel.Controls.Add(Me.Label24)
        Me.toppanel.Controls.Add(Me.yearCombo)
        Me.toppanel.Controls.Add(Me.Label2)
        Me.toppanel.Controls.Add(Me.payrunCombo)
        Me.toppanel.Controls.Add(Me.openSBarBut)
        Me.toppanel.Controls.Add(Me.exitbut)
        Me.toppanel.Controls.Add(Me.findBut)
        Me.toppanel.Controls.Add(Me.allbut)
        Me.toppanel.Controls.Add(Me.printslipBut)
        Me.toppanel.Controls.Add(Me.listPrintbut)
        Me.toppanel.Controls.Add(Me.AdjustBut)
        Me.toppanel.Controls.Add(Me.superBut)
        Me.toppanel.Controls.Add(Me.deletebut)
        Me.toppanel.Controls.Add(Me.undeletebut)
        Me.toppanel.Controls.Add(Me.changebut)
        Me.toppanel.Controls.Add(Me.nottagbut)
        Me.toppanel.Controls.Add(Me.taggedbut)
        Me.toppanel.Controls.Add(Me.SuperTagBut)
        Me.toppanel.Controls.Add(Me.STPbut)
        Me.toppanel.Controls.Add(Me.SuperUpBut)
        Me.toppanel.Controls.Add(Me.lpayrunBut)
        Me.toppanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.toppanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toppanel.Location = New System.Drawing.Point(0, 0)
        Me.toppanel.Name = "toppanel"
        Me.toppanel.Size = New System.Drawing.Size(1008, 92)
        Me.toppanel.TabIndex = 5
        '
        'recnumCol
        '
        Me.recnumCol.Text = "Rec"
        Me.recnumCol.Width = 60
        '
        'datecol
        '
        Me.datecol.Text = "Pay Date"
        Me.datecol.Width = 75
        '
        'paidtoCol
        '
        Me.paidtoCol.Text = "Paid To"
        Me.paidtoCol.Width = 75
        '
        'dayscol
        '
        Me.dayscol.Text = "Days"
        Me.dayscol.Width = 40
        '
        'NameCol
        '
        Me.NameCol.Text = "Name"
        Me.NameCol.Width = 150
        '
        'hourscol
        '
        Me.hourscol.Text = "Hours"
        Me.hourscol.Width = 50
        '
        'OtCol
        '
        Me.OtCol.Text = "O/T"
        Me.OtCol.Width = 40
        '
        'Grosscol
        '
        Me.Grosscol.Text = "Gross"
        Me.Grosscol.Width = 75
        '
        'TaxCol
        '
        Me.TaxCol.Text = "Tax"
        Me.TaxCol.Width = 70
        '
        'SuperCol
        '
        Me.SuperCol.Text = "Super"
        Me.SuperCol.Width = 75
        '
        'deductCol
        '
        Me.deductCol.Text = "Deduct"
        Me.deductCol.Width = 65
        '
        'alowanceCol
        '
        Me.alowanceCol.Text = "Allow"
        Me.alowanceCol.Width = 65
        '
        'bulkCol
        '
        Me.bulkCol.Text = "Lump"
        Me.bulkCol.Width = 60
        '
        'loadingCol
        '
        Me.loadingCol.Text = "Loading"
        Me.loadingCol.Width = 60
        '
        'NetCol
        '
        Me.NetCol.Text = "Net"
        Me.NetCol.Width = 75
        '
        'SickCol
        '
        Me.SickCol.Text = "Sick"
        Me.SickCol.Width = 40
        '
        'holCol
        '
        Me.holCol.Text = "Hol"
        Me.holCol.Width = 40
        '
        'workdayscol
        '
        Me.workdayscol.Text = "Work"
        Me.workdayscol.Width = 40
        '
        'baseCol
        '
        Me.baseCol.Text = "Base"
        Me.baseCol.Width = 70
        '
        'SupConCol
        '
        Me.SupConCol.Text = "SupCon"
        Me.SupConCol.Width = 65
        '
        'ColSuperExtra
        '
        Me.ColSuperExtra.Text = "Sup Extra"
        Me.ColSuperExtra.Width = 65
        '
        'ColNumber
        '
        Me.ColNumber.Text = "No"
        Me.ColNumber.Width = 40
        '
        'Timer2
        '
        '
        'PrintDocument1
        '
        '
        'RareGraphicsExport
        '
        '
        'toplabel
        '
        Me.toplabel.BackColor = System.Drawing.Color.Transparent
        Me.toplabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toplabel.ForeColor = System.Drawing.Color.Indigo
        Me.toplabel.Location = New System.Drawing.Point(8, 4)
        Me.toplabel.Name = "toplabel"
        Me.toplabel.Size = New System.Drawing.Size(300, 26)
        Me.toplabel.TabIndex = 0
        Me.toplabel.Text = "Wages Paid"
        '
        'topbutpanel
        '
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.BackColor = System.Drawing.Color.LightGray
        Me.topbutpanel.Location = New System.Drawing.Point(884, 4)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(116, 28)
        Me.topbutpanel.TabIndex = 1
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
        Me.tmaxbut.Tag = "Full size"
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
        Me.texitbut.Tag = "Back to the wages screen"
        Me.texitbut.Text = "X"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(320, 8)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 16)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "Year"
        '
        'yearCombo
        '
        Me.yearCombo.Location = New System.Drawing.Point(360, 5)
        Me.yearCombo.Name = "yearCombo"
        Me.yearCombo.Size = New System.Drawing.Size(70, 21)
        Me.yearCombo.TabIndex = 3
        Me.yearCombo.Tag = "Tax year to list"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(440, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Pay Run"
        '
        'payrunCombo
        '
        Me.payrunCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.payrunCombo.Location = New System.Drawing.Point(500, 5)
        Me.payrunCombo.Name = "payrunCombo"
        Me.payrunCombo.Size = New System.Drawing.Size(130, 21)
        Me.payrunCombo.TabIndex = 5
        Me.payrunCombo.Tag = "Show one pay run or all dates"
        '
        'openSBarBut
        '
        Me.openSBarBut.Location = New System.Drawing.Point(640, 4)
        Me.openSBarBut.Name = "openSBarBut"
        Me.openSBarBut.Size = New System.Drawing.Size(90, 24)
        Me.openSBarBut.TabIndex = 6
        Me.openSBarBut.Tag = "Show the scroll buttons"
        Me.openSBarBut.Text = "Scroll Bar"
        '
        'exitbut
        '
        Me.exitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbut.Location = New System.Drawing.Point(4, 36)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(60, 50)
        Me.exitbut.TabIndex = 7
        Me.exitbut.Tag = "Back to the wages screen"
        Me.exitbut.Text = "E&xit"
        '
        'findBut
        '
        Me.findBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findBut.Location = New System.Drawing.Point(66, 36)
        Me.findBut.Name = "findBut"
        Me.findBut.Size = New System.Drawing.Size(60, 50)
        Me.findBut.TabIndex = 8
        Me.findBut.Tag = "Find an employee in the list"
        Me.findBut.Text = "&Find"
        '
        'allbut
        '
        Me.allbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.allbut.Location = New System.Drawing.Point(128, 36)
        Me.allbut.Name = "allbut"
        Me.allbut.Size = New System.Drawing.Size(60, 50)
        Me.allbut.TabIndex = 9
        Me.allbut.Tag = "List all employees"
        Me.allbut.Text = "&All"
        '
        'printslipBut
        '
        Me.printslipBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printslipBut.Location = New System.Drawing.Point(190, 36)
        Me.printslipBut.Name = "printslipBut"
        Me.printslipBut.Size = New System.Drawing.Size(60, 50)
        Me.printslipBut.TabIndex = 10
        Me.printslipBut.Tag = "Print, view or e-mail the pay slip of the selected pay"
        Me.printslipBut.Text = "Pay &Slip"
        '
        'listPrintbut
        '
        Me.listPrintbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listPrintbut.Location = New System.Drawing.Point(252, 36)
        Me.listPrintbut.Name = "listPrintbut"
        Me.listPrintbut.Size = New System.Drawing.Size(60, 50)
        Me.listPrintbut.TabIndex = 11
        Me.listPrintbut.Tag = "Print the list"
        Me.listPrintbut.Text = "&Print List"
        '
        'AdjustBut
        '
        Me.AdjustBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdjustBut.Location = New System.Drawing.Point(314, 36)
        Me.AdjustBut.Name = "AdjustBut"
        Me.AdjustBut.Size = New System.Drawing.Size(60, 50)
        Me.AdjustBut.TabIndex = 12
        Me.AdjustBut.Tag = "Print the adjustments of the selected pay"
        Me.AdjustBut.Text = "Ad&justments"
        '
        'superBut
        '
        Me.superBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.superBut.Location = New System.Drawing.Point(376, 36)
        Me.superBut.Name = "superBut"
        Me.superBut.Size = New System.Drawing.Size(60, 50)
        Me.superBut.TabIndex = 13
        Me.superBut.Tag = "Print the super summary"
        Me.superBut.Text = "S&uper List"
        '
        'deletebut
        '
        Me.deletebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deletebut.Location = New System.Drawing.Point(438, 36)
        Me.deletebut.Name = "deletebut"
        Me.deletebut.Size = New System.Drawing.Size(60, 50)
        Me.deletebut.TabIndex = 14
        Me.deletebut.Tag = "Delete the selected pay (leave is put back)"
        Me.deletebut.Text = "&Delete"
        '
        'undeletebut
        '
        Me.undeletebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.undeletebut.Location = New System.Drawing.Point(500, 36)
        Me.undeletebut.Name = "undeletebut"
        Me.undeletebut.Size = New System.Drawing.Size(60, 50)
        Me.undeletebut.TabIndex = 15
        Me.undeletebut.Tag = "Undelete the last deleted pay"
        Me.undeletebut.Text = "&Undelete"
        '
        'changebut
        '
        Me.changebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changebut.Location = New System.Drawing.Point(562, 36)
        Me.changebut.Name = "changebut"
        Me.changebut.Size = New System.Drawing.Size(60, 50)
        Me.changebut.TabIndex = 16
        Me.changebut.Tag = "Show the memo of the selected pay"
        Me.changebut.Text = "&Memo"
        '
        'nottagbut
        '
        Me.nottagbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nottagbut.Location = New System.Drawing.Point(624, 36)
        Me.nottagbut.Name = "nottagbut"
        Me.nottagbut.Size = New System.Drawing.Size(60, 50)
        Me.nottagbut.TabIndex = 17
        Me.nottagbut.Tag = "List the super not yet sent"
        Me.nottagbut.Text = "Not Sent"
        '
        'taggedbut
        '
        Me.taggedbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taggedbut.Location = New System.Drawing.Point(686, 36)
        Me.taggedbut.Name = "taggedbut"
        Me.taggedbut.Size = New System.Drawing.Size(60, 50)
        Me.taggedbut.TabIndex = 18
        Me.taggedbut.Tag = "List the super sent"
        Me.taggedbut.Text = "Sent"
        '
        'SuperTagBut
        '
        Me.SuperTagBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperTagBut.Location = New System.Drawing.Point(748, 36)
        Me.SuperTagBut.Name = "SuperTagBut"
        Me.SuperTagBut.Size = New System.Drawing.Size(60, 50)
        Me.SuperTagBut.TabIndex = 19
        Me.SuperTagBut.Tag = "Tag the super of the listed pays as sent"
        Me.SuperTagBut.Text = "Tag Super"
        '
        'STPbut
        '
        Me.STPbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STPbut.Location = New System.Drawing.Point(810, 36)
        Me.STPbut.Name = "STPbut"
        Me.STPbut.Size = New System.Drawing.Size(60, 50)
        Me.STPbut.TabIndex = 20
        Me.STPbut.Tag = "Make the Single Touch Payroll file of a pay run"
        Me.STPbut.Text = "S&TP"
        '
        'SuperUpBut
        '
        Me.SuperUpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperUpBut.Location = New System.Drawing.Point(872, 36)
        Me.SuperUpBut.Name = "SuperUpBut"
        Me.SuperUpBut.Size = New System.Drawing.Size(60, 50)
        Me.SuperUpBut.TabIndex = 21
        Me.SuperUpBut.Tag = "Make the super upload file of a pay run"
        Me.SuperUpBut.Text = "Super Upload"
        '
        'lpayrunBut
        '
        Me.lpayrunBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lpayrunBut.Location = New System.Drawing.Point(934, 36)
        Me.lpayrunBut.Name = "lpayrunBut"
        Me.lpayrunBut.Size = New System.Drawing.Size(60, 50)
        Me.lpayrunBut.TabIndex = 22
        Me.lpayrunBut.Tag = "List the last pay run"
        Me.lpayrunBut.Text = "Last Run"
        '
        'Listall
        '
        Me.Listall.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.recnumCol, Me.datecol, Me.paidtoCol, Me.dayscol, Me.NameCol, Me.hourscol, Me.OtCol, Me.Grosscol, Me.TaxCol, Me.SuperCol, Me.deductCol, Me.alowanceCol, Me.bulkCol, Me.loadingCol, Me.NetCol, Me.SickCol, Me.holCol, Me.workdayscol, Me.baseCol, Me.SupConCol, Me.ColSuperExtra, Me.ColNumber})
        Me.Listall.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Listall.FullRowSelect = True
        Me.Listall.GridLines = True
        Me.Listall.HideSelection = False
        Me.Listall.MultiSelect = False
        Me.Listall.UseCompatibleStateImageBehavior = False
        Me.Listall.View = System.Windows.Forms.View.Details
        Me.Listall.VirtualMode = True
        Me.Listall.Location = New System.Drawing.Point(0, 0)
        Me.Listall.Name = "Listall"
        Me.Listall.Size = New System.Drawing.Size(1008, 380)
        Me.Listall.TabIndex = 0
        '
        'notePanel
        '
        Me.notePanel.Controls.Add(Me.Label16)
        Me.notePanel.Controls.Add(Me.paymemoLabel)
        Me.notePanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.notePanel.Visible = False
        Me.notePanel.Location = New System.Drawing.Point(300, 120)
        Me.notePanel.Name = "notePanel"
        Me.notePanel.Size = New System.Drawing.Size(400, 90)
        Me.notePanel.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(380, 16)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = ""
        '
        'paymemoLabel
        '
        Me.paymemoLabel.Location = New System.Drawing.Point(6, 24)
        Me.paymemoLabel.Name = "paymemoLabel"
        Me.paymemoLabel.Size = New System.Drawing.Size(388, 60)
        Me.paymemoLabel.TabIndex = 1
        Me.paymemoLabel.Text = ""
        '
        'scrollPanel
        '
        Me.scrollPanel.Controls.Add(Me.openBut)
        Me.scrollPanel.Controls.Add(Me.PTopBut)
        Me.scrollPanel.Controls.Add(Me.PUpBut)
        Me.scrollPanel.Controls.Add(Me.upBut)
        Me.scrollPanel.Controls.Add(Me.LeftBut)
        Me.scrollPanel.Controls.Add(Me.RighBut)
        Me.scrollPanel.Controls.Add(Me.DnBut)
        Me.scrollPanel.Controls.Add(Me.PDnBut)
        Me.scrollPanel.Controls.Add(Me.PBotBut)
        Me.scrollPanel.BackColor = System.Drawing.Color.LightGray
        Me.scrollPanel.Visible = False
        Me.scrollPanel.Location = New System.Drawing.Point(950, 40)
        Me.scrollPanel.Name = "scrollPanel"
        Me.scrollPanel.Size = New System.Drawing.Size(50, 300)
        Me.scrollPanel.TabIndex = 2
        '
        'openBut
        '
        Me.openBut.Location = New System.Drawing.Point(2, 2)
        Me.openBut.Name = "openBut"
        Me.openBut.Size = New System.Drawing.Size(46, 31)
        Me.openBut.TabIndex = 0
        Me.openBut.Text = "x"
        '
        'PTopBut
        '
        Me.PTopBut.Location = New System.Drawing.Point(2, 35)
        Me.PTopBut.Name = "PTopBut"
        Me.PTopBut.Size = New System.Drawing.Size(46, 31)
        Me.PTopBut.TabIndex = 1
        Me.PTopBut.Text = "Top"
        '
        'PUpBut
        '
        Me.PUpBut.Location = New System.Drawing.Point(2, 68)
        Me.PUpBut.Name = "PUpBut"
        Me.PUpBut.Size = New System.Drawing.Size(46, 31)
        Me.PUpBut.TabIndex = 2
        Me.PUpBut.Text = "PgUp"
        '
        'upBut
        '
        Me.upBut.Location = New System.Drawing.Point(2, 101)
        Me.upBut.Name = "upBut"
        Me.upBut.Size = New System.Drawing.Size(46, 31)
        Me.upBut.TabIndex = 3
        Me.upBut.Text = "Up"
        '
        'LeftBut
        '
        Me.LeftBut.Location = New System.Drawing.Point(2, 134)
        Me.LeftBut.Name = "LeftBut"
        Me.LeftBut.Size = New System.Drawing.Size(46, 31)
        Me.LeftBut.TabIndex = 4
        Me.LeftBut.Text = "<"
        '
        'RighBut
        '
        Me.RighBut.Location = New System.Drawing.Point(2, 167)
        Me.RighBut.Name = "RighBut"
        Me.RighBut.Size = New System.Drawing.Size(46, 31)
        Me.RighBut.TabIndex = 5
        Me.RighBut.Text = ">"
        '
        'DnBut
        '
        Me.DnBut.Location = New System.Drawing.Point(2, 200)
        Me.DnBut.Name = "DnBut"
        Me.DnBut.Size = New System.Drawing.Size(46, 31)
        Me.DnBut.TabIndex = 6
        Me.DnBut.Text = "Dn"
        '
        'PDnBut
        '
        Me.PDnBut.Location = New System.Drawing.Point(2, 233)
        Me.PDnBut.Name = "PDnBut"
        Me.PDnBut.Size = New System.Drawing.Size(46, 31)
        Me.PDnBut.TabIndex = 7
        Me.PDnBut.Text = "PgDn"
        '
        'PBotBut
        '
        Me.PBotBut.Location = New System.Drawing.Point(2, 266)
        Me.PBotBut.Name = "PBotBut"
        Me.PBotBut.Size = New System.Drawing.Size(46, 31)
        Me.PBotBut.TabIndex = 8
        Me.PBotBut.Text = "End"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Hours"
        '
        'basebox
        '
        Me.basebox.BackColor = System.Drawing.Color.White
        Me.basebox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.basebox.Location = New System.Drawing.Point(6, 24)
        Me.basebox.Name = "basebox"
        Me.basebox.Size = New System.Drawing.Size(120, 20)
        Me.basebox.TabIndex = 1
        Me.basebox.Tag = "Hours"
        Me.basebox.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(131, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "O/Time"
        '
        'otBox
        '
        Me.otBox.BackColor = System.Drawing.Color.White
        Me.otBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.otBox.Location = New System.Drawing.Point(131, 24)
        Me.otBox.Name = "otBox"
        Me.otBox.Size = New System.Drawing.Size(120, 20)
        Me.otBox.TabIndex = 3
        Me.otBox.Tag = "O/Time"
        Me.otBox.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(256, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Base Wage"
        '
        'BaseWBox
        '
        Me.BaseWBox.BackColor = System.Drawing.Color.White
        Me.BaseWBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BaseWBox.Location = New System.Drawing.Point(256, 24)
        Me.BaseWBox.Name = "BaseWBox"
        Me.BaseWBox.Size = New System.Drawing.Size(120, 20)
        Me.BaseWBox.TabIndex = 5
        Me.BaseWBox.Tag = "Base Wage"
        Me.BaseWBox.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(381, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Gross"
        '
        'grossbox
        '
        Me.grossbox.BackColor = System.Drawing.Color.White
        Me.grossbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grossbox.Location = New System.Drawing.Point(381, 24)
        Me.grossbox.Name = "grossbox"
        Me.grossbox.Size = New System.Drawing.Size(120, 20)
        Me.grossbox.TabIndex = 7
        Me.grossbox.Tag = "Gross"
        Me.grossbox.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(506, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 16)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Tax"
        '
        'taxbox
        '
        Me.taxbox.BackColor = System.Drawing.Color.White
        Me.taxbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.taxbox.Location = New System.Drawing.Point(506, 24)
        Me.taxbox.Name = "taxbox"
        Me.taxbox.Size = New System.Drawing.Size(120, 20)
        Me.taxbox.TabIndex = 9
        Me.taxbox.Tag = "Tax"
        Me.taxbox.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(631, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 16)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Super"
        '
        'superbox
        '
        Me.superbox.BackColor = System.Drawing.Color.White
        Me.superbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.superbox.Location = New System.Drawing.Point(631, 24)
        Me.superbox.Name = "superbox"
        Me.superbox.Size = New System.Drawing.Size(120, 20)
        Me.superbox.TabIndex = 11
        Me.superbox.Tag = "Super"
        Me.superbox.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(756, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 16)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Super Con"
        '
        'SupConBox
        '
        Me.SupConBox.BackColor = System.Drawing.Color.White
        Me.SupConBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SupConBox.Location = New System.Drawing.Point(756, 24)
        Me.SupConBox.Name = "SupConBox"
        Me.SupConBox.Size = New System.Drawing.Size(120, 20)
        Me.SupConBox.TabIndex = 13
        Me.SupConBox.Tag = "Super Con"
        Me.SupConBox.Text = ""
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(881, 6)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 16)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "Super Extra"
        '
        'SupExtBox
        '
        Me.SupExtBox.BackColor = System.Drawing.Color.White
        Me.SupExtBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SupExtBox.Location = New System.Drawing.Point(881, 24)
        Me.SupExtBox.Name = "SupExtBox"
        Me.SupExtBox.Size = New System.Drawing.Size(120, 20)
        Me.SupExtBox.TabIndex = 15
        Me.SupExtBox.Tag = "Super Extra"
        Me.SupExtBox.Text = ""
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(6, 50)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 16)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Deductions"
        '
        'deductBox
        '
        Me.deductBox.BackColor = System.Drawing.Color.White
        Me.deductBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.deductBox.Location = New System.Drawing.Point(6, 68)
        Me.deductBox.Name = "deductBox"
        Me.deductBox.Size = New System.Drawing.Size(120, 20)
        Me.deductBox.TabIndex = 17
        Me.deductBox.Tag = "Deductions"
        Me.deductBox.Text = ""
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(131, 50)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 16)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Allowances"
        '
        'allowBox
        '
        Me.allowBox.BackColor = System.Drawing.Color.White
        Me.allowBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.allowBox.Location = New System.Drawing.Point(131, 68)
        Me.allowBox.Name = "allowBox"
        Me.allowBox.Size = New System.Drawing.Size(120, 20)
        Me.allowBox.TabIndex = 19
        Me.allowBox.Tag = "Allowances"
        Me.allowBox.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(256, 50)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 16)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Lump Sums"
        '
        'Bulkbox
        '
        Me.Bulkbox.BackColor = System.Drawing.Color.White
        Me.Bulkbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bulkbox.Location = New System.Drawing.Point(256, 68)
        Me.Bulkbox.Name = "Bulkbox"
        Me.Bulkbox.Size = New System.Drawing.Size(120, 20)
        Me.Bulkbox.TabIndex = 21
        Me.Bulkbox.Tag = "Lump Sums"
        Me.Bulkbox.Text = ""
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(381, 50)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(120, 16)
        Me.Label17.TabIndex = 22
        Me.Label17.Text = "Loading"
        '
        'loadingBox
        '
        Me.loadingBox.BackColor = System.Drawing.Color.White
        Me.loadingBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.loadingBox.Location = New System.Drawing.Point(381, 68)
        Me.loadingBox.Name = "loadingBox"
        Me.loadingBox.Size = New System.Drawing.Size(120, 20)
        Me.loadingBox.TabIndex = 23
        Me.loadingBox.Tag = "Loading"
        Me.loadingBox.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(506, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 16)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Net"
        '
        'netBox
        '
        Me.netBox.BackColor = System.Drawing.Color.White
        Me.netBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.netBox.Location = New System.Drawing.Point(506, 68)
        Me.netBox.Name = "netBox"
        Me.netBox.Size = New System.Drawing.Size(120, 20)
        Me.netBox.TabIndex = 25
        Me.netBox.Tag = "Net"
        Me.netBox.Text = ""
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(631, 50)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(120, 16)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "Holidays"
        '
        'holiBox
        '
        Me.holiBox.BackColor = System.Drawing.Color.White
        Me.holiBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.holiBox.Location = New System.Drawing.Point(631, 68)
        Me.holiBox.Name = "holiBox"
        Me.holiBox.Size = New System.Drawing.Size(120, 20)
        Me.holiBox.TabIndex = 27
        Me.holiBox.Tag = "Holidays"
        Me.holiBox.Text = ""
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(756, 50)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(120, 16)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "Sick"
        '
        'sickBox
        '
        Me.sickBox.BackColor = System.Drawing.Color.White
        Me.sickBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sickBox.Location = New System.Drawing.Point(756, 68)
        Me.sickBox.Name = "sickBox"
        Me.sickBox.Size = New System.Drawing.Size(120, 20)
        Me.sickBox.TabIndex = 29
        Me.sickBox.Tag = "Sick"
        Me.sickBox.Text = ""
        '
        'BaseWageLabel
        '
        Me.BaseWageLabel.Location = New System.Drawing.Point(881, 50)
        Me.BaseWageLabel.Name = "BaseWageLabel"
        Me.BaseWageLabel.Size = New System.Drawing.Size(120, 16)
        Me.BaseWageLabel.TabIndex = 30
        Me.BaseWageLabel.Text = ""
        '
        'Label63
        '
        Me.Label63.Visible = False
        Me.Label63.Location = New System.Drawing.Point(0, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(2, 2)
        Me.Label63.TabIndex = 31
        '
        'Label64
        '
        Me.Label64.Visible = False
        Me.Label64.Location = New System.Drawing.Point(0, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(2, 2)
        Me.Label64.TabIndex = 32
        '
        'Label65
        '
        Me.Label65.Visible = False
        Me.Label65.Location = New System.Drawing.Point(0, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(2, 2)
        Me.Label65.TabIndex = 33
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.Location = New System.Drawing.Point(10, 7)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(700, 16)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(720, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(280, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = ""
        '
        'Label105
        '
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(8, 6)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(400, 18)
        Me.Label105.TabIndex = 0
        Me.Label105.Text = "SINGLE TOUCH PAYROLL - PAYER"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(420, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 16)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Pay Run"
        '
        'STPruncombo
        '
        Me.STPruncombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.STPruncombo.Location = New System.Drawing.Point(480, 5)
        Me.STPruncombo.Name = "STPruncombo"
        Me.STPruncombo.Size = New System.Drawing.Size(130, 21)
        Me.STPruncombo.TabIndex = 2
        Me.STPruncombo.Tag = "Pay run to report"
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(8, 34)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(100, 16)
        Me.Label106.TabIndex = 3
        Me.Label106.Text = "Business Name"
        '
        'companybox
        '
        Me.companybox.Location = New System.Drawing.Point(110, 31)
        Me.companybox.Name = "companybox"
        Me.companybox.Size = New System.Drawing.Size(190, 20)
        Me.companybox.TabIndex = 4
        Me.companybox.Tag = "Business Name"
        Me.companybox.Text = ""
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(8, 58)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(100, 16)
        Me.Label37.TabIndex = 5
        Me.Label37.Text = "Client ID"
        '
        'clientidBox
        '
        Me.clientidBox.Location = New System.Drawing.Point(110, 55)
        Me.clientidBox.Name = "clientidBox"
        Me.clientidBox.Size = New System.Drawing.Size(190, 20)
        Me.clientidBox.TabIndex = 6
        Me.clientidBox.Tag = "Client ID"
        Me.clientidBox.Text = ""
        '
        'Label103
        '
        Me.Label103.Location = New System.Drawing.Point(8, 82)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(100, 16)
        Me.Label103.TabIndex = 7
        Me.Label103.Text = "ABN"
        '
        'ABNBox
        '
        Me.ABNBox.Location = New System.Drawing.Point(110, 79)
        Me.ABNBox.Name = "ABNBox"
        Me.ABNBox.Size = New System.Drawing.Size(190, 20)
        Me.ABNBox.TabIndex = 8
        Me.ABNBox.Tag = "ABN"
        Me.ABNBox.Text = ""
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(8, 106)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(100, 16)
        Me.Label101.TabIndex = 9
        Me.Label101.Text = "Branch"
        '
        'BranchBox
        '
        Me.BranchBox.Location = New System.Drawing.Point(110, 103)
        Me.BranchBox.Name = "BranchBox"
        Me.BranchBox.Size = New System.Drawing.Size(190, 20)
        Me.BranchBox.TabIndex = 10
        Me.BranchBox.Tag = "Branch"
        Me.BranchBox.Text = ""
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 130)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(100, 16)
        Me.Label31.TabIndex = 11
        Me.Label31.Text = "WPN"
        '
        'wpnBox
        '
        Me.wpnBox.Location = New System.Drawing.Point(110, 127)
        Me.wpnBox.Name = "wpnBox"
        Me.wpnBox.Size = New System.Drawing.Size(190, 20)
        Me.wpnBox.TabIndex = 12
        Me.wpnBox.Tag = "WPN"
        Me.wpnBox.Text = ""
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(8, 154)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(100, 16)
        Me.Label99.TabIndex = 13
        Me.Label99.Text = "Address"
        '
        'AddBox
        '
        Me.AddBox.Location = New System.Drawing.Point(110, 151)
        Me.AddBox.Name = "AddBox"
        Me.AddBox.Size = New System.Drawing.Size(190, 20)
        Me.AddBox.TabIndex = 14
        Me.AddBox.Tag = "Address"
        Me.AddBox.Text = ""
        '
        'Label107
        '
        Me.Label107.Location = New System.Drawing.Point(8, 178)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(100, 16)
        Me.Label107.TabIndex = 15
        Me.Label107.Text = "City"
        '
        'CityBox
        '
        Me.CityBox.Location = New System.Drawing.Point(110, 175)
        Me.CityBox.Name = "CityBox"
        Me.CityBox.Size = New System.Drawing.Size(190, 20)
        Me.CityBox.TabIndex = 16
        Me.CityBox.Tag = "City"
        Me.CityBox.Text = ""
        '
        'Label108
        '
        Me.Label108.Location = New System.Drawing.Point(8, 202)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(100, 16)
        Me.Label108.TabIndex = 17
        Me.Label108.Text = "State"
        '
        'stateBox
        '
        Me.stateBox.Location = New System.Drawing.Point(110, 199)
        Me.stateBox.Name = "stateBox"
        Me.stateBox.Size = New System.Drawing.Size(190, 20)
        Me.stateBox.TabIndex = 18
        Me.stateBox.Tag = "State"
        Me.stateBox.Text = ""
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(8, 226)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(100, 16)
        Me.Label97.TabIndex = 19
        Me.Label97.Text = "Post Code"
        '
        'pcodeBox
        '
        Me.pcodeBox.Location = New System.Drawing.Point(110, 223)
        Me.pcodeBox.Name = "pcodeBox"
        Me.pcodeBox.Size = New System.Drawing.Size(190, 20)
        Me.pcodeBox.TabIndex = 20
        Me.pcodeBox.Tag = "Post Code"
        Me.pcodeBox.Text = ""
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(8, 250)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(100, 16)
        Me.Label95.TabIndex = 21
        Me.Label95.Text = "Contact"
        '
        'contactBox
        '
        Me.contactBox.Location = New System.Drawing.Point(110, 247)
        Me.contactBox.Name = "contactBox"
        Me.contactBox.Size = New System.Drawing.Size(190, 20)
        Me.contactBox.TabIndex = 22
        Me.contactBox.Tag = "Contact"
        Me.contactBox.Text = ""
        '
        'Label109
        '
        Me.Label109.Location = New System.Drawing.Point(8, 274)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(100, 16)
        Me.Label109.TabIndex = 23
        Me.Label109.Text = "Phone"
        '
        'BizPhBox
        '
        Me.BizPhBox.Location = New System.Drawing.Point(110, 271)
        Me.BizPhBox.Name = "BizPhBox"
        Me.BizPhBox.Size = New System.Drawing.Size(190, 20)
        Me.BizPhBox.TabIndex = 24
        Me.BizPhBox.Tag = "Phone"
        Me.BizPhBox.Text = ""
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(8, 298)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(100, 16)
        Me.Label38.TabIndex = 25
        Me.Label38.Text = "E-mail"
        '
        'emailBox
        '
        Me.emailBox.Location = New System.Drawing.Point(110, 295)
        Me.emailBox.Name = "emailBox"
        Me.emailBox.Size = New System.Drawing.Size(190, 20)
        Me.emailBox.TabIndex = 26
        Me.emailBox.Tag = "E-mail"
        Me.emailBox.Text = ""
        '
        'banklabel
        '
        Me.banklabel.Location = New System.Drawing.Point(8, 326)
        Me.banklabel.Name = "banklabel"
        Me.banklabel.Size = New System.Drawing.Size(290, 16)
        Me.banklabel.TabIndex = 27
        Me.banklabel.Text = ""
        '
        'certCk
        '
        Me.certCk.Location = New System.Drawing.Point(8, 346)
        Me.certCk.Name = "certCk"
        Me.certCk.Size = New System.Drawing.Size(292, 20)
        Me.certCk.TabIndex = 28
        Me.certCk.Tag = "Tick to allow sending"
        Me.certCk.Text = "I certify this report is true and correct"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 372)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(100, 16)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "Name"
        '
        'CertNamebox
        '
        Me.CertNamebox.Location = New System.Drawing.Point(110, 369)
        Me.CertNamebox.Name = "CertNamebox"
        Me.CertNamebox.Size = New System.Drawing.Size(190, 20)
        Me.CertNamebox.TabIndex = 30
        Me.CertNamebox.Tag = "Name of the person declaring"
        Me.CertNamebox.Text = ""
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 396)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 16)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "Date d/m/y"
        '
        'ddBox
        '
        Me.ddBox.Location = New System.Drawing.Point(110, 393)
        Me.ddBox.Name = "ddBox"
        Me.ddBox.Size = New System.Drawing.Size(30, 20)
        Me.ddBox.TabIndex = 32
        Me.ddBox.Text = ""
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(142, 396)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(8, 16)
        Me.Label22.TabIndex = 33
        Me.Label22.Text = "/"
        '
        'MMbox
        '
        Me.MMbox.Location = New System.Drawing.Point(152, 393)
        Me.MMbox.Name = "MMbox"
        Me.MMbox.Size = New System.Drawing.Size(30, 20)
        Me.MMbox.TabIndex = 34
        Me.MMbox.Text = ""
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(184, 396)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(8, 16)
        Me.Label23.TabIndex = 35
        Me.Label23.Text = "/"
        '
        'YYbox
        '
        Me.YYbox.Location = New System.Drawing.Point(194, 393)
        Me.YYbox.Name = "YYbox"
        Me.YYbox.Size = New System.Drawing.Size(50, 20)
        Me.YYbox.TabIndex = 36
        Me.YYbox.Text = ""
        '
        'amendCk
        '
        Me.amendCk.Location = New System.Drawing.Point(8, 420)
        Me.amendCk.Name = "amendCk"
        Me.amendCk.Size = New System.Drawing.Size(292, 20)
        Me.amendCk.TabIndex = 37
        Me.amendCk.Tag = "Send as an amendment"
        Me.amendCk.Text = "Amend an earlier report"
        '
        'Label110
        '
        Me.Label110.Visible = False
        Me.Label110.Location = New System.Drawing.Point(0, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(2, 2)
        Me.Label110.TabIndex = 38
        '
        'Label111
        '
        Me.Label111.Visible = False
        Me.Label111.Location = New System.Drawing.Point(0, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(2, 2)
        Me.Label111.TabIndex = 39
        '
        'Label112
        '
        Me.Label112.Visible = False
        Me.Label112.Location = New System.Drawing.Point(0, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(2, 2)
        Me.Label112.TabIndex = 40
        '
        'biznameOKBut
        '
        Me.biznameOKBut.Location = New System.Drawing.Point(8, 448)
        Me.biznameOKBut.Name = "biznameOKBut"
        Me.biznameOKBut.Size = New System.Drawing.Size(140, 30)
        Me.biznameOKBut.TabIndex = 41
        Me.biznameOKBut.Tag = "Save the payer details"
        Me.biznameOKBut.Text = "&Save Details"
        '
        'stpexitbut
        '
        Me.stpexitbut.Location = New System.Drawing.Point(158, 448)
        Me.stpexitbut.Name = "stpexitbut"
        Me.stpexitbut.Size = New System.Drawing.Size(140, 30)
        Me.stpexitbut.TabIndex = 42
        Me.stpexitbut.Tag = "Save the details and leave STP"
        Me.stpexitbut.Text = "E&xit Save"
        '
        'agentPanel
        '
        Me.agentPanel.Controls.Add(Me.agentusedCk)
        Me.agentPanel.Controls.Add(Me.Label25)
        Me.agentPanel.Controls.Add(Me.agentABNbox)
        Me.agentPanel.Controls.Add(Me.Label26)
        Me.agentPanel.Controls.Add(Me.AgentRegobox)
        Me.agentPanel.Controls.Add(Me.Label28)
        Me.agentPanel.Controls.Add(Me.AgentContactBox)
        Me.agentPanel.Controls.Add(Me.Label29)
        Me.agentPanel.Controls.Add(Me.AgentemailBox)
        Me.agentPanel.Controls.Add(Me.Label30)
        Me.agentPanel.Controls.Add(Me.agentPHbox)
        Me.agentPanel.Controls.Add(Me.Label34)
        Me.agentPanel.Controls.Add(Me.AgentIDbox)
        Me.agentPanel.Controls.Add(Me.agentsignCk)
        Me.agentPanel.Controls.Add(Me.Label27)
        Me.agentPanel.Controls.Add(Me.agentdaybox)
        Me.agentPanel.Controls.Add(Me.Label32)
        Me.agentPanel.Controls.Add(Me.agentmonthBox)
        Me.agentPanel.Controls.Add(Me.Label33)
        Me.agentPanel.Controls.Add(Me.agentYearBox)
        Me.agentPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.agentPanel.Location = New System.Drawing.Point(310, 31)
        Me.agentPanel.Name = "agentPanel"
        Me.agentPanel.Size = New System.Drawing.Size(300, 270)
        Me.agentPanel.TabIndex = 43
        '
        'agentusedCk
        '
        Me.agentusedCk.Location = New System.Drawing.Point(6, 4)
        Me.agentusedCk.Name = "agentusedCk"
        Me.agentusedCk.Size = New System.Drawing.Size(280, 20)
        Me.agentusedCk.TabIndex = 0
        Me.agentusedCk.Tag = "Tick when an agent lodges"
        Me.agentusedCk.Text = "A tax agent lodges for us"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(6, 30)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(90, 16)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "Agent ABN"
        '
        'agentABNbox
        '
        Me.agentABNbox.Location = New System.Drawing.Point(100, 27)
        Me.agentABNbox.Name = "agentABNbox"
        Me.agentABNbox.Size = New System.Drawing.Size(190, 20)
        Me.agentABNbox.TabIndex = 2
        Me.agentABNbox.Tag = "Agent ABN"
        Me.agentABNbox.Text = ""
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(6, 54)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(90, 16)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "Agent Rego"
        '
        'AgentRegobox
        '
        Me.AgentRegobox.Location = New System.Drawing.Point(100, 51)
        Me.AgentRegobox.Name = "AgentRegobox"
        Me.AgentRegobox.Size = New System.Drawing.Size(190, 20)
        Me.AgentRegobox.TabIndex = 4
        Me.AgentRegobox.Tag = "Agent Rego"
        Me.AgentRegobox.Text = ""
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(6, 78)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(90, 16)
        Me.Label28.TabIndex = 5
        Me.Label28.Text = "Contact"
        '
        'AgentContactBox
        '
        Me.AgentContactBox.Location = New System.Drawing.Point(100, 75)
        Me.AgentContactBox.Name = "AgentContactBox"
        Me.AgentContactBox.Size = New System.Drawing.Size(190, 20)
        Me.AgentContactBox.TabIndex = 6
        Me.AgentContactBox.Tag = "Contact"
        Me.AgentContactBox.Text = ""
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(6, 102)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(90, 16)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "E-mail"
        '
        'AgentemailBox
        '
        Me.AgentemailBox.Location = New System.Drawing.Point(100, 99)
        Me.AgentemailBox.Name = "AgentemailBox"
        Me.AgentemailBox.Size = New System.Drawing.Size(190, 20)
        Me.AgentemailBox.TabIndex = 8
        Me.AgentemailBox.Tag = "E-mail"
        Me.AgentemailBox.Text = ""
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(6, 126)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(90, 16)
        Me.Label30.TabIndex = 9
        Me.Label30.Text = "Phone"
        '
        'agentPHbox
        '
        Me.agentPHbox.Location = New System.Drawing.Point(100, 123)
        Me.agentPHbox.Name = "agentPHbox"
        Me.agentPHbox.Size = New System.Drawing.Size(190, 20)
        Me.agentPHbox.TabIndex = 10
        Me.agentPHbox.Tag = "Phone"
        Me.agentPHbox.Text = ""
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(6, 150)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(90, 16)
        Me.Label34.TabIndex = 11
        Me.Label34.Text = "Declarer ID"
        '
        'AgentIDbox
        '
        Me.AgentIDbox.Location = New System.Drawing.Point(100, 147)
        Me.AgentIDbox.Name = "AgentIDbox"
        Me.AgentIDbox.Size = New System.Drawing.Size(190, 20)
        Me.AgentIDbox.TabIndex = 12
        Me.AgentIDbox.Tag = "Declarer ID"
        Me.AgentIDbox.Text = ""
        '
        'agentsignCk
        '
        Me.agentsignCk.Location = New System.Drawing.Point(6, 176)
        Me.agentsignCk.Name = "agentsignCk"
        Me.agentsignCk.Size = New System.Drawing.Size(280, 20)
        Me.agentsignCk.TabIndex = 13
        Me.agentsignCk.Text = "Agent declaration signed"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(6, 204)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(90, 16)
        Me.Label27.TabIndex = 14
        Me.Label27.Text = "Date d/m/y"
        '
        'agentdaybox
        '
        Me.agentdaybox.Location = New System.Drawing.Point(100, 201)
        Me.agentdaybox.Name = "agentdaybox"
        Me.agentdaybox.Size = New System.Drawing.Size(30, 20)
        Me.agentdaybox.TabIndex = 15
        Me.agentdaybox.Text = ""
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(132, 204)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(8, 16)
        Me.Label32.TabIndex = 16
        Me.Label32.Text = "/"
        '
        'agentmonthBox
        '
        Me.agentmonthBox.Location = New System.Drawing.Point(142, 201)
        Me.agentmonthBox.Name = "agentmonthBox"
        Me.agentmonthBox.Size = New System.Drawing.Size(30, 20)
        Me.agentmonthBox.TabIndex = 17
        Me.agentmonthBox.Text = ""
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(174, 204)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(8, 16)
        Me.Label33.TabIndex = 18
        Me.Label33.Text = "/"
        '
        'agentYearBox
        '
        Me.agentYearBox.Location = New System.Drawing.Point(184, 201)
        Me.agentYearBox.Name = "agentYearBox"
        Me.agentYearBox.Size = New System.Drawing.Size(50, 20)
        Me.agentYearBox.TabIndex = 19
        Me.agentYearBox.Text = ""
        '
        'STPbutPanel
        '
        Me.STPbutPanel.Controls.Add(Me.Label35)
        Me.STPbutPanel.Controls.Add(Me.updateSTPBut)
        Me.STPbutPanel.Controls.Add(Me.lastPayBut)
        Me.STPbutPanel.Controls.Add(Me.STPprintCk)
        Me.STPbutPanel.Controls.Add(Me.fileRepCK)
        Me.STPbutPanel.Controls.Add(Me.Label36)
        Me.STPbutPanel.Controls.Add(Me.uploadBut)
        Me.STPbutPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.STPbutPanel.Location = New System.Drawing.Point(310, 310)
        Me.STPbutPanel.Name = "STPbutPanel"
        Me.STPbutPanel.Size = New System.Drawing.Size(300, 200)
        Me.STPbutPanel.TabIndex = 44
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(6, 4)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(280, 16)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "MAKE THE STP FILE"
        '
        'updateSTPBut
        '
        Me.updateSTPBut.Location = New System.Drawing.Point(6, 26)
        Me.updateSTPBut.Name = "updateSTPBut"
        Me.updateSTPBut.Size = New System.Drawing.Size(140, 30)
        Me.updateSTPBut.TabIndex = 1
        Me.updateSTPBut.Tag = "STP file of the chosen pay run"
        Me.updateSTPBut.Text = "&Pay Run (Update)"
        '
        'lastPayBut
        '
        Me.lastPayBut.Location = New System.Drawing.Point(152, 26)
        Me.lastPayBut.Name = "lastPayBut"
        Me.lastPayBut.Size = New System.Drawing.Size(140, 30)
        Me.lastPayBut.TabIndex = 2
        Me.lastPayBut.Tag = "STP finalisation file for the year"
        Me.lastPayBut.Text = "&End of Year"
        '
        'STPprintCk
        '
        Me.STPprintCk.Location = New System.Drawing.Point(6, 62)
        Me.STPprintCk.Name = "STPprintCk"
        Me.STPprintCk.Size = New System.Drawing.Size(280, 20)
        Me.STPprintCk.TabIndex = 3
        Me.STPprintCk.Text = "Print the STP report"
        '
        'fileRepCK
        '
        Me.fileRepCK.Location = New System.Drawing.Point(6, 84)
        Me.fileRepCK.Name = "fileRepCK"
        Me.fileRepCK.Size = New System.Drawing.Size(280, 20)
        Me.fileRepCK.TabIndex = 4
        Me.fileRepCK.Text = "Replace the last file"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(6, 110)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(280, 30)
        Me.Label36.TabIndex = 5
        Me.Label36.Text = ""
        '
        'uploadBut
        '
        Me.uploadBut.Location = New System.Drawing.Point(6, 146)
        Me.uploadBut.Name = "uploadBut"
        Me.uploadBut.Size = New System.Drawing.Size(140, 30)
        Me.uploadBut.TabIndex = 6
        Me.uploadBut.Tag = "Open the lodgement portal"
        Me.uploadBut.Text = "&Upload"
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(8, 6)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(400, 18)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = "SUPER UPLOAD - EMPLOYER"
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(420, 8)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(60, 16)
        Me.Label53.TabIndex = 1
        Me.Label53.Text = "Pay Run"
        '
        'SuperRunCombo
        '
        Me.SuperRunCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SuperRunCombo.Location = New System.Drawing.Point(480, 5)
        Me.SuperRunCombo.Name = "SuperRunCombo"
        Me.SuperRunCombo.Size = New System.Drawing.Size(130, 21)
        Me.SuperRunCombo.TabIndex = 2
        Me.SuperRunCombo.Tag = "Pay run to upload"
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(8, 34)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(100, 16)
        Me.Label58.TabIndex = 3
        Me.Label58.Text = "Business Name"
        '
        'companybox2
        '
        Me.companybox2.Location = New System.Drawing.Point(110, 31)
        Me.companybox2.Name = "companybox2"
        Me.companybox2.Size = New System.Drawing.Size(190, 20)
        Me.companybox2.TabIndex = 4
        Me.companybox2.Tag = "Business Name"
        Me.companybox2.Text = ""
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(8, 58)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(100, 16)
        Me.Label59.TabIndex = 5
        Me.Label59.Text = "Client ID"
        '
        'clientidBox2
        '
        Me.clientidBox2.Location = New System.Drawing.Point(110, 55)
        Me.clientidBox2.Name = "clientidBox2"
        Me.clientidBox2.Size = New System.Drawing.Size(190, 20)
        Me.clientidBox2.TabIndex = 6
        Me.clientidBox2.Tag = "Client ID"
        Me.clientidBox2.Text = ""
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(8, 82)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(100, 16)
        Me.Label60.TabIndex = 7
        Me.Label60.Text = "ABN"
        '
        'ABNBox2
        '
        Me.ABNBox2.Location = New System.Drawing.Point(110, 79)
        Me.ABNBox2.Name = "ABNBox2"
        Me.ABNBox2.Size = New System.Drawing.Size(190, 20)
        Me.ABNBox2.TabIndex = 8
        Me.ABNBox2.Tag = "ABN"
        Me.ABNBox2.Text = ""
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(8, 106)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(100, 16)
        Me.Label61.TabIndex = 9
        Me.Label61.Text = "Branch"
        '
        'BranchBox2
        '
        Me.BranchBox2.Location = New System.Drawing.Point(110, 103)
        Me.BranchBox2.Name = "BranchBox2"
        Me.BranchBox2.Size = New System.Drawing.Size(190, 20)
        Me.BranchBox2.TabIndex = 10
        Me.BranchBox2.Tag = "Branch"
        Me.BranchBox2.Text = ""
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(8, 130)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(100, 16)
        Me.Label62.TabIndex = 11
        Me.Label62.Text = "WPN"
        '
        'wpnBox2
        '
        Me.wpnBox2.Location = New System.Drawing.Point(110, 127)
        Me.wpnBox2.Name = "wpnBox2"
        Me.wpnBox2.Size = New System.Drawing.Size(190, 20)
        Me.wpnBox2.TabIndex = 12
        Me.wpnBox2.Tag = "WPN"
        Me.wpnBox2.Text = ""
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(8, 154)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(100, 16)
        Me.Label56.TabIndex = 13
        Me.Label56.Text = "Address"
        '
        'AddBox2
        '
        Me.AddBox2.Location = New System.Drawing.Point(110, 151)
        Me.AddBox2.Name = "AddBox2"
        Me.AddBox2.Size = New System.Drawing.Size(190, 20)
        Me.AddBox2.TabIndex = 14
        Me.AddBox2.Tag = "Address"
        Me.AddBox2.Text = ""
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(8, 178)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(100, 16)
        Me.Label55.TabIndex = 15
        Me.Label55.Text = "City"
        '
        'CityBox2
        '
        Me.CityBox2.Location = New System.Drawing.Point(110, 175)
        Me.CityBox2.Name = "CityBox2"
        Me.CityBox2.Size = New System.Drawing.Size(190, 20)
        Me.CityBox2.TabIndex = 16
        Me.CityBox2.Tag = "City"
        Me.CityBox2.Text = ""
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(8, 202)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(100, 16)
        Me.Label54.TabIndex = 17
        Me.Label54.Text = "State"
        '
        'stateBox2
        '
        Me.stateBox2.Location = New System.Drawing.Point(110, 199)
        Me.stateBox2.Name = "stateBox2"
        Me.stateBox2.Size = New System.Drawing.Size(190, 20)
        Me.stateBox2.TabIndex = 18
        Me.stateBox2.Tag = "State"
        Me.stateBox2.Text = ""
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(8, 226)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(100, 16)
        Me.Label39.TabIndex = 19
        Me.Label39.Text = "Post Code"
        '
        'pcodeBox2
        '
        Me.pcodeBox2.Location = New System.Drawing.Point(110, 223)
        Me.pcodeBox2.Name = "pcodeBox2"
        Me.pcodeBox2.Size = New System.Drawing.Size(190, 20)
        Me.pcodeBox2.TabIndex = 20
        Me.pcodeBox2.Tag = "Post Code"
        Me.pcodeBox2.Text = ""
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(8, 250)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(100, 16)
        Me.Label70.TabIndex = 21
        Me.Label70.Text = "Contact"
        '
        'contactBox2
        '
        Me.contactBox2.Location = New System.Drawing.Point(110, 247)
        Me.contactBox2.Name = "contactBox2"
        Me.contactBox2.Size = New System.Drawing.Size(190, 20)
        Me.contactBox2.TabIndex = 22
        Me.contactBox2.Tag = "Contact"
        Me.contactBox2.Text = ""
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(8, 274)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(100, 16)
        Me.Label71.TabIndex = 23
        Me.Label71.Text = "Phone"
        '
        'BizPhBox2
        '
        Me.BizPhBox2.Location = New System.Drawing.Point(110, 271)
        Me.BizPhBox2.Name = "BizPhBox2"
        Me.BizPhBox2.Size = New System.Drawing.Size(190, 20)
        Me.BizPhBox2.TabIndex = 24
        Me.BizPhBox2.Tag = "Phone"
        Me.BizPhBox2.Text = ""
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(8, 298)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(100, 16)
        Me.Label69.TabIndex = 25
        Me.Label69.Text = "E-mail"
        '
        'emailBox2
        '
        Me.emailBox2.Location = New System.Drawing.Point(110, 295)
        Me.emailBox2.Name = "emailBox2"
        Me.emailBox2.Size = New System.Drawing.Size(190, 20)
        Me.emailBox2.TabIndex = 26
        Me.emailBox2.Tag = "E-mail"
        Me.emailBox2.Text = ""
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(8, 330)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(100, 16)
        Me.Label49.TabIndex = 27
        Me.Label49.Text = "Date d/m/y"
        '
        'DDbox2
        '
        Me.DDbox2.Location = New System.Drawing.Point(110, 327)
        Me.DDbox2.Name = "DDbox2"
        Me.DDbox2.Size = New System.Drawing.Size(30, 20)
        Me.DDbox2.TabIndex = 28
        Me.DDbox2.Text = ""
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(142, 330)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(8, 16)
        Me.Label50.TabIndex = 29
        Me.Label50.Text = "/"
        '
        'MMbox2
        '
        Me.MMbox2.Location = New System.Drawing.Point(152, 327)
        Me.MMbox2.Name = "MMbox2"
        Me.MMbox2.Size = New System.Drawing.Size(30, 20)
        Me.MMbox2.TabIndex = 30
        Me.MMbox2.Text = ""
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(184, 330)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(8, 16)
        Me.Label51.TabIndex = 31
        Me.Label51.Text = "/"
        '
        'YYbox2
        '
        Me.YYbox2.Location = New System.Drawing.Point(194, 327)
        Me.YYbox2.Name = "YYbox2"
        Me.YYbox2.Size = New System.Drawing.Size(50, 20)
        Me.YYbox2.TabIndex = 32
        Me.YYbox2.Text = ""
        '
        'CheckCK
        '
        Me.CheckCK.Location = New System.Drawing.Point(8, 356)
        Me.CheckCK.Name = "CheckCK"
        Me.CheckCK.Size = New System.Drawing.Size(292, 20)
        Me.CheckCK.TabIndex = 33
        Me.CheckCK.Tag = "Tick when the details are right"
        Me.CheckCK.Text = "Details checked"
        '
        'superExitBut
        '
        Me.superExitBut.Location = New System.Drawing.Point(8, 448)
        Me.superExitBut.Name = "superExitBut"
        Me.superExitBut.Size = New System.Drawing.Size(140, 30)
        Me.superExitBut.TabIndex = 34
        Me.superExitBut.Tag = "Save the details and leave the super upload"
        Me.superExitBut.Text = "E&XIT"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.supUserBox)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.supPassBox)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.helpButt)
        Me.GroupBox1.Location = New System.Drawing.Point(310, 31)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 150)
        Me.GroupBox1.TabIndex = 35
        Me.GroupBox1.Text = "Super portal login"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(6, 24)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(80, 16)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "User"
        '
        'supUserBox
        '
        Me.supUserBox.Location = New System.Drawing.Point(90, 21)
        Me.supUserBox.Name = "supUserBox"
        Me.supUserBox.Size = New System.Drawing.Size(200, 20)
        Me.supUserBox.TabIndex = 1
        Me.supUserBox.Tag = "Portal user name"
        Me.supUserBox.Text = ""
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(6, 50)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(80, 16)
        Me.Label42.TabIndex = 2
        Me.Label42.Text = "Password"
        '
        'supPassBox
        '
        Me.supPassBox.Location = New System.Drawing.Point(90, 47)
        Me.supPassBox.Name = "supPassBox"
        Me.supPassBox.Size = New System.Drawing.Size(200, 20)
        Me.supPassBox.TabIndex = 3
        Me.supPassBox.Tag = "Portal password"
        Me.supPassBox.Text = ""
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(6, 76)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(284, 16)
        Me.Label43.TabIndex = 4
        Me.Label43.Text = ""
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(6, 96)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(284, 16)
        Me.Label44.TabIndex = 5
        Me.Label44.Text = ""
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(6, 116)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(200, 16)
        Me.Label45.TabIndex = 6
        Me.Label45.Text = ""
        '
        'helpButt
        '
        Me.helpButt.Location = New System.Drawing.Point(210, 112)
        Me.helpButt.Name = "helpButt"
        Me.helpButt.Size = New System.Drawing.Size(80, 26)
        Me.helpButt.TabIndex = 7
        Me.helpButt.Tag = "Help on super uploads"
        Me.helpButt.Text = "Help"
        '
        'SuperbutPanel
        '
        Me.SuperbutPanel.Controls.Add(Me.Labelsuper)
        Me.SuperbutPanel.Controls.Add(Me.PrintSupDetailCk)
        Me.SuperbutPanel.Controls.Add(Me.printSupListCk)
        Me.SuperbutPanel.Controls.Add(Me.SupListBut)
        Me.SuperbutPanel.Controls.Add(Me.uploadSuperbut)
        Me.SuperbutPanel.Controls.Add(Me.SuperDoneBut)
        Me.SuperbutPanel.Controls.Add(Me.Button2)
        Me.SuperbutPanel.Controls.Add(Me.Label40)
        Me.SuperbutPanel.Controls.Add(Me.Label66)
        Me.SuperbutPanel.Controls.Add(Me.Label67)
        Me.SuperbutPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.SuperbutPanel.Location = New System.Drawing.Point(310, 190)
        Me.SuperbutPanel.Name = "SuperbutPanel"
        Me.SuperbutPanel.Size = New System.Drawing.Size(300, 320)
        Me.SuperbutPanel.TabIndex = 36
        '
        'Labelsuper
        '
        Me.Labelsuper.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelsuper.Location = New System.Drawing.Point(6, 4)
        Me.Labelsuper.Name = "Labelsuper"
        Me.Labelsuper.Size = New System.Drawing.Size(280, 16)
        Me.Labelsuper.TabIndex = 0
        Me.Labelsuper.Text = "MAKE THE SUPER FILE"
        '
        'PrintSupDetailCk
        '
        Me.PrintSupDetailCk.Location = New System.Drawing.Point(6, 26)
        Me.PrintSupDetailCk.Name = "PrintSupDetailCk"
        Me.PrintSupDetailCk.Size = New System.Drawing.Size(280, 20)
        Me.PrintSupDetailCk.TabIndex = 1
        Me.PrintSupDetailCk.Text = "Print the details"
        '
        'printSupListCk
        '
        Me.printSupListCk.Location = New System.Drawing.Point(6, 48)
        Me.printSupListCk.Name = "printSupListCk"
        Me.printSupListCk.Size = New System.Drawing.Size(280, 20)
        Me.printSupListCk.TabIndex = 2
        Me.printSupListCk.Text = "Print the list"
        '
        'SupListBut
        '
        Me.SupListBut.Location = New System.Drawing.Point(6, 74)
        Me.SupListBut.Name = "SupListBut"
        Me.SupListBut.Size = New System.Drawing.Size(140, 30)
        Me.SupListBut.TabIndex = 3
        Me.SupListBut.Tag = "List the unsent super"
        Me.SupListBut.Text = "&List"
        '
        'uploadSuperbut
        '
        Me.uploadSuperbut.Location = New System.Drawing.Point(152, 74)
        Me.uploadSuperbut.Name = "uploadSuperbut"
        Me.uploadSuperbut.Size = New System.Drawing.Size(140, 30)
        Me.uploadSuperbut.TabIndex = 4
        Me.uploadSuperbut.Tag = "Make the file and open the portal"
        Me.uploadSuperbut.Text = "&Upload"
        '
        'SuperDoneBut
        '
        Me.SuperDoneBut.Location = New System.Drawing.Point(6, 110)
        Me.SuperDoneBut.Name = "SuperDoneBut"
        Me.SuperDoneBut.Size = New System.Drawing.Size(140, 30)
        Me.SuperDoneBut.TabIndex = 5
        Me.SuperDoneBut.Tag = "Tag the listed super as paid and print"
        Me.SuperDoneBut.Text = "Payments Done"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(152, 110)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(140, 30)
        Me.Button2.TabIndex = 6
        Me.Button2.Tag = "Print the super reports without a file"
        Me.Button2.Text = "Print Only"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(6, 150)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(280, 16)
        Me.Label40.TabIndex = 7
        Me.Label40.Text = ""
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(6, 170)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(280, 16)
        Me.Label66.TabIndex = 8
        Me.Label66.Text = ""
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(6, 190)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(280, 16)
        Me.Label67.TabIndex = 9
        Me.Label67.Text = ""
        '
        'listForm
        '
        Me.ClientSize = New System.Drawing.Size(1008, 602)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "listForm"
        Me.Text = "listForm"
        Me.Controls.Add(Me.BizSetupPanel)
        Me.Controls.Add(Me.SuperPanel)
        Me.Controls.Add(Me.listPanel)
        Me.Controls.Add(Me.totalPanel)
        Me.Controls.Add(Me.botpanel)
        Me.Controls.Add(Me.toppanel)
        Me.SuperbutPanel.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.STPbutPanel.ResumeLayout(False)
        Me.agentPanel.ResumeLayout(False)
        Me.scrollPanel.ResumeLayout(False)
        Me.notePanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.toppanel.ResumeLayout(False)
        Me.botpanel.ResumeLayout(False)
        Me.totalPanel.ResumeLayout(False)
        Me.listPanel.ResumeLayout(False)
        Me.SuperPanel.ResumeLayout(False)
        Me.BizSetupPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
