Partial Public Class priceform

    'Written for the Windows Form Designer from the controls PriceForm.vb declares.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.asetupPanel = New System.Windows.Forms.Panel()
        Me.BarcodeCk = New System.Windows.Forms.CheckBox()
        Me.alineleftbox = New System.Windows.Forms.TextBox()
        Me.alinetopbox = New System.Windows.Forms.TextBox()
        Me.noteBox2 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.fileNameLabel = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.savesetupBut = New System.Windows.Forms.Button()
        Me.soundCk = New System.Windows.Forms.CheckBox()
        Me.mainbut = New System.Windows.Forms.Button()
        Me.setupBut = New System.Windows.Forms.Button()
        Me.ageBut = New System.Windows.Forms.Button()
        Me.topbarPanel = New System.Windows.Forms.Panel()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.botpanel = New System.Windows.Forms.Panel()
        Me.botdatepan = New System.Windows.Forms.Label()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.amainpanel = New System.Windows.Forms.Panel()
        Me.biznamelabel = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.mainExitbut = New System.Windows.Forms.Button()
        Me.AddStockBut = New System.Windows.Forms.Button()
        Me.menupanel = New System.Windows.Forms.Panel()
        Me.abkbut = New System.Windows.Forms.Button()
        Me.calcubut = New System.Windows.Forms.Button()
        Me.lettbut = New System.Windows.Forms.Button()
        Me.wagesbut = New System.Windows.Forms.Button()
        Me.pointbut = New System.Windows.Forms.Button()
        Me.ordbut = New System.Windows.Forms.Button()
        Me.Credbut = New System.Windows.Forms.Button()
        Me.invbut = New System.Windows.Forms.Button()
        Me.phonebut = New System.Windows.Forms.Button()
        Me.diraybut = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Selectbut = New System.Windows.Forms.Button()
        Me.newFilebut = New System.Windows.Forms.Button()
        Me.buttonPanel = New System.Windows.Forms.Panel()
        Me.acopypanel = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.newfilepanel = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.NewfileBox = New System.Windows.Forms.TextBox()
        Me.newexitbut = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.newOkBut = New System.Windows.Forms.Button()
        Me.newlabel = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.chFileNameBut = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.updatepartbut = New System.Windows.Forms.Button()
        Me.updatefileBut = New System.Windows.Forms.Button()
        Me.delfilebut = New System.Windows.Forms.Button()
        Me.renameBut = New System.Windows.Forms.Button()
        Me.filenoteLabel = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.opt10 = New System.Windows.Forms.RadioButton()
        Me.opt9 = New System.Windows.Forms.RadioButton()
        Me.TaxToBox = New System.Windows.Forms.TextBox()
        Me.taxfromBox = New System.Windows.Forms.TextBox()
        Me.opt1 = New System.Windows.Forms.RadioButton()
        Me.catToBox = New System.Windows.Forms.TextBox()
        Me.catfromBox = New System.Windows.Forms.TextBox()
        Me.opt2 = New System.Windows.Forms.RadioButton()
        Me.rollbackBox = New System.Windows.Forms.TextBox()
        Me.Opt8 = New System.Windows.Forms.RadioButton()
        Me.opt3 = New System.Windows.Forms.RadioButton()
        Me.optimiseBut = New System.Windows.Forms.Button()
        Me.Opt6 = New System.Windows.Forms.RadioButton()
        Me.Opt7 = New System.Windows.Forms.RadioButton()
        Me.Opt5 = New System.Windows.Forms.RadioButton()
        Me.Opt4 = New System.Windows.Forms.RadioButton()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.setupOkBut = New System.Windows.Forms.Button()
        Me.importButton = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.countbox = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.OPT0 = New System.Windows.Forms.RadioButton()
        Me.saletaxck = New System.Windows.Forms.CheckBox()
        Me.gstck = New System.Windows.Forms.CheckBox()
        Me.supToBox = New System.Windows.Forms.TextBox()
        Me.supFrombox = New System.Windows.Forms.TextBox()
        Me.totalsBut = New System.Windows.Forms.Button()
        Me.printSalesBut = New System.Windows.Forms.Button()
        Me.filesalesgrphbut = New System.Windows.Forms.Button()
        Me.StockTakeBut = New System.Windows.Forms.Button()
        Me.quantityCk = New System.Windows.Forms.CheckBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.copyExitBut = New System.Windows.Forms.Button()
        Me.mergebut = New System.Windows.Forms.Button()
        Me.copyAllBut = New System.Windows.Forms.Button()
        Me.CopyOneBut = New System.Windows.Forms.Button()
        Me.mergeckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.mergeckBox7 = New System.Windows.Forms.CheckBox()
        Me.mergeckBox6 = New System.Windows.Forms.CheckBox()
        Me.mergeckBox5 = New System.Windows.Forms.CheckBox()
        Me.mergeckBox4 = New System.Windows.Forms.CheckBox()
        Me.mergeckBox3 = New System.Windows.Forms.CheckBox()
        Me.mergeckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.countlabel = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.loadnote = New System.Windows.Forms.Label()
        Me.fileCatGraphBut = New System.Windows.Forms.Button()
        Me.exportPanel = New System.Windows.Forms.Panel()
        Me.filebox = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.doExportBut = New System.Windows.Forms.Button()
        Me.importExitBut = New System.Windows.Forms.Button()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.browseBut = New System.Windows.Forms.Button()
        Me.headck = New System.Windows.Forms.CheckBox()
        Me.TabOpt = New System.Windows.Forms.RadioButton()
        Me.commaOpt = New System.Windows.Forms.RadioButton()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.exportButton = New System.Windows.Forms.Button()
        Me.C1Spell1 = New C1.Win.C1Spell.C1Spell()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.EditMarkupBUT = New System.Windows.Forms.Button()
        Me.MarkPanel = New System.Windows.Forms.Panel()
        Me.WmarkBut = New System.Windows.Forms.Button()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.RmarkBut = New System.Windows.Forms.Button()
        Me.TmarkBut = New System.Windows.Forms.Button()
        Me.BmarkBut = New System.Windows.Forms.Button()
        Me.markexitBut = New System.Windows.Forms.Button()
        Me.addMBox = New System.Windows.Forms.TextBox()
        Me.fromMBox = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.notheldCk = New System.Windows.Forms.CheckBox()
        Me.nonStockCk = New System.Windows.Forms.CheckBox()
        Me.menuBut = New System.Windows.Forms.Button()
        Me.memoBut = New System.Windows.Forms.Button()
        Me.chDatePriceCk = New System.Windows.Forms.CheckBox()
        Me.chDateQTYCk = New System.Windows.Forms.CheckBox()
        Me.groupComboBox = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.groupCk = New System.Windows.Forms.CheckBox()
        Me.optGrpCombo = New System.Windows.Forms.ComboBox()
        Me.optGrpCk = New System.Windows.Forms.CheckBox()
        Me.markbutPanel = New System.Windows.Forms.Panel()
        Me.upBuyBut = New System.Windows.Forms.Button()
        Me.fileBuyButPanel = New System.Windows.Forms.Panel()
        Me.upBuyBox = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.keepsellCk = New System.Windows.Forms.CheckBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.hotkeyCk = New System.Windows.Forms.CheckBox()
        Me.Plus5Ck = New System.Windows.Forms.CheckBox()
        Me.roundCk = New System.Windows.Forms.CheckBox()
        Me.up1By1But = New System.Windows.Forms.Button()
        Me.howtoLabel = New System.Windows.Forms.Label()
        Me.PDABut = New System.Windows.Forms.Button()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.mergeckBox9 = New System.Windows.Forms.CheckBox()
        Me.mergeckBox8 = New System.Windows.Forms.CheckBox()
        Me.RmPriceCk = New System.Windows.Forms.CheckBox()
        Me.rollBkBut = New System.Windows.Forms.Button()
        Me.rollBkBox = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.fileListBx1 = New System.Windows.Forms.ListBox()
        Me.FiletoBox1 = New System.Windows.Forms.ListBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.asetupPanel.SuspendLayout()
        Me.topbarPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.amainpanel.SuspendLayout()
        Me.menupanel.SuspendLayout()
        Me.buttonPanel.SuspendLayout()
        Me.acopypanel.SuspendLayout()
        Me.newfilepanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.exportPanel.SuspendLayout()
        Me.MarkPanel.SuspendLayout()
        Me.markbutPanel.SuspendLayout()
        Me.fileBuyButPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'asetupPanel
        '
        Me.asetupPanel.Controls.Add(Me.BarcodeCk)
        Me.asetupPanel.Controls.Add(Me.alineleftbox)
        Me.asetupPanel.Controls.Add(Me.alinetopbox)
        Me.asetupPanel.Controls.Add(Me.noteBox2)
        Me.asetupPanel.Controls.Add(Me.Label27)
        Me.asetupPanel.Controls.Add(Me.fileNameLabel)
        Me.asetupPanel.Controls.Add(Me.Label7)
        Me.asetupPanel.Controls.Add(Me.Label6)
        Me.asetupPanel.Controls.Add(Me.Label5)
        Me.asetupPanel.Controls.Add(Me.Label4)
        Me.asetupPanel.Controls.Add(Me.Label3)
        Me.asetupPanel.Controls.Add(Me.Label2)
        Me.asetupPanel.Controls.Add(Me.Label1)
        Me.asetupPanel.Controls.Add(Me.savesetupBut)
        Me.asetupPanel.Controls.Add(Me.soundCk)
        Me.asetupPanel.Controls.Add(Me.chFileNameBut)
        Me.asetupPanel.Controls.Add(Me.updatefileBut)
        Me.asetupPanel.Controls.Add(Me.delfilebut)
        Me.asetupPanel.Controls.Add(Me.Label31)
        Me.asetupPanel.Controls.Add(Me.opt10)
        Me.asetupPanel.Controls.Add(Me.opt9)
        Me.asetupPanel.Controls.Add(Me.TaxToBox)
        Me.asetupPanel.Controls.Add(Me.taxfromBox)
        Me.asetupPanel.Controls.Add(Me.opt1)
        Me.asetupPanel.Controls.Add(Me.catToBox)
        Me.asetupPanel.Controls.Add(Me.catfromBox)
        Me.asetupPanel.Controls.Add(Me.opt2)
        Me.asetupPanel.Controls.Add(Me.rollbackBox)
        Me.asetupPanel.Controls.Add(Me.Opt8)
        Me.asetupPanel.Controls.Add(Me.opt3)
        Me.asetupPanel.Controls.Add(Me.optimiseBut)
        Me.asetupPanel.Controls.Add(Me.Opt6)
        Me.asetupPanel.Controls.Add(Me.Opt7)
        Me.asetupPanel.Controls.Add(Me.Opt5)
        Me.asetupPanel.Controls.Add(Me.Opt4)
        Me.asetupPanel.Controls.Add(Me.Label25)
        Me.asetupPanel.Controls.Add(Me.setupOkBut)
        Me.asetupPanel.Controls.Add(Me.OPT0)
        Me.asetupPanel.Controls.Add(Me.saletaxck)
        Me.asetupPanel.Controls.Add(Me.gstck)
        Me.asetupPanel.Controls.Add(Me.supToBox)
        Me.asetupPanel.Controls.Add(Me.supFrombox)
        Me.asetupPanel.Controls.Add(Me.quantityCk)
        Me.asetupPanel.Controls.Add(Me.EditMarkupBUT)
        Me.asetupPanel.Controls.Add(Me.notheldCk)
        Me.asetupPanel.Controls.Add(Me.nonStockCk)
        Me.asetupPanel.Controls.Add(Me.chDatePriceCk)
        Me.asetupPanel.Controls.Add(Me.chDateQTYCk)
        Me.asetupPanel.Controls.Add(Me.optGrpCombo)
        Me.asetupPanel.Controls.Add(Me.optGrpCk)
        Me.asetupPanel.Controls.Add(Me.hotkeyCk)
        Me.asetupPanel.Controls.Add(Me.up1By1But)
        Me.asetupPanel.Visible = False
        Me.asetupPanel.Location = New System.Drawing.Point(302, 34)
        Me.asetupPanel.Name = "asetupPanel"
        Me.asetupPanel.Size = New System.Drawing.Size(698, 640)
        Me.asetupPanel.TabIndex = 0
        '
        'BarcodeCk
        '
        Me.BarcodeCk.Location = New System.Drawing.Point(8, 106)
        Me.BarcodeCk.Name = "BarcodeCk"
        Me.BarcodeCk.Size = New System.Drawing.Size(300, 22)
        Me.BarcodeCk.TabIndex = 1
        Me.BarcodeCk.Text = "Use barcode scanner"
        Me.BarcodeCk.UseVisualStyleBackColor = True
        '
        'alineleftbox
        '
        Me.alineleftbox.Location = New System.Drawing.Point(122, 256)
        Me.alineleftbox.Name = "alineleftbox"
        Me.alineleftbox.Size = New System.Drawing.Size(60, 22)
        Me.alineleftbox.TabIndex = 2
        '
        'alinetopbox
        '
        Me.alinetopbox.Location = New System.Drawing.Point(122, 230)
        Me.alinetopbox.Name = "alinetopbox"
        Me.alinetopbox.Size = New System.Drawing.Size(60, 22)
        Me.alinetopbox.TabIndex = 3
        '
        'noteBox2
        '
        Me.noteBox2.Location = New System.Drawing.Point(8, 81)
        Me.noteBox2.Name = "noteBox2"
        Me.noteBox2.Size = New System.Drawing.Size(300, 22)
        Me.noteBox2.TabIndex = 4
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 648)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(290, 24)
        Me.Label27.TabIndex = 5
        '
        'fileNameLabel
        '
        Me.fileNameLabel.Location = New System.Drawing.Point(8, 31)
        Me.fileNameLabel.Name = "fileNameLabel"
        Me.fileNameLabel.Size = New System.Drawing.Size(300, 22)
        Me.fileNameLabel.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 596)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(290, 24)
        Me.Label7.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 570)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(290, 24)
        Me.Label6.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(320, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(360, 20)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Bulk changes to this file"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 256)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 22)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Align left (mm)"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 230)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 22)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Align top (mm)"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(300, 22)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "File note"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 22)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Stock File Setup"
        '
        'savesetupBut
        '
        Me.savesetupBut.Location = New System.Drawing.Point(8, 388)
        Me.savesetupBut.Name = "savesetupBut"
        Me.savesetupBut.Size = New System.Drawing.Size(290, 24)
        Me.savesetupBut.TabIndex = 14
        Me.savesetupBut.Text = "Save Setup"
        Me.savesetupBut.UseVisualStyleBackColor = True
        '
        'soundCk
        '
        Me.soundCk.Location = New System.Drawing.Point(8, 131)
        Me.soundCk.Name = "soundCk"
        Me.soundCk.Size = New System.Drawing.Size(300, 22)
        Me.soundCk.TabIndex = 15
        Me.soundCk.Text = "Sound off"
        Me.soundCk.UseVisualStyleBackColor = True
        '
        'mainbut
        '
        Me.mainbut.Location = New System.Drawing.Point(8, 8)
        Me.mainbut.Name = "mainbut"
        Me.mainbut.Size = New System.Drawing.Size(174, 30)
        Me.mainbut.TabIndex = 16
        Me.mainbut.Text = "Stock &Files"
        Me.mainbut.UseVisualStyleBackColor = True
        '
        'setupBut
        '
        Me.setupBut.Location = New System.Drawing.Point(8, 148)
        Me.setupBut.Name = "setupBut"
        Me.setupBut.Size = New System.Drawing.Size(174, 30)
        Me.setupBut.TabIndex = 17
        Me.setupBut.Text = "File &Setup"
        Me.setupBut.UseVisualStyleBackColor = True
        '
        'ageBut
        '
        Me.ageBut.Location = New System.Drawing.Point(8, 183)
        Me.ageBut.Name = "ageBut"
        Me.ageBut.Size = New System.Drawing.Size(174, 30)
        Me.ageBut.TabIndex = 18
        Me.ageBut.Text = "&Copy / Merge"
        Me.ageBut.UseVisualStyleBackColor = True
        '
        'topbarPanel
        '
        Me.topbarPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topbarPanel.Controls.Add(Me.topbutpanel)
        Me.topbarPanel.Controls.Add(Me.biznamelabel)
        Me.topbarPanel.Controls.Add(Me.Label52)
        Me.topbarPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.topbarPanel.Location = New System.Drawing.Point(0, 0)
        Me.topbarPanel.Name = "topbarPanel"
        Me.topbarPanel.Size = New System.Drawing.Size(1000, 34)
        Me.topbarPanel.TabIndex = 19
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.topbutpanel.Location = New System.Drawing.Point(860, 2)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(136, 30)
        Me.topbutpanel.TabIndex = 20
        '
        'helpBut
        '
        Me.helpBut.Location = New System.Drawing.Point(2, 2)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(30, 26)
        Me.helpBut.TabIndex = 21
        Me.helpBut.Text = "?"
        Me.helpBut.UseVisualStyleBackColor = True
        '
        'tmaxbut
        '
        Me.tmaxbut.Location = New System.Drawing.Point(70, 2)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(30, 26)
        Me.tmaxbut.TabIndex = 22
        Me.tmaxbut.Text = "[]"
        Me.tmaxbut.UseVisualStyleBackColor = True
        '
        'texitbut
        '
        Me.texitbut.Location = New System.Drawing.Point(104, 2)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(30, 26)
        Me.texitbut.TabIndex = 23
        Me.texitbut.Text = "X"
        Me.texitbut.UseVisualStyleBackColor = True
        '
        'Tminbut
        '
        Me.Tminbut.Location = New System.Drawing.Point(36, 2)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(30, 26)
        Me.Tminbut.TabIndex = 24
        Me.Tminbut.Text = "_"
        Me.Tminbut.UseVisualStyleBackColor = True
        '
        'botpanel
        '
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Controls.Add(Me.botdatepan)
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.botpanel.Location = New System.Drawing.Point(0, 674)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(1000, 26)
        Me.botpanel.TabIndex = 25
        '
        'botdatepan
        '
        Me.botdatepan.ForeColor = System.Drawing.Color.White
        Me.botdatepan.Location = New System.Drawing.Point(808, 3)
        Me.botdatepan.Name = "botdatepan"
        Me.botdatepan.Size = New System.Drawing.Size(180, 20)
        Me.botdatepan.TabIndex = 26
        '
        'helpbox
        '
        Me.helpbox.ForeColor = System.Drawing.Color.White
        Me.helpbox.Location = New System.Drawing.Point(4, 3)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(800, 20)
        Me.helpbox.TabIndex = 27
        '
        'amainpanel
        '
        Me.amainpanel.Controls.Add(Me.Label10)
        Me.amainpanel.Controls.Add(Me.Label11)
        Me.amainpanel.Controls.Add(Me.Label8)
        Me.amainpanel.Controls.Add(Me.Label9)
        Me.amainpanel.Controls.Add(Me.filenoteLabel)
        Me.amainpanel.Controls.Add(Me.loadnote)
        Me.amainpanel.Controls.Add(Me.Label55)
        Me.amainpanel.Controls.Add(Me.fileListBx1)
        Me.amainpanel.Controls.Add(Me.Label61)
        Me.amainpanel.Location = New System.Drawing.Point(302, 34)
        Me.amainpanel.Name = "amainpanel"
        Me.amainpanel.Size = New System.Drawing.Size(698, 640)
        Me.amainpanel.TabIndex = 28
        '
        'biznamelabel
        '
        Me.biznamelabel.ForeColor = System.Drawing.Color.White
        Me.biznamelabel.Location = New System.Drawing.Point(8, 6)
        Me.biznamelabel.Name = "biznamelabel"
        Me.biznamelabel.Size = New System.Drawing.Size(400, 22)
        Me.biznamelabel.TabIndex = 29
        Me.biznamelabel.Text = "Stock"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(350, 84)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(330, 22)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "Double click or press Enter to open a price list"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(350, 110)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(330, 22)
        Me.Label11.TabIndex = 31
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(400, 20)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "Stock Files  (select one or more)"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(350, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(330, 22)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "File note:"
        '
        'mainExitbut
        '
        Me.mainExitbut.Location = New System.Drawing.Point(8, 498)
        Me.mainExitbut.Name = "mainExitbut"
        Me.mainExitbut.Size = New System.Drawing.Size(174, 30)
        Me.mainExitbut.TabIndex = 34
        Me.mainExitbut.Text = "E&xit"
        Me.mainExitbut.UseVisualStyleBackColor = True
        '
        'AddStockBut
        '
        Me.AddStockBut.Location = New System.Drawing.Point(8, 78)
        Me.AddStockBut.Name = "AddStockBut"
        Me.AddStockBut.Size = New System.Drawing.Size(174, 30)
        Me.AddStockBut.TabIndex = 35
        Me.AddStockBut.Text = "&Add Received Stock"
        Me.AddStockBut.UseVisualStyleBackColor = True
        '
        'menupanel
        '
        Me.menupanel.Controls.Add(Me.abkbut)
        Me.menupanel.Controls.Add(Me.calcubut)
        Me.menupanel.Controls.Add(Me.lettbut)
        Me.menupanel.Controls.Add(Me.wagesbut)
        Me.menupanel.Controls.Add(Me.pointbut)
        Me.menupanel.Controls.Add(Me.ordbut)
        Me.menupanel.Controls.Add(Me.Credbut)
        Me.menupanel.Controls.Add(Me.invbut)
        Me.menupanel.Controls.Add(Me.phonebut)
        Me.menupanel.Controls.Add(Me.diraybut)
        Me.menupanel.Controls.Add(Me.PictureBox1)
        Me.menupanel.Controls.Add(Me.menuBut)
        Me.menupanel.Controls.Add(Me.memoBut)
        Me.menupanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.menupanel.Location = New System.Drawing.Point(0, 34)
        Me.menupanel.Name = "menupanel"
        Me.menupanel.Size = New System.Drawing.Size(112, 640)
        Me.menupanel.TabIndex = 36
        '
        'abkbut
        '
        Me.abkbut.ForeColor = System.Drawing.Color.White
        Me.abkbut.Location = New System.Drawing.Point(6, 8)
        Me.abkbut.Name = "abkbut"
        Me.abkbut.Size = New System.Drawing.Size(100, 28)
        Me.abkbut.TabIndex = 37
        Me.abkbut.Text = "Ledger"
        Me.abkbut.UseVisualStyleBackColor = True
        '
        'calcubut
        '
        Me.calcubut.ForeColor = System.Drawing.Color.White
        Me.calcubut.Location = New System.Drawing.Point(6, 40)
        Me.calcubut.Name = "calcubut"
        Me.calcubut.Size = New System.Drawing.Size(100, 28)
        Me.calcubut.TabIndex = 38
        Me.calcubut.Text = "Calculator"
        Me.calcubut.UseVisualStyleBackColor = True
        '
        'lettbut
        '
        Me.lettbut.ForeColor = System.Drawing.Color.White
        Me.lettbut.Location = New System.Drawing.Point(6, 72)
        Me.lettbut.Name = "lettbut"
        Me.lettbut.Size = New System.Drawing.Size(100, 28)
        Me.lettbut.TabIndex = 39
        Me.lettbut.Text = "Letters"
        Me.lettbut.UseVisualStyleBackColor = True
        '
        'wagesbut
        '
        Me.wagesbut.ForeColor = System.Drawing.Color.White
        Me.wagesbut.Location = New System.Drawing.Point(6, 104)
        Me.wagesbut.Name = "wagesbut"
        Me.wagesbut.Size = New System.Drawing.Size(100, 28)
        Me.wagesbut.TabIndex = 40
        Me.wagesbut.Text = "Wages"
        Me.wagesbut.UseVisualStyleBackColor = True
        '
        'pointbut
        '
        Me.pointbut.ForeColor = System.Drawing.Color.White
        Me.pointbut.Location = New System.Drawing.Point(6, 136)
        Me.pointbut.Name = "pointbut"
        Me.pointbut.Size = New System.Drawing.Size(100, 28)
        Me.pointbut.TabIndex = 41
        Me.pointbut.Text = "Point of Sale"
        Me.pointbut.UseVisualStyleBackColor = True
        '
        'ordbut
        '
        Me.ordbut.ForeColor = System.Drawing.Color.White
        Me.ordbut.Location = New System.Drawing.Point(6, 168)
        Me.ordbut.Name = "ordbut"
        Me.ordbut.Size = New System.Drawing.Size(100, 28)
        Me.ordbut.TabIndex = 42
        Me.ordbut.Text = "Orders"
        Me.ordbut.UseVisualStyleBackColor = True
        '
        'Credbut
        '
        Me.Credbut.ForeColor = System.Drawing.Color.White
        Me.Credbut.Location = New System.Drawing.Point(6, 200)
        Me.Credbut.Name = "Credbut"
        Me.Credbut.Size = New System.Drawing.Size(100, 28)
        Me.Credbut.TabIndex = 43
        Me.Credbut.Text = "Creditors"
        Me.Credbut.UseVisualStyleBackColor = True
        '
        'invbut
        '
        Me.invbut.ForeColor = System.Drawing.Color.White
        Me.invbut.Location = New System.Drawing.Point(6, 232)
        Me.invbut.Name = "invbut"
        Me.invbut.Size = New System.Drawing.Size(100, 28)
        Me.invbut.TabIndex = 44
        Me.invbut.Text = "Invoices"
        Me.invbut.UseVisualStyleBackColor = True
        '
        'phonebut
        '
        Me.phonebut.ForeColor = System.Drawing.Color.White
        Me.phonebut.Location = New System.Drawing.Point(6, 264)
        Me.phonebut.Name = "phonebut"
        Me.phonebut.Size = New System.Drawing.Size(100, 28)
        Me.phonebut.TabIndex = 45
        Me.phonebut.Text = "Phone Book"
        Me.phonebut.UseVisualStyleBackColor = True
        '
        'diraybut
        '
        Me.diraybut.ForeColor = System.Drawing.Color.White
        Me.diraybut.Location = New System.Drawing.Point(6, 296)
        Me.diraybut.Name = "diraybut"
        Me.diraybut.Size = New System.Drawing.Size(100, 28)
        Me.diraybut.TabIndex = 46
        Me.diraybut.Text = "Diary"
        Me.diraybut.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(6, 500)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox1.TabIndex = 47
        '
        'Selectbut
        '
        Me.Selectbut.Location = New System.Drawing.Point(8, 43)
        Me.Selectbut.Name = "Selectbut"
        Me.Selectbut.Size = New System.Drawing.Size(174, 30)
        Me.Selectbut.TabIndex = 48
        Me.Selectbut.Text = "&Open Price List"
        Me.Selectbut.UseVisualStyleBackColor = True
        '
        'newFilebut
        '
        Me.newFilebut.Location = New System.Drawing.Point(8, 218)
        Me.newFilebut.Name = "newFilebut"
        Me.newFilebut.Size = New System.Drawing.Size(174, 30)
        Me.newFilebut.TabIndex = 49
        Me.newFilebut.Text = "&New Stock File"
        Me.newFilebut.UseVisualStyleBackColor = True
        '
        'buttonPanel
        '
        Me.buttonPanel.Controls.Add(Me.mainbut)
        Me.buttonPanel.Controls.Add(Me.setupBut)
        Me.buttonPanel.Controls.Add(Me.ageBut)
        Me.buttonPanel.Controls.Add(Me.mainExitbut)
        Me.buttonPanel.Controls.Add(Me.AddStockBut)
        Me.buttonPanel.Controls.Add(Me.Selectbut)
        Me.buttonPanel.Controls.Add(Me.newFilebut)
        Me.buttonPanel.Controls.Add(Me.importButton)
        Me.buttonPanel.Controls.Add(Me.totalsBut)
        Me.buttonPanel.Controls.Add(Me.printSalesBut)
        Me.buttonPanel.Controls.Add(Me.filesalesgrphbut)
        Me.buttonPanel.Controls.Add(Me.StockTakeBut)
        Me.buttonPanel.Controls.Add(Me.fileCatGraphBut)
        Me.buttonPanel.Controls.Add(Me.exportButton)
        Me.buttonPanel.Controls.Add(Me.PDABut)
        Me.buttonPanel.Location = New System.Drawing.Point(112, 34)
        Me.buttonPanel.Name = "buttonPanel"
        Me.buttonPanel.Size = New System.Drawing.Size(190, 640)
        Me.buttonPanel.TabIndex = 50
        '
        'acopypanel
        '
        Me.acopypanel.Controls.Add(Me.Label12)
        Me.acopypanel.Controls.Add(Me.Label13)
        Me.acopypanel.Controls.Add(Me.Label14)
        Me.acopypanel.Controls.Add(Me.Label15)
        Me.acopypanel.Controls.Add(Me.Label17)
        Me.acopypanel.Controls.Add(Me.Label34)
        Me.acopypanel.Controls.Add(Me.Label32)
        Me.acopypanel.Controls.Add(Me.copyExitBut)
        Me.acopypanel.Controls.Add(Me.mergebut)
        Me.acopypanel.Controls.Add(Me.copyAllBut)
        Me.acopypanel.Controls.Add(Me.CopyOneBut)
        Me.acopypanel.Controls.Add(Me.Panel1)
        Me.acopypanel.Controls.Add(Me.Label35)
        Me.acopypanel.Controls.Add(Me.Label36)
        Me.acopypanel.Controls.Add(Me.countlabel)
        Me.acopypanel.Controls.Add(Me.Label37)
        Me.acopypanel.Controls.Add(Me.Label38)
        Me.acopypanel.Controls.Add(Me.FiletoBox1)
        Me.acopypanel.Visible = False
        Me.acopypanel.Location = New System.Drawing.Point(650, 34)
        Me.acopypanel.Name = "acopypanel"
        Me.acopypanel.Size = New System.Drawing.Size(350, 640)
        Me.acopypanel.TabIndex = 51
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(10, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(330, 22)
        Me.Label12.TabIndex = 52
        Me.Label12.Text = "Copy / Merge Stock Files"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(10, 34)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label13.TabIndex = 53
        Me.Label13.Text = "To file"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(170, 176)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(170, 26)
        Me.Label14.TabIndex = 54
        Me.Label14.Text = "Parts done:"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(170, 236)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(170, 26)
        Me.Label15.TabIndex = 55
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(170, 266)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(170, 26)
        Me.Label17.TabIndex = 56
        '
        'newfilepanel
        '
        Me.newfilepanel.Controls.Add(Me.Label18)
        Me.newfilepanel.Controls.Add(Me.Label19)
        Me.newfilepanel.Controls.Add(Me.Label20)
        Me.newfilepanel.Controls.Add(Me.Label21)
        Me.newfilepanel.Controls.Add(Me.Label22)
        Me.newfilepanel.Controls.Add(Me.NewfileBox)
        Me.newfilepanel.Controls.Add(Me.newexitbut)
        Me.newfilepanel.Controls.Add(Me.Label23)
        Me.newfilepanel.Controls.Add(Me.newOkBut)
        Me.newfilepanel.Controls.Add(Me.newlabel)
        Me.newfilepanel.Controls.Add(Me.Label24)
        Me.newfilepanel.Controls.Add(Me.Label28)
        Me.newfilepanel.Controls.Add(Me.Label29)
        Me.newfilepanel.Controls.Add(Me.renameBut)
        Me.newfilepanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.newfilepanel.Visible = False
        Me.newfilepanel.Location = New System.Drawing.Point(420, 160)
        Me.newfilepanel.Name = "newfilepanel"
        Me.newfilepanel.Size = New System.Drawing.Size(420, 210)
        Me.newfilepanel.TabIndex = 57
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(10, 34)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(390, 22)
        Me.Label18.TabIndex = 58
        Me.Label18.Text = "New file name"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(10, 86)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(390, 22)
        Me.Label19.TabIndex = 59
        Me.Label19.Text = "Letters A-Z, numbers 0-9, - and _ only"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(10, 150)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(30, 6)
        Me.Label20.TabIndex = 60
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(10, 157)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(30, 6)
        Me.Label21.TabIndex = 61
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(10, 164)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(30, 6)
        Me.Label22.TabIndex = 62
        '
        'NewfileBox
        '
        Me.NewfileBox.Location = New System.Drawing.Point(10, 60)
        Me.NewfileBox.Name = "NewfileBox"
        Me.NewfileBox.Size = New System.Drawing.Size(390, 22)
        Me.NewfileBox.TabIndex = 63
        '
        'newexitbut
        '
        Me.newexitbut.Location = New System.Drawing.Point(218, 110)
        Me.newexitbut.Name = "newexitbut"
        Me.newexitbut.Size = New System.Drawing.Size(100, 28)
        Me.newexitbut.TabIndex = 64
        Me.newexitbut.Text = "&Cancel"
        Me.newexitbut.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(10, 171)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(30, 6)
        Me.Label23.TabIndex = 65
        '
        'newOkBut
        '
        Me.newOkBut.Location = New System.Drawing.Point(10, 110)
        Me.newOkBut.Name = "newOkBut"
        Me.newOkBut.Size = New System.Drawing.Size(100, 28)
        Me.newOkBut.TabIndex = 66
        Me.newOkBut.Text = "&OK"
        Me.newOkBut.UseVisualStyleBackColor = True
        '
        'newlabel
        '
        Me.newlabel.Location = New System.Drawing.Point(10, 8)
        Me.newlabel.Name = "newlabel"
        Me.newlabel.Size = New System.Drawing.Size(390, 22)
        Me.newlabel.TabIndex = 67
        Me.newlabel.Text = "Start a new stock file"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(10, 178)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(30, 6)
        Me.Label24.TabIndex = 68
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(10, 185)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(30, 6)
        Me.Label28.TabIndex = 69
        '
        'chFileNameBut
        '
        Me.chFileNameBut.Location = New System.Drawing.Point(8, 492)
        Me.chFileNameBut.Name = "chFileNameBut"
        Me.chFileNameBut.Size = New System.Drawing.Size(290, 24)
        Me.chFileNameBut.TabIndex = 70
        Me.chFileNameBut.Text = "&Rename File"
        Me.chFileNameBut.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(10, 192)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(30, 6)
        Me.Label29.TabIndex = 71
        '
        'updatepartbut
        '
        Me.updatepartbut.Location = New System.Drawing.Point(326, 6)
        Me.updatepartbut.Name = "updatepartbut"
        Me.updatepartbut.Size = New System.Drawing.Size(100, 26)
        Me.updatepartbut.TabIndex = 72
        Me.updatepartbut.Text = "&Open List"
        Me.updatepartbut.UseVisualStyleBackColor = True
        '
        'updatefileBut
        '
        Me.updatefileBut.Location = New System.Drawing.Point(8, 440)
        Me.updatefileBut.Name = "updatefileBut"
        Me.updatefileBut.Size = New System.Drawing.Size(290, 24)
        Me.updatefileBut.TabIndex = 73
        Me.updatefileBut.Text = "Update &Buy Prices"
        Me.updatefileBut.UseVisualStyleBackColor = True
        '
        'delfilebut
        '
        Me.delfilebut.Location = New System.Drawing.Point(8, 518)
        Me.delfilebut.Name = "delfilebut"
        Me.delfilebut.Size = New System.Drawing.Size(290, 24)
        Me.delfilebut.TabIndex = 74
        Me.delfilebut.Text = "&Delete File"
        Me.delfilebut.UseVisualStyleBackColor = True
        '
        'renameBut
        '
        Me.renameBut.Location = New System.Drawing.Point(114, 110)
        Me.renameBut.Name = "renameBut"
        Me.renameBut.Size = New System.Drawing.Size(100, 28)
        Me.renameBut.TabIndex = 75
        Me.renameBut.Text = "&Rename"
        Me.renameBut.UseVisualStyleBackColor = True
        '
        'filenoteLabel
        '
        Me.filenoteLabel.Location = New System.Drawing.Point(350, 58)
        Me.filenoteLabel.Name = "filenoteLabel"
        Me.filenoteLabel.Size = New System.Drawing.Size(330, 22)
        Me.filenoteLabel.TabIndex = 76
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 674)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(290, 24)
        Me.Label31.TabIndex = 77
        '
        'opt10
        '
        Me.opt10.Location = New System.Drawing.Point(320, 330)
        Me.opt10.Name = "opt10"
        Me.opt10.Size = New System.Drawing.Size(360, 24)
        Me.opt10.TabIndex = 78
        Me.opt10.Text = "Reset 3 years of sales"
        Me.opt10.UseVisualStyleBackColor = True
        '
        'opt9
        '
        Me.opt9.Location = New System.Drawing.Point(320, 300)
        Me.opt9.Name = "opt9"
        Me.opt9.Size = New System.Drawing.Size(360, 24)
        Me.opt9.TabIndex = 79
        Me.opt9.Text = "Reset stock to 0"
        Me.opt9.UseVisualStyleBackColor = True
        '
        'TaxToBox
        '
        Me.TaxToBox.Location = New System.Drawing.Point(588, 60)
        Me.TaxToBox.Name = "TaxToBox"
        Me.TaxToBox.Size = New System.Drawing.Size(60, 24)
        Me.TaxToBox.TabIndex = 80
        '
        'taxfromBox
        '
        Me.taxfromBox.Location = New System.Drawing.Point(524, 60)
        Me.taxfromBox.Name = "taxfromBox"
        Me.taxfromBox.Size = New System.Drawing.Size(60, 24)
        Me.taxfromBox.TabIndex = 81
        '
        'opt1
        '
        Me.opt1.Location = New System.Drawing.Point(320, 60)
        Me.opt1.Name = "opt1"
        Me.opt1.Size = New System.Drawing.Size(200, 24)
        Me.opt1.TabIndex = 82
        Me.opt1.Text = "Change tax rate  from / to"
        Me.opt1.UseVisualStyleBackColor = True
        '
        'catToBox
        '
        Me.catToBox.Location = New System.Drawing.Point(588, 90)
        Me.catToBox.Name = "catToBox"
        Me.catToBox.Size = New System.Drawing.Size(60, 24)
        Me.catToBox.TabIndex = 83
        '
        'catfromBox
        '
        Me.catfromBox.Location = New System.Drawing.Point(524, 90)
        Me.catfromBox.Name = "catfromBox"
        Me.catfromBox.Size = New System.Drawing.Size(60, 24)
        Me.catfromBox.TabIndex = 84
        '
        'opt2
        '
        Me.opt2.Location = New System.Drawing.Point(320, 90)
        Me.opt2.Name = "opt2"
        Me.opt2.Size = New System.Drawing.Size(200, 24)
        Me.opt2.TabIndex = 85
        Me.opt2.Text = "Change category  from / to"
        Me.opt2.UseVisualStyleBackColor = True
        '
        'rollbackBox
        '
        Me.rollbackBox.Location = New System.Drawing.Point(524, 240)
        Me.rollbackBox.Name = "rollbackBox"
        Me.rollbackBox.Size = New System.Drawing.Size(60, 24)
        Me.rollbackBox.TabIndex = 86
        '
        'Opt8
        '
        Me.Opt8.Location = New System.Drawing.Point(320, 270)
        Me.Opt8.Name = "Opt8"
        Me.Opt8.Size = New System.Drawing.Size(80, 24)
        Me.Opt8.TabIndex = 87
        Me.Opt8.Text = "Tax type"
        Me.Opt8.UseVisualStyleBackColor = True
        '
        'opt3
        '
        Me.opt3.Location = New System.Drawing.Point(320, 120)
        Me.opt3.Name = "opt3"
        Me.opt3.Size = New System.Drawing.Size(200, 24)
        Me.opt3.TabIndex = 88
        Me.opt3.Text = "Change supplier  from / to"
        Me.opt3.UseVisualStyleBackColor = True
        '
        'optimiseBut
        '
        Me.optimiseBut.Location = New System.Drawing.Point(320, 390)
        Me.optimiseBut.Name = "optimiseBut"
        Me.optimiseBut.Size = New System.Drawing.Size(160, 24)
        Me.optimiseBut.TabIndex = 89
        Me.optimiseBut.Text = "&Do Change"
        Me.optimiseBut.UseVisualStyleBackColor = True
        '
        'Opt6
        '
        Me.Opt6.Location = New System.Drawing.Point(320, 210)
        Me.Opt6.Name = "Opt6"
        Me.Opt6.Size = New System.Drawing.Size(360, 24)
        Me.Opt6.TabIndex = 90
        Me.Opt6.Text = "Delete parts with 0 stock"
        Me.Opt6.UseVisualStyleBackColor = True
        '
        'Opt7
        '
        Me.Opt7.Location = New System.Drawing.Point(320, 240)
        Me.Opt7.Name = "Opt7"
        Me.Opt7.Size = New System.Drawing.Size(200, 24)
        Me.Opt7.TabIndex = 91
        Me.Opt7.Text = "Roll back prices by number"
        Me.Opt7.UseVisualStyleBackColor = True
        '
        'Opt5
        '
        Me.Opt5.Location = New System.Drawing.Point(320, 180)
        Me.Opt5.Name = "Opt5"
        Me.Opt5.Size = New System.Drawing.Size(360, 24)
        Me.Opt5.TabIndex = 92
        Me.Opt5.Text = "Delete temporary parts"
        Me.Opt5.UseVisualStyleBackColor = True
        '
        'Opt4
        '
        Me.Opt4.Location = New System.Drawing.Point(320, 150)
        Me.Opt4.Name = "Opt4"
        Me.Opt4.Size = New System.Drawing.Size(360, 24)
        Me.Opt4.TabIndex = 93
        Me.Opt4.Text = "Delete temporary parts with 0 stock"
        Me.Opt4.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(8, 622)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(290, 24)
        Me.Label25.TabIndex = 94
        '
        'setupOkBut
        '
        Me.setupOkBut.Location = New System.Drawing.Point(8, 544)
        Me.setupOkBut.Name = "setupOkBut"
        Me.setupOkBut.Size = New System.Drawing.Size(290, 24)
        Me.setupOkBut.TabIndex = 95
        Me.setupOkBut.Text = "&Back"
        Me.setupOkBut.UseVisualStyleBackColor = True
        '
        'importButton
        '
        Me.importButton.Location = New System.Drawing.Point(8, 463)
        Me.importButton.Name = "importButton"
        Me.importButton.Size = New System.Drawing.Size(174, 30)
        Me.importButton.TabIndex = 96
        Me.importButton.Text = "&Import Parts"
        Me.importButton.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(218, 150)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(70, 28)
        Me.Label30.TabIndex = 97
        Me.Label30.Text = "Records:"
        '
        'countbox
        '
        Me.countbox.Location = New System.Drawing.Point(292, 150)
        Me.countbox.Name = "countbox"
        Me.countbox.Size = New System.Drawing.Size(80, 28)
        Me.countbox.TabIndex = 98
        Me.countbox.Text = "0"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(10, 275)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(500, 16)
        Me.Label33.TabIndex = 99
        '
        'OPT0
        '
        Me.OPT0.Checked = True
        Me.OPT0.Location = New System.Drawing.Point(320, 30)
        Me.OPT0.Name = "OPT0"
        Me.OPT0.Size = New System.Drawing.Size(360, 24)
        Me.OPT0.TabIndex = 100
        Me.OPT0.Text = "No change"
        Me.OPT0.UseVisualStyleBackColor = True
        '
        'saletaxck
        '
        Me.saletaxck.Location = New System.Drawing.Point(558, 270)
        Me.saletaxck.Name = "saletaxck"
        Me.saletaxck.Size = New System.Drawing.Size(150, 24)
        Me.saletaxck.TabIndex = 101
        Me.saletaxck.Text = "Sales tax (before)"
        Me.saletaxck.UseVisualStyleBackColor = True
        '
        'gstck
        '
        Me.gstck.Location = New System.Drawing.Point(404, 270)
        Me.gstck.Name = "gstck"
        Me.gstck.Size = New System.Drawing.Size(150, 24)
        Me.gstck.TabIndex = 102
        Me.gstck.Text = "GST (after markup)"
        Me.gstck.UseVisualStyleBackColor = True
        '
        'supToBox
        '
        Me.supToBox.Location = New System.Drawing.Point(588, 120)
        Me.supToBox.Name = "supToBox"
        Me.supToBox.Size = New System.Drawing.Size(60, 24)
        Me.supToBox.TabIndex = 103
        '
        'supFrombox
        '
        Me.supFrombox.Location = New System.Drawing.Point(524, 120)
        Me.supFrombox.Name = "supFrombox"
        Me.supFrombox.Size = New System.Drawing.Size(60, 24)
        Me.supFrombox.TabIndex = 104
        '
        'totalsBut
        '
        Me.totalsBut.Location = New System.Drawing.Point(8, 253)
        Me.totalsBut.Name = "totalsBut"
        Me.totalsBut.Size = New System.Drawing.Size(174, 30)
        Me.totalsBut.TabIndex = 105
        Me.totalsBut.Text = "Stock &Value Totals"
        Me.totalsBut.UseVisualStyleBackColor = True
        '
        'printSalesBut
        '
        Me.printSalesBut.Location = New System.Drawing.Point(8, 288)
        Me.printSalesBut.Name = "printSalesBut"
        Me.printSalesBut.Size = New System.Drawing.Size(174, 30)
        Me.printSalesBut.TabIndex = 106
        Me.printSalesBut.Text = "Sales &Totals"
        Me.printSalesBut.UseVisualStyleBackColor = True
        '
        'filesalesgrphbut
        '
        Me.filesalesgrphbut.Location = New System.Drawing.Point(8, 323)
        Me.filesalesgrphbut.Name = "filesalesgrphbut"
        Me.filesalesgrphbut.Size = New System.Drawing.Size(174, 30)
        Me.filesalesgrphbut.TabIndex = 107
        Me.filesalesgrphbut.Text = "Sales &Graph"
        Me.filesalesgrphbut.UseVisualStyleBackColor = True
        '
        'StockTakeBut
        '
        Me.StockTakeBut.Location = New System.Drawing.Point(8, 113)
        Me.StockTakeBut.Name = "StockTakeBut"
        Me.StockTakeBut.Size = New System.Drawing.Size(174, 30)
        Me.StockTakeBut.TabIndex = 108
        Me.StockTakeBut.Text = "Stock &Take"
        Me.StockTakeBut.UseVisualStyleBackColor = True
        '
        'quantityCk
        '
        Me.quantityCk.Location = New System.Drawing.Point(8, 156)
        Me.quantityCk.Name = "quantityCk"
        Me.quantityCk.Size = New System.Drawing.Size(300, 22)
        Me.quantityCk.TabIndex = 109
        Me.quantityCk.Text = "Do not ask quantity"
        Me.quantityCk.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(170, 296)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(170, 26)
        Me.Label34.TabIndex = 110
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(10, 320)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(330, 20)
        Me.Label32.TabIndex = 111
        Me.Label32.Text = "Merge options"
        '
        'copyExitBut
        '
        Me.copyExitBut.Location = New System.Drawing.Point(170, 146)
        Me.copyExitBut.Name = "copyExitBut"
        Me.copyExitBut.Size = New System.Drawing.Size(170, 26)
        Me.copyExitBut.TabIndex = 112
        Me.copyExitBut.Text = "&Back"
        Me.copyExitBut.UseVisualStyleBackColor = True
        '
        'mergebut
        '
        Me.mergebut.Location = New System.Drawing.Point(170, 116)
        Me.mergebut.Name = "mergebut"
        Me.mergebut.Size = New System.Drawing.Size(170, 26)
        Me.mergebut.TabIndex = 113
        Me.mergebut.Text = "&Merge Files"
        Me.mergebut.UseVisualStyleBackColor = True
        '
        'copyAllBut
        '
        Me.copyAllBut.Location = New System.Drawing.Point(170, 86)
        Me.copyAllBut.Name = "copyAllBut"
        Me.copyAllBut.Size = New System.Drawing.Size(170, 26)
        Me.copyAllBut.TabIndex = 114
        Me.copyAllBut.Text = "Copy &All Parts"
        Me.copyAllBut.UseVisualStyleBackColor = True
        '
        'CopyOneBut
        '
        Me.CopyOneBut.Location = New System.Drawing.Point(170, 56)
        Me.CopyOneBut.Name = "CopyOneBut"
        Me.CopyOneBut.Size = New System.Drawing.Size(170, 26)
        Me.CopyOneBut.TabIndex = 115
        Me.CopyOneBut.Text = "Copy &One by One"
        Me.CopyOneBut.UseVisualStyleBackColor = True
        '
        'mergeckBox1
        '
        Me.mergeckBox1.Location = New System.Drawing.Point(4, 4)
        Me.mergeckBox1.Name = "mergeckBox1"
        Me.mergeckBox1.Size = New System.Drawing.Size(300, 24)
        Me.mergeckBox1.TabIndex = 116
        Me.mergeckBox1.Text = "Match on catalogue number"
        Me.mergeckBox1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.mergeckBox1)
        Me.Panel1.Controls.Add(Me.mergeckBox7)
        Me.Panel1.Controls.Add(Me.mergeckBox6)
        Me.Panel1.Controls.Add(Me.mergeckBox5)
        Me.Panel1.Controls.Add(Me.mergeckBox4)
        Me.Panel1.Controls.Add(Me.mergeckBox3)
        Me.Panel1.Controls.Add(Me.mergeckBox2)
        Me.Panel1.Controls.Add(Me.mergeckBox9)
        Me.Panel1.Controls.Add(Me.mergeckBox8)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(10, 342)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(330, 250)
        Me.Panel1.TabIndex = 117
        '
        'mergeckBox7
        '
        Me.mergeckBox7.Location = New System.Drawing.Point(4, 172)
        Me.mergeckBox7.Name = "mergeckBox7"
        Me.mergeckBox7.Size = New System.Drawing.Size(300, 24)
        Me.mergeckBox7.TabIndex = 118
        Me.mergeckBox7.Text = "Sales history"
        Me.mergeckBox7.UseVisualStyleBackColor = True
        '
        'mergeckBox6
        '
        Me.mergeckBox6.Location = New System.Drawing.Point(4, 144)
        Me.mergeckBox6.Name = "mergeckBox6"
        Me.mergeckBox6.Size = New System.Drawing.Size(300, 24)
        Me.mergeckBox6.TabIndex = 119
        Me.mergeckBox6.Text = "Add stock"
        Me.mergeckBox6.UseVisualStyleBackColor = True
        '
        'mergeckBox5
        '
        Me.mergeckBox5.Location = New System.Drawing.Point(4, 116)
        Me.mergeckBox5.Name = "mergeckBox5"
        Me.mergeckBox5.Size = New System.Drawing.Size(300, 24)
        Me.mergeckBox5.TabIndex = 120
        Me.mergeckBox5.Text = "Replace stock"
        Me.mergeckBox5.UseVisualStyleBackColor = True
        '
        'mergeckBox4
        '
        Me.mergeckBox4.Location = New System.Drawing.Point(4, 88)
        Me.mergeckBox4.Name = "mergeckBox4"
        Me.mergeckBox4.Size = New System.Drawing.Size(300, 24)
        Me.mergeckBox4.TabIndex = 121
        Me.mergeckBox4.Text = "Sell prices"
        Me.mergeckBox4.UseVisualStyleBackColor = True
        '
        'mergeckBox3
        '
        Me.mergeckBox3.Location = New System.Drawing.Point(4, 60)
        Me.mergeckBox3.Name = "mergeckBox3"
        Me.mergeckBox3.Size = New System.Drawing.Size(300, 24)
        Me.mergeckBox3.TabIndex = 122
        Me.mergeckBox3.Text = "Buy and cost prices"
        Me.mergeckBox3.UseVisualStyleBackColor = True
        '
        'mergeckBox2
        '
        Me.mergeckBox2.Location = New System.Drawing.Point(4, 32)
        Me.mergeckBox2.Name = "mergeckBox2"
        Me.mergeckBox2.Size = New System.Drawing.Size(300, 24)
        Me.mergeckBox2.TabIndex = 123
        Me.mergeckBox2.Text = "Add parts not found"
        Me.mergeckBox2.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(10, 600)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(330, 8)
        Me.Label35.TabIndex = 124
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(10, 609)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(330, 8)
        Me.Label36.TabIndex = 125
        '
        'countlabel
        '
        Me.countlabel.Location = New System.Drawing.Point(170, 206)
        Me.countlabel.Name = "countlabel"
        Me.countlabel.Size = New System.Drawing.Size(170, 26)
        Me.countlabel.TabIndex = 126
        Me.countlabel.Text = "0"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(10, 618)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(330, 8)
        Me.Label37.TabIndex = 127
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(10, 627)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(330, 8)
        Me.Label38.TabIndex = 128
        '
        'loadnote
        '
        Me.loadnote.Visible = False
        Me.loadnote.Location = New System.Drawing.Point(350, 136)
        Me.loadnote.Name = "loadnote"
        Me.loadnote.Size = New System.Drawing.Size(330, 22)
        Me.loadnote.TabIndex = 129
        Me.loadnote.Text = "Loading files, please wait ..."
        '
        'fileCatGraphBut
        '
        Me.fileCatGraphBut.Location = New System.Drawing.Point(8, 358)
        Me.fileCatGraphBut.Name = "fileCatGraphBut"
        Me.fileCatGraphBut.Size = New System.Drawing.Size(174, 30)
        Me.fileCatGraphBut.TabIndex = 130
        Me.fileCatGraphBut.Text = "Category Sales Graph"
        Me.fileCatGraphBut.UseVisualStyleBackColor = True
        '
        'exportPanel
        '
        Me.exportPanel.Controls.Add(Me.Label30)
        Me.exportPanel.Controls.Add(Me.countbox)
        Me.exportPanel.Controls.Add(Me.Label33)
        Me.exportPanel.Controls.Add(Me.filebox)
        Me.exportPanel.Controls.Add(Me.Label40)
        Me.exportPanel.Controls.Add(Me.Label41)
        Me.exportPanel.Controls.Add(Me.doExportBut)
        Me.exportPanel.Controls.Add(Me.importExitBut)
        Me.exportPanel.Controls.Add(Me.Label42)
        Me.exportPanel.Controls.Add(Me.Label43)
        Me.exportPanel.Controls.Add(Me.Label44)
        Me.exportPanel.Controls.Add(Me.Label45)
        Me.exportPanel.Controls.Add(Me.Label46)
        Me.exportPanel.Controls.Add(Me.browseBut)
        Me.exportPanel.Controls.Add(Me.headck)
        Me.exportPanel.Controls.Add(Me.TabOpt)
        Me.exportPanel.Controls.Add(Me.commaOpt)
        Me.exportPanel.Controls.Add(Me.Label39)
        Me.exportPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.exportPanel.Visible = False
        Me.exportPanel.Location = New System.Drawing.Point(360, 150)
        Me.exportPanel.Name = "exportPanel"
        Me.exportPanel.Size = New System.Drawing.Size(560, 300)
        Me.exportPanel.TabIndex = 131
        '
        'filebox
        '
        Me.filebox.Location = New System.Drawing.Point(10, 56)
        Me.filebox.Name = "filebox"
        Me.filebox.Size = New System.Drawing.Size(420, 22)
        Me.filebox.TabIndex = 132
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(10, 6)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(400, 22)
        Me.Label40.TabIndex = 133
        Me.Label40.Text = "Export Price Files"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(10, 34)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(300, 20)
        Me.Label41.TabIndex = 134
        Me.Label41.Text = "Export to file name"
        '
        'doExportBut
        '
        Me.doExportBut.Location = New System.Drawing.Point(10, 150)
        Me.doExportBut.Name = "doExportBut"
        Me.doExportBut.Size = New System.Drawing.Size(100, 28)
        Me.doExportBut.TabIndex = 135
        Me.doExportBut.Text = "&Go"
        Me.doExportBut.UseVisualStyleBackColor = True
        '
        'importExitBut
        '
        Me.importExitBut.Location = New System.Drawing.Point(114, 150)
        Me.importExitBut.Name = "importExitBut"
        Me.importExitBut.Size = New System.Drawing.Size(100, 28)
        Me.importExitBut.TabIndex = 136
        Me.importExitBut.Text = "&Back"
        Me.importExitBut.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(10, 190)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(500, 16)
        Me.Label42.TabIndex = 137
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(10, 207)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(500, 16)
        Me.Label43.TabIndex = 138
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(10, 224)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(500, 16)
        Me.Label44.TabIndex = 139
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(10, 241)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(500, 16)
        Me.Label45.TabIndex = 140
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(10, 258)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(500, 16)
        Me.Label46.TabIndex = 141
        '
        'browseBut
        '
        Me.browseBut.Location = New System.Drawing.Point(434, 56)
        Me.browseBut.Name = "browseBut"
        Me.browseBut.Size = New System.Drawing.Size(90, 22)
        Me.browseBut.TabIndex = 142
        Me.browseBut.Text = "Browse"
        Me.browseBut.UseVisualStyleBackColor = True
        '
        'headck
        '
        Me.headck.Location = New System.Drawing.Point(10, 90)
        Me.headck.Name = "headck"
        Me.headck.Size = New System.Drawing.Size(150, 22)
        Me.headck.TabIndex = 143
        Me.headck.Text = "Include Headers"
        Me.headck.UseVisualStyleBackColor = True
        '
        'TabOpt
        '
        Me.TabOpt.Location = New System.Drawing.Point(164, 90)
        Me.TabOpt.Name = "TabOpt"
        Me.TabOpt.Size = New System.Drawing.Size(150, 22)
        Me.TabOpt.TabIndex = 144
        Me.TabOpt.Text = "Tab delimited"
        Me.TabOpt.UseVisualStyleBackColor = True
        '
        'commaOpt
        '
        Me.commaOpt.Location = New System.Drawing.Point(318, 90)
        Me.commaOpt.Name = "commaOpt"
        Me.commaOpt.Size = New System.Drawing.Size(150, 22)
        Me.commaOpt.TabIndex = 145
        Me.commaOpt.Text = "Comma delimited"
        Me.commaOpt.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(10, 118)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(400, 20)
        Me.Label39.TabIndex = 146
        Me.Label39.Text = "Fixed width when neither is ticked"
        '
        'exportButton
        '
        Me.exportButton.Location = New System.Drawing.Point(8, 393)
        Me.exportButton.Name = "exportButton"
        Me.exportButton.Size = New System.Drawing.Size(174, 30)
        Me.exportButton.TabIndex = 147
        Me.exportButton.Text = "&Export"
        Me.exportButton.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(412, 6)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(200, 22)
        Me.Label52.TabIndex = 148
        Me.Label52.Text = "Price Book"
        '
        'EditMarkupBUT
        '
        Me.EditMarkupBUT.Location = New System.Drawing.Point(8, 414)
        Me.EditMarkupBUT.Name = "EditMarkupBUT"
        Me.EditMarkupBUT.Size = New System.Drawing.Size(290, 24)
        Me.EditMarkupBUT.TabIndex = 149
        Me.EditMarkupBUT.Text = "Edit &Markups"
        Me.EditMarkupBUT.UseVisualStyleBackColor = True
        '
        'MarkPanel
        '
        Me.MarkPanel.Controls.Add(Me.markexitBut)
        Me.MarkPanel.Controls.Add(Me.Label56)
        Me.MarkPanel.Controls.Add(Me.Label57)
        Me.MarkPanel.Controls.Add(Me.Label58)
        Me.MarkPanel.Controls.Add(Me.groupComboBox)
        Me.MarkPanel.Controls.Add(Me.Label16)
        Me.MarkPanel.Controls.Add(Me.groupCk)
        Me.MarkPanel.Controls.Add(Me.markbutPanel)
        Me.MarkPanel.Controls.Add(Me.fileBuyButPanel)
        Me.MarkPanel.Controls.Add(Me.keepsellCk)
        Me.MarkPanel.Controls.Add(Me.Label59)
        Me.MarkPanel.Controls.Add(Me.Plus5Ck)
        Me.MarkPanel.Controls.Add(Me.roundCk)
        Me.MarkPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MarkPanel.Visible = False
        Me.MarkPanel.Location = New System.Drawing.Point(320, 150)
        Me.MarkPanel.Name = "MarkPanel"
        Me.MarkPanel.Size = New System.Drawing.Size(600, 360)
        Me.MarkPanel.TabIndex = 150
        '
        'WmarkBut
        '
        Me.WmarkBut.Location = New System.Drawing.Point(4, 40)
        Me.WmarkBut.Name = "WmarkBut"
        Me.WmarkBut.Size = New System.Drawing.Size(110, 28)
        Me.WmarkBut.TabIndex = 151
        Me.WmarkBut.Text = "&Wholesale"
        Me.WmarkBut.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(4, 6)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(170, 22)
        Me.Label47.TabIndex = 152
        Me.Label47.Text = "From markup % (# = any)"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(252, 6)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(110, 22)
        Me.Label48.TabIndex = 153
        Me.Label48.Text = "New markup %"
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(460, 80)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(100, 16)
        Me.Label49.TabIndex = 154
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(460, 97)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(100, 16)
        Me.Label50.TabIndex = 155
        '
        'RmarkBut
        '
        Me.RmarkBut.Location = New System.Drawing.Point(346, 40)
        Me.RmarkBut.Name = "RmarkBut"
        Me.RmarkBut.Size = New System.Drawing.Size(110, 28)
        Me.RmarkBut.TabIndex = 156
        Me.RmarkBut.Text = "&Retail"
        Me.RmarkBut.UseVisualStyleBackColor = True
        '
        'TmarkBut
        '
        Me.TmarkBut.Location = New System.Drawing.Point(232, 40)
        Me.TmarkBut.Name = "TmarkBut"
        Me.TmarkBut.Size = New System.Drawing.Size(110, 28)
        Me.TmarkBut.TabIndex = 157
        Me.TmarkBut.Text = "&Trade"
        Me.TmarkBut.UseVisualStyleBackColor = True
        '
        'BmarkBut
        '
        Me.BmarkBut.Location = New System.Drawing.Point(118, 40)
        Me.BmarkBut.Name = "BmarkBut"
        Me.BmarkBut.Size = New System.Drawing.Size(110, 28)
        Me.BmarkBut.TabIndex = 158
        Me.BmarkBut.Text = "&Bulk"
        Me.BmarkBut.UseVisualStyleBackColor = True
        '
        'markexitBut
        '
        Me.markexitBut.Location = New System.Drawing.Point(10, 300)
        Me.markexitBut.Name = "markexitBut"
        Me.markexitBut.Size = New System.Drawing.Size(100, 28)
        Me.markexitBut.TabIndex = 159
        Me.markexitBut.Text = "&Back"
        Me.markexitBut.UseVisualStyleBackColor = True
        '
        'addMBox
        '
        Me.addMBox.Location = New System.Drawing.Point(366, 6)
        Me.addMBox.Name = "addMBox"
        Me.addMBox.Size = New System.Drawing.Size(70, 22)
        Me.addMBox.TabIndex = 160
        '
        'fromMBox
        '
        Me.fromMBox.Location = New System.Drawing.Point(178, 6)
        Me.fromMBox.Name = "fromMBox"
        Me.fromMBox.Size = New System.Drawing.Size(70, 22)
        Me.fromMBox.TabIndex = 161
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(460, 114)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(100, 16)
        Me.Label51.TabIndex = 162
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(460, 148)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(100, 16)
        Me.Label54.TabIndex = 163
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(460, 131)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(100, 16)
        Me.Label53.TabIndex = 164
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(10, 6)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(400, 22)
        Me.Label56.TabIndex = 165
        Me.Label56.Text = "Update Markups"
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(114, 300)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(60, 28)
        Me.Label57.TabIndex = 166
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(178, 300)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(60, 28)
        Me.Label58.TabIndex = 167
        '
        'notheldCk
        '
        Me.notheldCk.Location = New System.Drawing.Point(8, 336)
        Me.notheldCk.Name = "notheldCk"
        Me.notheldCk.Size = New System.Drawing.Size(290, 24)
        Me.notheldCk.TabIndex = 168
        Me.notheldCk.Text = "List parts not held"
        Me.notheldCk.UseVisualStyleBackColor = True
        '
        'nonStockCk
        '
        Me.nonStockCk.Location = New System.Drawing.Point(8, 362)
        Me.nonStockCk.Name = "nonStockCk"
        Me.nonStockCk.Size = New System.Drawing.Size(290, 24)
        Me.nonStockCk.TabIndex = 169
        Me.nonStockCk.Text = "Include non stock parts"
        Me.nonStockCk.UseVisualStyleBackColor = True
        '
        'menuBut
        '
        Me.menuBut.ForeColor = System.Drawing.Color.White
        Me.menuBut.Location = New System.Drawing.Point(6, 328)
        Me.menuBut.Name = "menuBut"
        Me.menuBut.Size = New System.Drawing.Size(100, 28)
        Me.menuBut.TabIndex = 170
        Me.menuBut.Text = "Main Menu"
        Me.menuBut.UseVisualStyleBackColor = True
        '
        'memoBut
        '
        Me.memoBut.ForeColor = System.Drawing.Color.White
        Me.memoBut.Location = New System.Drawing.Point(6, 360)
        Me.memoBut.Name = "memoBut"
        Me.memoBut.Size = New System.Drawing.Size(100, 28)
        Me.memoBut.TabIndex = 171
        Me.memoBut.Text = "Memos"
        Me.memoBut.UseVisualStyleBackColor = True
        '
        'chDatePriceCk
        '
        Me.chDatePriceCk.Location = New System.Drawing.Point(8, 284)
        Me.chDatePriceCk.Name = "chDatePriceCk"
        Me.chDatePriceCk.Size = New System.Drawing.Size(290, 24)
        Me.chDatePriceCk.TabIndex = 172
        Me.chDatePriceCk.Text = "Do not date stamp price changes"
        Me.chDatePriceCk.UseVisualStyleBackColor = True
        '
        'chDateQTYCk
        '
        Me.chDateQTYCk.Location = New System.Drawing.Point(8, 310)
        Me.chDateQTYCk.Name = "chDateQTYCk"
        Me.chDateQTYCk.Size = New System.Drawing.Size(290, 24)
        Me.chDateQTYCk.TabIndex = 173
        Me.chDateQTYCk.Text = "Do not date stamp quantity changes"
        Me.chDateQTYCk.UseVisualStyleBackColor = True
        '
        'groupComboBox
        '
        Me.groupComboBox.FormattingEnabled = True
        Me.groupComboBox.Location = New System.Drawing.Point(168, 230)
        Me.groupComboBox.Name = "groupComboBox"
        Me.groupComboBox.Size = New System.Drawing.Size(160, 24)
        Me.groupComboBox.TabIndex = 174
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(114, 230)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(50, 24)
        Me.Label16.TabIndex = 175
        Me.Label16.Text = "Group"
        '
        'groupCk
        '
        Me.groupCk.Location = New System.Drawing.Point(10, 230)
        Me.groupCk.Name = "groupCk"
        Me.groupCk.Size = New System.Drawing.Size(100, 24)
        Me.groupCk.TabIndex = 176
        Me.groupCk.Text = "Only group"
        Me.groupCk.UseVisualStyleBackColor = True
        '
        'optGrpCombo
        '
        Me.optGrpCombo.FormattingEnabled = True
        Me.optGrpCombo.Location = New System.Drawing.Point(424, 360)
        Me.optGrpCombo.Name = "optGrpCombo"
        Me.optGrpCombo.Size = New System.Drawing.Size(160, 24)
        Me.optGrpCombo.TabIndex = 177
        '
        'optGrpCk
        '
        Me.optGrpCk.Location = New System.Drawing.Point(320, 360)
        Me.optGrpCk.Name = "optGrpCk"
        Me.optGrpCk.Size = New System.Drawing.Size(100, 24)
        Me.optGrpCk.TabIndex = 178
        Me.optGrpCk.Text = "Only group"
        Me.optGrpCk.UseVisualStyleBackColor = True
        '
        'markbutPanel
        '
        Me.markbutPanel.Controls.Add(Me.WmarkBut)
        Me.markbutPanel.Controls.Add(Me.Label47)
        Me.markbutPanel.Controls.Add(Me.Label48)
        Me.markbutPanel.Controls.Add(Me.Label49)
        Me.markbutPanel.Controls.Add(Me.Label50)
        Me.markbutPanel.Controls.Add(Me.RmarkBut)
        Me.markbutPanel.Controls.Add(Me.TmarkBut)
        Me.markbutPanel.Controls.Add(Me.BmarkBut)
        Me.markbutPanel.Controls.Add(Me.addMBox)
        Me.markbutPanel.Controls.Add(Me.fromMBox)
        Me.markbutPanel.Controls.Add(Me.Label51)
        Me.markbutPanel.Controls.Add(Me.Label54)
        Me.markbutPanel.Controls.Add(Me.Label53)
        Me.markbutPanel.Controls.Add(Me.RmPriceCk)
        Me.markbutPanel.Controls.Add(Me.rollBkBut)
        Me.markbutPanel.Controls.Add(Me.rollBkBox)
        Me.markbutPanel.Controls.Add(Me.Label60)
        Me.markbutPanel.Controls.Add(Me.CheckBox1)
        Me.markbutPanel.Location = New System.Drawing.Point(10, 32)
        Me.markbutPanel.Name = "markbutPanel"
        Me.markbutPanel.Size = New System.Drawing.Size(580, 190)
        Me.markbutPanel.TabIndex = 179
        '
        'upBuyBut
        '
        Me.upBuyBut.Location = New System.Drawing.Point(222, 6)
        Me.upBuyBut.Name = "upBuyBut"
        Me.upBuyBut.Size = New System.Drawing.Size(100, 26)
        Me.upBuyBut.TabIndex = 180
        Me.upBuyBut.Text = "&Update"
        Me.upBuyBut.UseVisualStyleBackColor = True
        '
        'fileBuyButPanel
        '
        Me.fileBuyButPanel.Controls.Add(Me.updatepartbut)
        Me.fileBuyButPanel.Controls.Add(Me.upBuyBut)
        Me.fileBuyButPanel.Controls.Add(Me.upBuyBox)
        Me.fileBuyButPanel.Controls.Add(Me.Label26)
        Me.fileBuyButPanel.Controls.Add(Me.howtoLabel)
        Me.fileBuyButPanel.Location = New System.Drawing.Point(10, 32)
        Me.fileBuyButPanel.Name = "fileBuyButPanel"
        Me.fileBuyButPanel.Size = New System.Drawing.Size(580, 190)
        Me.fileBuyButPanel.TabIndex = 181
        '
        'upBuyBox
        '
        Me.upBuyBox.Location = New System.Drawing.Point(148, 6)
        Me.upBuyBox.Name = "upBuyBox"
        Me.upBuyBox.Size = New System.Drawing.Size(70, 26)
        Me.upBuyBox.TabIndex = 182
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(4, 6)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(140, 26)
        Me.Label26.TabIndex = 183
        Me.Label26.Text = "Buy price change %"
        '
        'keepsellCk
        '
        Me.keepsellCk.Location = New System.Drawing.Point(318, 260)
        Me.keepsellCk.Name = "keepsellCk"
        Me.keepsellCk.Size = New System.Drawing.Size(150, 24)
        Me.keepsellCk.TabIndex = 184
        Me.keepsellCk.Text = "Keep sell prices"
        Me.keepsellCk.UseVisualStyleBackColor = True
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(242, 300)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(60, 28)
        Me.Label59.TabIndex = 185
        '
        'hotkeyCk
        '
        Me.hotkeyCk.Location = New System.Drawing.Point(8, 181)
        Me.hotkeyCk.Name = "hotkeyCk"
        Me.hotkeyCk.Size = New System.Drawing.Size(300, 22)
        Me.hotkeyCk.TabIndex = 186
        Me.hotkeyCk.Text = "Show hot keys"
        Me.hotkeyCk.UseVisualStyleBackColor = True
        '
        'Plus5Ck
        '
        Me.Plus5Ck.Location = New System.Drawing.Point(164, 260)
        Me.Plus5Ck.Name = "Plus5Ck"
        Me.Plus5Ck.Size = New System.Drawing.Size(150, 24)
        Me.Plus5Ck.TabIndex = 187
        Me.Plus5Ck.Text = "Round to 5 cents"
        Me.Plus5Ck.UseVisualStyleBackColor = True
        '
        'roundCk
        '
        Me.roundCk.Location = New System.Drawing.Point(10, 260)
        Me.roundCk.Name = "roundCk"
        Me.roundCk.Size = New System.Drawing.Size(150, 24)
        Me.roundCk.TabIndex = 188
        Me.roundCk.Text = "Round to cents"
        Me.roundCk.UseVisualStyleBackColor = True
        '
        'up1By1But
        '
        Me.up1By1But.Location = New System.Drawing.Point(8, 466)
        Me.up1By1But.Name = "up1By1But"
        Me.up1By1But.Size = New System.Drawing.Size(290, 24)
        Me.up1By1But.TabIndex = 189
        Me.up1By1But.Text = "Buy Prices &1 by 1"
        Me.up1By1But.UseVisualStyleBackColor = True
        '
        'howtoLabel
        '
        Me.howtoLabel.Location = New System.Drawing.Point(4, 40)
        Me.howtoLabel.Name = "howtoLabel"
        Me.howtoLabel.Size = New System.Drawing.Size(500, 20)
        Me.howtoLabel.TabIndex = 190
        Me.howtoLabel.Text = "Then open the list and change each part"
        '
        'PDABut
        '
        Me.PDABut.Location = New System.Drawing.Point(8, 428)
        Me.PDABut.Name = "PDABut"
        Me.PDABut.Size = New System.Drawing.Size(174, 30)
        Me.PDABut.TabIndex = 191
        Me.PDABut.Text = "&PDA Stock Count"
        Me.PDABut.UseVisualStyleBackColor = True
        '
        'mergeckBox9
        '
        Me.mergeckBox9.Location = New System.Drawing.Point(4, 228)
        Me.mergeckBox9.Name = "mergeckBox9"
        Me.mergeckBox9.Size = New System.Drawing.Size(300, 24)
        Me.mergeckBox9.TabIndex = 192
        Me.mergeckBox9.Text = "Pack, held, re-order, bin"
        Me.mergeckBox9.UseVisualStyleBackColor = True
        '
        'mergeckBox8
        '
        Me.mergeckBox8.Location = New System.Drawing.Point(4, 200)
        Me.mergeckBox8.Name = "mergeckBox8"
        Me.mergeckBox8.Size = New System.Drawing.Size(300, 24)
        Me.mergeckBox8.TabIndex = 193
        Me.mergeckBox8.Text = "Part details"
        Me.mergeckBox8.UseVisualStyleBackColor = True
        '
        'RmPriceCk
        '
        Me.RmPriceCk.Location = New System.Drawing.Point(4, 80)
        Me.RmPriceCk.Name = "RmPriceCk"
        Me.RmPriceCk.Size = New System.Drawing.Size(240, 22)
        Me.RmPriceCk.TabIndex = 194
        Me.RmPriceCk.Text = "Keep old prices for roll back"
        Me.RmPriceCk.UseVisualStyleBackColor = True
        '
        'rollBkBut
        '
        Me.rollBkBut.Location = New System.Drawing.Point(212, 110)
        Me.rollBkBut.Name = "rollBkBut"
        Me.rollBkBut.Size = New System.Drawing.Size(110, 24)
        Me.rollBkBut.TabIndex = 195
        Me.rollBkBut.Text = "Roll Back"
        Me.rollBkBut.UseVisualStyleBackColor = True
        '
        'rollBkBox
        '
        Me.rollBkBox.Location = New System.Drawing.Point(138, 110)
        Me.rollBkBox.Name = "rollBkBox"
        Me.rollBkBox.Size = New System.Drawing.Size(70, 24)
        Me.rollBkBox.TabIndex = 196
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(4, 110)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(130, 24)
        Me.Label60.TabIndex = 197
        Me.Label60.Text = "Roll back number"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(248, 80)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(160, 22)
        Me.CheckBox1.TabIndex = 198
        Me.CheckBox1.Text = "No roll back"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(350, 162)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(330, 22)
        Me.Label55.TabIndex = 199
        '
        'fileListBx1
        '
        Me.fileListBx1.FormattingEnabled = True
        Me.fileListBx1.IntegralHeight = False
        Me.fileListBx1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.fileListBx1.Location = New System.Drawing.Point(10, 32)
        Me.fileListBx1.Name = "fileListBx1"
        Me.fileListBx1.Size = New System.Drawing.Size(330, 520)
        Me.fileListBx1.TabIndex = 200
        '
        'FiletoBox1
        '
        Me.FiletoBox1.FormattingEnabled = True
        Me.FiletoBox1.IntegralHeight = False
        Me.FiletoBox1.Location = New System.Drawing.Point(10, 56)
        Me.FiletoBox1.Name = "FiletoBox1"
        Me.FiletoBox1.Size = New System.Drawing.Size(150, 250)
        Me.FiletoBox1.TabIndex = 201
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(350, 188)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(330, 22)
        Me.Label61.TabIndex = 202
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'C1Spell1
        '
        Me.C1Spell1.CustomDictFiles = New String() {"custom.txt"}
        '
        'priceform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.MarkPanel)
        Me.Controls.Add(Me.exportPanel)
        Me.Controls.Add(Me.newfilepanel)
        Me.Controls.Add(Me.acopypanel)
        Me.Controls.Add(Me.buttonPanel)
        Me.Controls.Add(Me.menupanel)
        Me.Controls.Add(Me.amainpanel)
        Me.Controls.Add(Me.botpanel)
        Me.Controls.Add(Me.topbarPanel)
        Me.Controls.Add(Me.asetupPanel)
        Me.KeyPreview = True
        Me.Name = "priceform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stock"
        Me.asetupPanel.ResumeLayout(False)
        Me.topbarPanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.botpanel.ResumeLayout(False)
        Me.amainpanel.ResumeLayout(False)
        Me.menupanel.ResumeLayout(False)
        Me.buttonPanel.ResumeLayout(False)
        Me.acopypanel.ResumeLayout(False)
        Me.newfilepanel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.exportPanel.ResumeLayout(False)
        Me.MarkPanel.ResumeLayout(False)
        Me.markbutPanel.ResumeLayout(False)
        Me.fileBuyButPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
