Namespace Point
Partial Class setupform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(setupform))
        Me.TabbutPanel = New System.Windows.Forms.Panel
        Me.takSetBut = New System.Windows.Forms.Button
        Me.invSetupBut = New System.Windows.Forms.Button
        Me.mainbut = New System.Windows.Forms.Button
        Me.setupBut = New System.Windows.Forms.Button
        Me.totalBut = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.conNotepanel = New System.Windows.Forms.Panel
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.condBox = New System.Windows.Forms.TextBox
        Me.spellnoteBut = New System.Windows.Forms.Button
        Me.conditNoteBox = New System.Windows.Forms.TextBox
        Me.condexitBut = New System.Windows.Forms.Button
        Me.Label147 = New System.Windows.Forms.Label
        Me.Label146 = New System.Windows.Forms.Label
        Me.Label145 = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.SerialPort1 = New SerialPort(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.C1Spell1 = New C1.Win.C1Spell.C1Spell
        Me.notePanel = New System.Windows.Forms.Panel
        Me.Label96 = New System.Windows.Forms.Label
        Me.mainpanel = New System.Windows.Forms.Panel
        Me.daytotalBox = New System.Windows.Forms.TextBox
        Me.memoLabel = New System.Windows.Forms.Label
        Me.MemoBox = New System.Windows.Forms.TextBox
        Me.EditSaveBut = New System.Windows.Forms.Button
        Me.EditCancelBut = New System.Windows.Forms.Button
        Me.dayPanel = New System.Windows.Forms.Panel
        Me.DayFileList1 = New System.Windows.Forms.ListBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.NotesLabel = New System.Windows.Forms.Label
        Me.printcalcBut = New System.Windows.Forms.Button
        Me.Label84 = New System.Windows.Forms.Label
        Me.resetzeroBut = New System.Windows.Forms.Button
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.totLabel11 = New System.Windows.Forms.Label
        Me.totLabel10 = New System.Windows.Forms.Label
        Me.totLabel9 = New System.Windows.Forms.Label
        Me.totLabel8 = New System.Windows.Forms.Label
        Me.totLabel7 = New System.Windows.Forms.Label
        Me.totLabel6 = New System.Windows.Forms.Label
        Me.totLabel5 = New System.Windows.Forms.Label
        Me.totLabel4 = New System.Windows.Forms.Label
        Me.totLabel3 = New System.Windows.Forms.Label
        Me.totLabel2 = New System.Windows.Forms.Label
        Me.totLabel1 = New System.Windows.Forms.Label
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.viewdaytakeBut = New System.Windows.Forms.Button
        Me.LogDaybut = New System.Windows.Forms.Button
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.coinLabel = New System.Windows.Forms.Label
        Me.editdayBut = New System.Windows.Forms.Button
        Me.paylabel8 = New System.Windows.Forms.Label
        Me.paylabel7 = New System.Windows.Forms.Label
        Me.paylabel6 = New System.Windows.Forms.Label
        Me.paylabel5 = New System.Windows.Forms.Label
        Me.paylabel4 = New System.Windows.Forms.Label
        Me.paylabel3 = New System.Windows.Forms.Label
        Me.paylabel2 = New System.Windows.Forms.Label
        Me.paylabel1 = New System.Windows.Forms.Label
        Me.payBox8 = New System.Windows.Forms.TextBox
        Me.payBox7 = New System.Windows.Forms.TextBox
        Me.payBox6 = New System.Windows.Forms.TextBox
        Me.payBox5 = New System.Windows.Forms.TextBox
        Me.payBox4 = New System.Windows.Forms.TextBox
        Me.payBox3 = New System.Windows.Forms.TextBox
        Me.payBox2 = New System.Windows.Forms.TextBox
        Me.payBox1 = New System.Windows.Forms.TextBox
        Me.doCalcBut = New System.Windows.Forms.Button
        Me.SavedrawBut = New System.Windows.Forms.Button
        Me.loadlast3but = New System.Windows.Forms.Button
        Me.printset3but = New System.Windows.Forms.Button
        Me.lhead3but = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Label58 = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.DaysTakeCk = New System.Windows.Forms.CheckBox
        Me.setupPanel = New System.Windows.Forms.Panel
        Me.allto5CentCk = New System.Windows.Forms.CheckBox
        Me.ArchivesCK = New System.Windows.Forms.CheckBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.keyOnCk = New System.Windows.Forms.CheckBox
        Me.autokeyCk = New System.Windows.Forms.CheckBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.SBPriceEndBox = New System.Windows.Forms.TextBox
        Me.SBPriceStartBox = New System.Windows.Forms.TextBox
        Me.SBPartEndBox = New System.Windows.Forms.TextBox
        Me.SBPartStartBox = New System.Windows.Forms.TextBox
        Me.sbPreBox = New System.Windows.Forms.TextBox
        Me.scrNoBox = New System.Windows.Forms.TextBox
        Me.SignCk = New System.Windows.Forms.CheckBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.LineDiscShowCk = New System.Windows.Forms.CheckBox
        Me.hotlockCk = New System.Windows.Forms.CheckBox
        Me.TotLockCk = New System.Windows.Forms.CheckBox
        Me.EditLockCk = New System.Windows.Forms.CheckBox
        Me.DisLockCk = New System.Windows.Forms.CheckBox
        Me.priceLockCk = New System.Windows.Forms.CheckBox
        Me.AddAndPhCk = New System.Windows.Forms.CheckBox
        Me.custPreBox = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.OrderOnlyUnpaidCk = New System.Windows.Forms.CheckBox
        Me.ArchLockCk = New System.Windows.Forms.CheckBox
        Me.showCostCk = New System.Windows.Forms.CheckBox
        Me.term7daysCk = New System.Windows.Forms.CheckBox
        Me.LastInvNoBox = New System.Windows.Forms.TextBox
        Me.lastInvNoBut = New System.Windows.Forms.Button
        Me.askChequeCk = New System.Windows.Forms.CheckBox
        Me.OrderCk = New System.Windows.Forms.CheckBox
        Me.bookDnBut = New System.Windows.Forms.Button
        Me.BookUpbut = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.PointsBox = New System.Windows.Forms.TextBox
        Me.defaultTaxBox = New System.Windows.Forms.TextBox
        Me.SoundCk = New System.Windows.Forms.CheckBox
        Me.loadLastBut = New System.Windows.Forms.Button
        Me.PrintSetBut = New System.Windows.Forms.Button
        Me.okBut = New System.Windows.Forms.Button
        Me.lettHeadBut = New System.Windows.Forms.Button
        Me.AutoTaxRateCk = New System.Windows.Forms.CheckBox
        Me.InvBookBox = New System.Windows.Forms.TextBox
        Me.FourDecCk = New System.Windows.Forms.CheckBox
        Me.FiveCentCk = New System.Windows.Forms.CheckBox
        Me.GstCk = New System.Windows.Forms.CheckBox
        Me.LaybuyBox = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.PaidBox = New System.Windows.Forms.TextBox
        Me.notpaidBox = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.noteBox2 = New System.Windows.Forms.TextBox
        Me.noteBox1 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.TotalPanel = New System.Windows.Forms.Panel
        Me.AlwaysPrintActCk = New System.Windows.Forms.CheckBox
        Me.smallreceiptCk = New System.Windows.Forms.CheckBox
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.poleCD5520Ck = New System.Windows.Forms.RadioButton
        Me.poleEpsonCk = New System.Windows.Forms.RadioButton
        Me.PoleItemCk = New System.Windows.Forms.CheckBox
        Me.PoleTestBut = New System.Windows.Forms.Button
        Me.PrintCk = New System.Windows.Forms.CheckBox
        Me.PoleMessBox = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.poleOnCk = New System.Windows.Forms.CheckBox
        Me.PolePortCombo = New System.Windows.Forms.ComboBox
        Me.PoleRateCombo = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.DrawStopCk = New System.Windows.Forms.CheckBox
        Me.chrBox = New System.Windows.Forms.TextBox
        Me.pictureBox = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.linesBox = New System.Windows.Forms.TextBox
        Me.TestDrawBut = New System.Windows.Forms.Button
        Me.testdocbut = New System.Windows.Forms.Button
        Me.Label32 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.paidOnlyopt = New System.Windows.Forms.RadioButton
        Me.ask2printopt = New System.Windows.Forms.RadioButton
        Me.allPrintopt = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.StarCk = New System.Windows.Forms.RadioButton
        Me.CitizenCk = New System.Windows.Forms.RadioButton
        Me.epsonCk = New System.Windows.Forms.RadioButton
        Me.CuterCk = New System.Windows.Forms.CheckBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.CashDrawCK = New System.Windows.Forms.CheckBox
        Me.DrawPort = New System.Windows.Forms.ComboBox
        Me.DBaudRate = New System.Windows.Forms.ComboBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.cdBaudRLabel = New System.Windows.Forms.Label
        Me.DocketPrnCk = New System.Windows.Forms.CheckBox
        Me.PComport = New System.Windows.Forms.ComboBox
        Me.PBaudRate = New System.Windows.Forms.ComboBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.pbaudrLabel = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.ExittotBut = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label46 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.takSetPanel = New System.Windows.Forms.Panel
        Me.jobcardCk = New System.Windows.Forms.CheckBox
        Me.AllTillsAsOneChk = New System.Windows.Forms.CheckBox
        Me.EmailDefault = New System.Windows.Forms.TextBox
        Me.chkbutOptCk = New System.Windows.Forms.CheckBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.laybyCk = New System.Windows.Forms.CheckBox
        Me.qcashCk = New System.Windows.Forms.CheckBox
        Me.cashoutCk = New System.Windows.Forms.CheckBox
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.BothLogCk = New System.Windows.Forms.RadioButton
        Me.Button16 = New System.Windows.Forms.Button
        Me.AllToInvCk = New System.Windows.Forms.CheckBox
        Me.Button17 = New System.Windows.Forms.Button
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.logDayCk = New System.Windows.Forms.RadioButton
        Me.card1ck = New System.Windows.Forms.CheckBox
        Me.LogInvCK = New System.Windows.Forms.RadioButton
        Me.ChequeCk = New System.Windows.Forms.CheckBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.EftposCk = New System.Windows.Forms.CheckBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.cashCk = New System.Windows.Forms.CheckBox
        Me.bankCombo = New System.Windows.Forms.ComboBox
        Me.Card5Ck = New System.Windows.Forms.CheckBox
        Me.catCombo = New System.Windows.Forms.ComboBox
        Me.card4Ck = New System.Windows.Forms.CheckBox
        Me.ButtNameBox = New System.Windows.Forms.TextBox
        Me.Card3Ck = New System.Windows.Forms.CheckBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.card2Ck = New System.Windows.Forms.CheckBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.invsetupPanel = New System.Windows.Forms.Panel
        Me.FontCombo = New System.Windows.Forms.ComboBox
        Me.fontLabel = New System.Windows.Forms.Label
        Me.CondPaidCk = New System.Windows.Forms.CheckBox
        Me.prnCondCk = New System.Windows.Forms.CheckBox
        Me.discountChk = New System.Windows.Forms.CheckBox
        Me.AlwaysPrintActCh = New System.Windows.Forms.CheckBox
        Me.ActPrint2xCk = New System.Windows.Forms.CheckBox
        Me.buildAskCk = New System.Windows.Forms.CheckBox
        Me.UnitWithTaxCk = New System.Windows.Forms.CheckBox
        Me.printInvCk = New System.Windows.Forms.CheckBox
        Me.LayBy2xCk = New System.Windows.Forms.CheckBox
        Me.taxpriceCk = New System.Windows.Forms.CheckBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.BackPrnBut = New System.Windows.Forms.Button
        Me.CondishBut = New System.Windows.Forms.Button
        Me.loadLastBut1 = New System.Windows.Forms.Button
        Me.PrintSetBut1 = New System.Windows.Forms.Button
        Me.okBut1 = New System.Windows.Forms.Button
        Me.InvStatementCk = New System.Windows.Forms.CheckBox
        Me.IndentCk = New System.Windows.Forms.CheckBox
        Me.LineAmtCk = New System.Windows.Forms.CheckBox
        Me.NoPartCk = New System.Windows.Forms.CheckBox
        Me.ExtaxTotCk = New System.Windows.Forms.CheckBox
        Me.I2xCk = New System.Windows.Forms.CheckBox
        Me.RetailCk = New System.Windows.Forms.CheckBox
        Me.InvFormBox = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.alineleftbox = New System.Windows.Forms.TextBox
        Me.alinetopbox = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LheadBut = New System.Windows.Forms.Button
        Me.BlueChk = New System.Windows.Forms.CheckBox
        Me.boxsChk = New System.Windows.Forms.CheckBox
        Me.LHeadChk = New System.Windows.Forms.CheckBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.botpanel = New System.Windows.Forms.Panel
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.helpbox = New System.Windows.Forms.Label
        Me.topbarPanel = New System.Windows.Forms.Panel
        Me.topbutpanel = New System.Windows.Forms.Panel
        Me.helpBut = New System.Windows.Forms.Button
        Me.tmaxbut = New System.Windows.Forms.Button
        Me.texitbut = New System.Windows.Forms.Button
        Me.Tminbut = New System.Windows.Forms.Button
        Me.biznamelabel = New System.Windows.Forms.Label
        Me.TabbutPanel.SuspendLayout()
        Me.conNotepanel.SuspendLayout()
        Me.notePanel.SuspendLayout()
        Me.mainpanel.SuspendLayout()
        Me.dayPanel.SuspendLayout()
        Me.setupPanel.SuspendLayout()
        Me.TotalPanel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.takSetPanel.SuspendLayout()
        Me.invsetupPanel.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.botpanel.SuspendLayout()
        Me.topbarPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabbutPanel
        '
        Me.TabbutPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.TabbutPanel.Controls.Add(Me.takSetBut)
        Me.TabbutPanel.Controls.Add(Me.invSetupBut)
        Me.TabbutPanel.Controls.Add(Me.mainbut)
        Me.TabbutPanel.Controls.Add(Me.setupBut)
        Me.TabbutPanel.Controls.Add(Me.totalBut)
        Me.TabbutPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabbutPanel.Location = New System.Drawing.Point(0, 48)
        Me.TabbutPanel.Name = "TabbutPanel"
        Me.TabbutPanel.Size = New System.Drawing.Size(934, 45)
        Me.TabbutPanel.TabIndex = 58
        '
        'takSetBut
        '
        Me.takSetBut.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.takSetBut.BackgroundImage = CType(resources.GetObject("takSetBut.BackgroundImage"), System.Drawing.Image)
        Me.takSetBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.takSetBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.takSetBut.FlatAppearance.BorderSize = 0
        Me.takSetBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.PaleGoldenrod
        Me.takSetBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleGoldenrod
        Me.takSetBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.takSetBut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.takSetBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.takSetBut.Location = New System.Drawing.Point(749, 3)
        Me.takSetBut.Name = "takSetBut"
        Me.takSetBut.Size = New System.Drawing.Size(183, 45)
        Me.takSetBut.TabIndex = 4
        Me.takSetBut.Tag = "End of Day and Takings Setup."
        Me.takSetBut.Text = vbCrLf & "&Takings Setup"
        Me.takSetBut.UseVisualStyleBackColor = False
        '
        'invSetupBut
        '
        Me.invSetupBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.invSetupBut.BackgroundImage = CType(resources.GetObject("invSetupBut.BackgroundImage"), System.Drawing.Image)
        Me.invSetupBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.invSetupBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.invSetupBut.FlatAppearance.BorderSize = 0
        Me.invSetupBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.invSetupBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.invSetupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.invSetupBut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invSetupBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.invSetupBut.Location = New System.Drawing.Point(562, 3)
        Me.invSetupBut.Name = "invSetupBut"
        Me.invSetupBut.Size = New System.Drawing.Size(183, 45)
        Me.invSetupBut.TabIndex = 3
        Me.invSetupBut.Tag = "Setup Print Layouts and setings for full size A4 and some docket printer settings" & _
            "."
        Me.invSetupBut.Text = vbCrLf & "&A4 Print Layouts"
        Me.invSetupBut.UseVisualStyleBackColor = False
        '
        'mainbut
        '
        Me.mainbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.mainbut.BackgroundImage = CType(resources.GetObject("mainbut.BackgroundImage"), System.Drawing.Image)
        Me.mainbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mainbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.mainbut.FlatAppearance.BorderSize = 0
        Me.mainbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.mainbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.mainbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mainbut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mainbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.mainbut.Location = New System.Drawing.Point(1, 3)
        Me.mainbut.Name = "mainbut"
        Me.mainbut.Size = New System.Drawing.Size(183, 45)
        Me.mainbut.TabIndex = 0
        Me.mainbut.Tag = "End of Day and Takings Setup."
        Me.mainbut.Text = vbCrLf & "&Days  Takings"
        Me.mainbut.UseVisualStyleBackColor = False
        '
        'setupBut
        '
        Me.setupBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.setupBut.BackgroundImage = CType(resources.GetObject("setupBut.BackgroundImage"), System.Drawing.Image)
        Me.setupBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.setupBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.setupBut.FlatAppearance.BorderSize = 0
        Me.setupBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.setupBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.setupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.setupBut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.setupBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.setupBut.Location = New System.Drawing.Point(375, 3)
        Me.setupBut.Name = "setupBut"
        Me.setupBut.Size = New System.Drawing.Size(183, 45)
        Me.setupBut.TabIndex = 2
        Me.setupBut.Tag = "Click to set up general settings and messages."
        Me.setupBut.Text = vbCrLf & "&General Setups"
        Me.setupBut.UseVisualStyleBackColor = False
        '
        'totalBut
        '
        Me.totalBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.totalBut.BackgroundImage = CType(resources.GetObject("totalBut.BackgroundImage"), System.Drawing.Image)
        Me.totalBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.totalBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.totalBut.FlatAppearance.BorderSize = 0
        Me.totalBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.totalBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.totalBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.totalBut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.totalBut.Location = New System.Drawing.Point(188, 3)
        Me.totalBut.Name = "totalBut"
        Me.totalBut.Size = New System.Drawing.Size(183, 45)
        Me.totalBut.TabIndex = 1
        Me.totalBut.Tag = "Click to set up the docket printer , cash drawer and display pole."
        Me.totalBut.Text = vbCrLf & "Pos &Hardware"
        Me.totalBut.UseVisualStyleBackColor = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowPrintToFile = False
        Me.PrintDialog1.UseEXDialog = True
        '
        'conNotepanel
        '
        Me.conNotepanel.BackColor = System.Drawing.Color.LightGray
        Me.conNotepanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.conNotepanel.Controls.Add(Me.Label56)
        Me.conNotepanel.Controls.Add(Me.Label53)
        Me.conNotepanel.Controls.Add(Me.condBox)
        Me.conNotepanel.Controls.Add(Me.spellnoteBut)
        Me.conNotepanel.Controls.Add(Me.conditNoteBox)
        Me.conNotepanel.Controls.Add(Me.condexitBut)
        Me.conNotepanel.Controls.Add(Me.Label147)
        Me.conNotepanel.Controls.Add(Me.Label146)
        Me.conNotepanel.Controls.Add(Me.Label145)
        Me.conNotepanel.Controls.Add(Me.Label144)
        Me.conNotepanel.Controls.Add(Me.Label142)
        Me.conNotepanel.Location = New System.Drawing.Point(95, 227)
        Me.conNotepanel.MaximumSize = New System.Drawing.Size(774, 267)
        Me.conNotepanel.MinimumSize = New System.Drawing.Size(774, 267)
        Me.conNotepanel.Name = "conNotepanel"
        Me.conNotepanel.Size = New System.Drawing.Size(774, 267)
        Me.conNotepanel.TabIndex = 182
        Me.conNotepanel.Tag = "Help Box."
        Me.conNotepanel.Visible = False
        '
        'Label56
        '
        Me.Label56.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(30, 240)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(712, 15)
        Me.Label56.TabIndex = 154
        Me.Label56.Text = "NOTE : Do note make the text wider than the box press ENTER for a new line.  Use " & _
            "only 12 lines with layout 2. "
        '
        'Label53
        '
        Me.Label53.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label53.Location = New System.Drawing.Point(241, 8)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(253, 24)
        Me.Label53.TabIndex = 153
        Me.Label53.Text = "Conditions of Sale Message"
        '
        'condBox
        '
        Me.condBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.condBox.Location = New System.Drawing.Point(227, 46)
        Me.condBox.MaxLength = 30
        Me.condBox.Name = "condBox"
        Me.condBox.Size = New System.Drawing.Size(325, 22)
        Me.condBox.TabIndex = 152
        Me.condBox.Text = "Conditions of Sales"
        Me.condBox.WordWrap = False
        '
        'spellnoteBut
        '
        Me.spellnoteBut.Image = CType(resources.GetObject("spellnoteBut.Image"), System.Drawing.Image)
        Me.spellnoteBut.Location = New System.Drawing.Point(12, 9)
        Me.spellnoteBut.Name = "spellnoteBut"
        Me.spellnoteBut.Size = New System.Drawing.Size(80, 58)
        Me.spellnoteBut.TabIndex = 151
        Me.spellnoteBut.Text = "Spell Check"
        Me.spellnoteBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.spellnoteBut.UseVisualStyleBackColor = True
        '
        'conditNoteBox
        '
        Me.conditNoteBox.AcceptsTab = True
        Me.conditNoteBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.conditNoteBox.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conditNoteBox.Location = New System.Drawing.Point(12, 73)
        Me.conditNoteBox.Multiline = True
        Me.conditNoteBox.Name = "conditNoteBox"
        Me.conditNoteBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.conditNoteBox.Size = New System.Drawing.Size(749, 165)
        Me.conditNoteBox.TabIndex = 150
        Me.conditNoteBox.WordWrap = False
        '
        'condexitBut
        '
        Me.condexitBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.condexitBut.Image = CType(resources.GetObject("condexitBut.Image"), System.Drawing.Image)
        Me.condexitBut.Location = New System.Drawing.Point(680, 9)
        Me.condexitBut.Name = "condexitBut"
        Me.condexitBut.Size = New System.Drawing.Size(80, 58)
        Me.condexitBut.TabIndex = 149
        Me.condexitBut.Text = "Exit"
        Me.condexitBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.condexitBut.UseVisualStyleBackColor = True
        '
        'Label147
        '
        Me.Label147.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label147.Location = New System.Drawing.Point(154, 48)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(66, 18)
        Me.Label147.TabIndex = 148
        Me.Label147.Text = "Caption"
        '
        'Label146
        '
        Me.Label146.BackColor = System.Drawing.Color.DimGray
        Me.Label146.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label146.Location = New System.Drawing.Point(2, 263)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(768, 2)
        Me.Label146.TabIndex = 147
        Me.Label146.Text = " "
        '
        'Label145
        '
        Me.Label145.BackColor = System.Drawing.Color.White
        Me.Label145.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label145.Location = New System.Drawing.Point(0, 2)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(2, 263)
        Me.Label145.TabIndex = 146
        Me.Label145.Text = " "
        '
        'Label144
        '
        Me.Label144.BackColor = System.Drawing.Color.DimGray
        Me.Label144.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label144.Location = New System.Drawing.Point(770, 2)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(2, 263)
        Me.Label144.TabIndex = 145
        Me.Label144.Text = " "
        '
        'Label142
        '
        Me.Label142.BackColor = System.Drawing.Color.White
        Me.Label142.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label142.Location = New System.Drawing.Point(0, 0)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(772, 2)
        Me.Label142.TabIndex = 144
        Me.Label142.Text = " "
        '
        'SerialPort1
        '
        Me.SerialPort1.Handshake = System.IO.Ports.Handshake.RequestToSend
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
        'notePanel
        '
        Me.notePanel.BackColor = System.Drawing.Color.LawnGreen
        Me.notePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.notePanel.Controls.Add(Me.Label96)
        Me.notePanel.Location = New System.Drawing.Point(264, 295)
        Me.notePanel.Name = "notePanel"
        Me.notePanel.Size = New System.Drawing.Size(312, 100)
        Me.notePanel.TabIndex = 184
        Me.notePanel.Visible = False
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Image = CType(resources.GetObject("Label96.Image"), System.Drawing.Image)
        Me.Label96.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label96.Location = New System.Drawing.Point(58, 35)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(219, 33)
        Me.Label96.TabIndex = 0
        Me.Label96.Text = " Email Working"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mainpanel
        '
        Me.mainpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.mainpanel.BackgroundImage = CType(resources.GetObject("mainpanel.BackgroundImage"), System.Drawing.Image)
        Me.mainpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mainpanel.Controls.Add(Me.daytotalBox)
        Me.mainpanel.Controls.Add(Me.memoLabel)
        Me.mainpanel.Controls.Add(Me.MemoBox)
        Me.mainpanel.Controls.Add(Me.EditSaveBut)
        Me.mainpanel.Controls.Add(Me.EditCancelBut)
        Me.mainpanel.Controls.Add(Me.dayPanel)
        Me.mainpanel.Controls.Add(Me.editdayBut)
        Me.mainpanel.Controls.Add(Me.paylabel8)
        Me.mainpanel.Controls.Add(Me.paylabel7)
        Me.mainpanel.Controls.Add(Me.paylabel6)
        Me.mainpanel.Controls.Add(Me.paylabel5)
        Me.mainpanel.Controls.Add(Me.paylabel4)
        Me.mainpanel.Controls.Add(Me.paylabel3)
        Me.mainpanel.Controls.Add(Me.paylabel2)
        Me.mainpanel.Controls.Add(Me.paylabel1)
        Me.mainpanel.Controls.Add(Me.payBox8)
        Me.mainpanel.Controls.Add(Me.payBox7)
        Me.mainpanel.Controls.Add(Me.payBox6)
        Me.mainpanel.Controls.Add(Me.payBox5)
        Me.mainpanel.Controls.Add(Me.payBox4)
        Me.mainpanel.Controls.Add(Me.payBox3)
        Me.mainpanel.Controls.Add(Me.payBox2)
        Me.mainpanel.Controls.Add(Me.payBox1)
        Me.mainpanel.Controls.Add(Me.doCalcBut)
        Me.mainpanel.Controls.Add(Me.SavedrawBut)
        Me.mainpanel.Controls.Add(Me.loadlast3but)
        Me.mainpanel.Controls.Add(Me.printset3but)
        Me.mainpanel.Controls.Add(Me.lhead3but)
        Me.mainpanel.Controls.Add(Me.Button7)
        Me.mainpanel.Controls.Add(Me.Label58)
        Me.mainpanel.Controls.Add(Me.Button6)
        Me.mainpanel.Controls.Add(Me.Label10)
        Me.mainpanel.Controls.Add(Me.Label11)
        Me.mainpanel.Controls.Add(Me.Label8)
        Me.mainpanel.Controls.Add(Me.Label9)
        Me.mainpanel.Location = New System.Drawing.Point(0, 96)
        Me.mainpanel.Name = "mainpanel"
        Me.mainpanel.Size = New System.Drawing.Size(924, 572)
        Me.mainpanel.TabIndex = 11
        Me.mainpanel.Tag = "Contoso Software  0400000000    info@contoso.example"
        '
        'daytotalBox
        '
        Me.daytotalBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.daytotalBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.daytotalBox.Location = New System.Drawing.Point(267, 378)
        Me.daytotalBox.Name = "daytotalBox"
        Me.daytotalBox.ReadOnly = True
        Me.daytotalBox.Size = New System.Drawing.Size(111, 22)
        Me.daytotalBox.TabIndex = 378
        Me.daytotalBox.Tag = "Days Total less cash out."
        Me.daytotalBox.Text = "0"
        Me.daytotalBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'memoLabel
        '
        Me.memoLabel.AutoSize = True
        Me.memoLabel.BackColor = System.Drawing.Color.Transparent
        Me.memoLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memoLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.memoLabel.Location = New System.Drawing.Point(437, 383)
        Me.memoLabel.Name = "memoLabel"
        Me.memoLabel.Size = New System.Drawing.Size(43, 15)
        Me.memoLabel.TabIndex = 377
        Me.memoLabel.Text = "Memo"
        Me.memoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.memoLabel.Visible = False
        '
        'MemoBox
        '
        Me.MemoBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MemoBox.Location = New System.Drawing.Point(483, 379)
        Me.MemoBox.MaxLength = 40
        Me.MemoBox.Name = "MemoBox"
        Me.MemoBox.Size = New System.Drawing.Size(335, 22)
        Me.MemoBox.TabIndex = 17
        Me.MemoBox.Tag = "Enter a memo on why the amounts were changed"
        Me.MemoBox.Text = "Totals were Changed"
        Me.MemoBox.Visible = False
        '
        'EditSaveBut
        '
        Me.EditSaveBut.Location = New System.Drawing.Point(823, 428)
        Me.EditSaveBut.Name = "EditSaveBut"
        Me.EditSaveBut.Size = New System.Drawing.Size(74, 30)
        Me.EditSaveBut.TabIndex = 11
        Me.EditSaveBut.Tag = "Click to save new bank Totals for the Day."
        Me.EditSaveBut.Text = "Save"
        Me.EditSaveBut.UseVisualStyleBackColor = True
        Me.EditSaveBut.Visible = False
        '
        'EditCancelBut
        '
        Me.EditCancelBut.Location = New System.Drawing.Point(823, 391)
        Me.EditCancelBut.Name = "EditCancelBut"
        Me.EditCancelBut.Size = New System.Drawing.Size(74, 30)
        Me.EditCancelBut.TabIndex = 12
        Me.EditCancelBut.Tag = "Dont save Total Changers and reset back."
        Me.EditCancelBut.Text = "Cancel"
        Me.EditCancelBut.UseVisualStyleBackColor = True
        Me.EditCancelBut.Visible = False
        '
        'dayPanel
        '
        Me.dayPanel.BackColor = System.Drawing.Color.Transparent
        Me.dayPanel.Controls.Add(Me.DayFileList1)
        Me.dayPanel.Controls.Add(Me.Label99)
        Me.dayPanel.Controls.Add(Me.Label89)
        Me.dayPanel.Controls.Add(Me.NotesLabel)
        Me.dayPanel.Controls.Add(Me.printcalcBut)
        Me.dayPanel.Controls.Add(Me.Label84)
        Me.dayPanel.Controls.Add(Me.resetzeroBut)
        Me.dayPanel.Controls.Add(Me.TextBox16)
        Me.dayPanel.Controls.Add(Me.Label78)
        Me.dayPanel.Controls.Add(Me.TextBox15)
        Me.dayPanel.Controls.Add(Me.Label77)
        Me.dayPanel.Controls.Add(Me.TextBox14)
        Me.dayPanel.Controls.Add(Me.Label75)
        Me.dayPanel.Controls.Add(Me.TextBox13)
        Me.dayPanel.Controls.Add(Me.Label76)
        Me.dayPanel.Controls.Add(Me.totLabel11)
        Me.dayPanel.Controls.Add(Me.totLabel10)
        Me.dayPanel.Controls.Add(Me.totLabel9)
        Me.dayPanel.Controls.Add(Me.totLabel8)
        Me.dayPanel.Controls.Add(Me.totLabel7)
        Me.dayPanel.Controls.Add(Me.totLabel6)
        Me.dayPanel.Controls.Add(Me.totLabel5)
        Me.dayPanel.Controls.Add(Me.totLabel4)
        Me.dayPanel.Controls.Add(Me.totLabel3)
        Me.dayPanel.Controls.Add(Me.totLabel2)
        Me.dayPanel.Controls.Add(Me.totLabel1)
        Me.dayPanel.Controls.Add(Me.TextBox12)
        Me.dayPanel.Controls.Add(Me.TextBox11)
        Me.dayPanel.Controls.Add(Me.TextBox10)
        Me.dayPanel.Controls.Add(Me.TextBox9)
        Me.dayPanel.Controls.Add(Me.TextBox8)
        Me.dayPanel.Controls.Add(Me.TextBox7)
        Me.dayPanel.Controls.Add(Me.TextBox6)
        Me.dayPanel.Controls.Add(Me.TextBox5)
        Me.dayPanel.Controls.Add(Me.TextBox4)
        Me.dayPanel.Controls.Add(Me.TextBox3)
        Me.dayPanel.Controls.Add(Me.TextBox2)
        Me.dayPanel.Controls.Add(Me.TextBox1)
        Me.dayPanel.Controls.Add(Me.Label74)
        Me.dayPanel.Controls.Add(Me.Label73)
        Me.dayPanel.Controls.Add(Me.Label72)
        Me.dayPanel.Controls.Add(Me.Label71)
        Me.dayPanel.Controls.Add(Me.Label70)
        Me.dayPanel.Controls.Add(Me.Label65)
        Me.dayPanel.Controls.Add(Me.Label64)
        Me.dayPanel.Controls.Add(Me.Label63)
        Me.dayPanel.Controls.Add(Me.Label62)
        Me.dayPanel.Controls.Add(Me.Label61)
        Me.dayPanel.Controls.Add(Me.Label60)
        Me.dayPanel.Controls.Add(Me.Label52)
        Me.dayPanel.Controls.Add(Me.viewdaytakeBut)
        Me.dayPanel.Controls.Add(Me.LogDaybut)
        Me.dayPanel.Controls.Add(Me.Label80)
        Me.dayPanel.Controls.Add(Me.Label79)
        Me.dayPanel.Controls.Add(Me.Label81)
        Me.dayPanel.Controls.Add(Me.Label82)
        Me.dayPanel.Controls.Add(Me.Label83)
        Me.dayPanel.Controls.Add(Me.Label87)
        Me.dayPanel.Controls.Add(Me.coinLabel)
        Me.dayPanel.Location = New System.Drawing.Point(13, 8)
        Me.dayPanel.Name = "dayPanel"
        Me.dayPanel.Size = New System.Drawing.Size(905, 358)
        Me.dayPanel.TabIndex = 1
        '
        'DayFileList1
        '
        Me.DayFileList1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DayFileList1.FormattingEnabled = True
        Me.DayFileList1.ItemHeight = 20
        Me.DayFileList1.Location = New System.Drawing.Point(638, 25)
        Me.DayFileList1.Name = "DayFileList1"
        Me.DayFileList1.ScrollAlwaysVisible = True
        Me.DayFileList1.Size = New System.Drawing.Size(237, 284)
        Me.DayFileList1.Sorted = True
        Me.DayFileList1.TabIndex = 357
        Me.DayFileList1.Tag = "Click to select the Takings file to load."
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label99.Location = New System.Drawing.Point(625, 6)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(277, 16)
        Me.Label99.TabIndex = 356
        Me.Label99.Text = "Select Un-logged Day Takings to Load"
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label89.Location = New System.Drawing.Point(99, 151)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(115, 22)
        Me.Label89.TabIndex = 355
        Me.Label89.Text = "Total only Notes"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NotesLabel
        '
        Me.NotesLabel.BackColor = System.Drawing.Color.Transparent
        Me.NotesLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotesLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NotesLabel.Location = New System.Drawing.Point(214, 151)
        Me.NotesLabel.Name = "NotesLabel"
        Me.NotesLabel.Size = New System.Drawing.Size(100, 22)
        Me.NotesLabel.TabIndex = 354
        Me.NotesLabel.Text = "0.00"
        Me.NotesLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'printcalcBut
        '
        Me.printcalcBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printcalcBut.Image = CType(resources.GetObject("printcalcBut.Image"), System.Drawing.Image)
        Me.printcalcBut.Location = New System.Drawing.Point(327, 271)
        Me.printcalcBut.Name = "printcalcBut"
        Me.printcalcBut.Size = New System.Drawing.Size(143, 42)
        Me.printcalcBut.TabIndex = 13
        Me.printcalcBut.Tag = "Prints cash drawer amounts."
        Me.printcalcBut.Text = "View or Print " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Coins & Notes"
        Me.printcalcBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.printcalcBut.UseMnemonic = False
        Me.printcalcBut.UseVisualStyleBackColor = True
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label84.Location = New System.Drawing.Point(360, 3)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(257, 21)
        Me.Label84.TabIndex = 350
        Me.Label84.Text = "TILL DRAWER CALCULATOR "
        '
        'resetzeroBut
        '
        Me.resetzeroBut.Location = New System.Drawing.Point(16, 330)
        Me.resetzeroBut.Name = "resetzeroBut"
        Me.resetzeroBut.Size = New System.Drawing.Size(85, 28)
        Me.resetzeroBut.TabIndex = 16
        Me.resetzeroBut.Tag = "Reset To Zero the number of Notes and Coins"
        Me.resetzeroBut.Text = "Reset To Zero "
        Me.resetzeroBut.UseVisualStyleBackColor = True
        '
        'TextBox16
        '
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.Location = New System.Drawing.Point(494, 227)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.Size = New System.Drawing.Size(110, 22)
        Me.TextBox16.TabIndex = 342
        Me.TextBox16.TabStop = False
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label78.Location = New System.Drawing.Point(357, 227)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(131, 22)
        Me.Label78.TabIndex = 341
        Me.Label78.Text = " Difference"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox15
        '
        Me.TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.Location = New System.Drawing.Point(494, 178)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(110, 22)
        Me.TextBox15.TabIndex = 13
        Me.TextBox15.TabStop = False
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label77.Location = New System.Drawing.Point(357, 126)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(131, 22)
        Me.Label77.TabIndex = 339
        Me.Label77.Text = "New Cash in Drawer"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox14
        '
        Me.TextBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.Location = New System.Drawing.Point(494, 127)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(110, 22)
        Me.TextBox14.TabIndex = 338
        Me.TextBox14.TabStop = False
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label75.Location = New System.Drawing.Point(357, 178)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(131, 22)
        Me.Label75.TabIndex = 337
        Me.Label75.Text = "Takings less Cashout"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox13
        '
        Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.Location = New System.Drawing.Point(494, 75)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(110, 22)
        Me.TextBox13.TabIndex = 12
        Me.TextBox13.Tag = "Enter the Till Float in this box."
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label76.Location = New System.Drawing.Point(357, 75)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(131, 22)
        Me.Label76.TabIndex = 335
        Me.Label76.Text = " Start Float Cash"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'totLabel11
        '
        Me.totLabel11.BackColor = System.Drawing.Color.LemonChiffon
        Me.totLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totLabel11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.totLabel11.Location = New System.Drawing.Point(214, 23)
        Me.totLabel11.Name = "totLabel11"
        Me.totLabel11.Size = New System.Drawing.Size(100, 22)
        Me.totLabel11.TabIndex = 334
        Me.totLabel11.Text = "0.00"
        Me.totLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'totLabel10
        '
        Me.totLabel10.BackColor = System.Drawing.Color.LemonChiffon
        Me.totLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totLabel10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.totLabel10.Location = New System.Drawing.Point(214, 49)
        Me.totLabel10.Name = "totLabel10"
        Me.totLabel10.Size = New System.Drawing.Size(100, 22)
        Me.totLabel10.TabIndex = 333
        Me.totLabel10.Text = "0.00"
        Me.totLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'totLabel9
        '
        Me.totLabel9.BackColor = System.Drawing.Color.LemonChiffon
        Me.totLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totLabel9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.totLabel9.Location = New System.Drawing.Point(214, 75)
        Me.totLabel9.Name = "totLabel9"
        Me.totLabel9.Size = New System.Drawing.Size(100, 22)
        Me.totLabel9.TabIndex = 332
        Me.totLabel9.Text = "0.00"
        Me.totLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'totLabel8
        '
        Me.totLabel8.BackColor = System.Drawing.Color.LemonChiffon
        Me.totLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totLabel8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.totLabel8.Location = New System.Drawing.Point(214, 101)
        Me.totLabel8.Name = "totLabel8"
        Me.totLabel8.Size = New System.Drawing.Size(100, 22)
        Me.totLabel8.TabIndex = 331
        Me.totLabel8.Text = "0.00"
        Me.totLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'totLabel7
        '
        Me.totLabel7.BackColor = System.Drawing.Color.LemonChiffon
        Me.totLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totLabel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.totLabel7.Location = New System.Drawing.Point(214, 127)
        Me.totLabel7.Name = "totLabel7"
        Me.totLabel7.Size = New System.Drawing.Size(100, 22)
        Me.totLabel7.TabIndex = 330
        Me.totLabel7.Text = "0.00"
        Me.totLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'totLabel6
        '
        Me.totLabel6.BackColor = System.Drawing.Color.LemonChiffon
        Me.totLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.totLabel6.Location = New System.Drawing.Point(214, 175)
        Me.totLabel6.Name = "totLabel6"
        Me.totLabel6.Size = New System.Drawing.Size(100, 22)
        Me.totLabel6.TabIndex = 329
        Me.totLabel6.Text = "0.00"
        Me.totLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'totLabel5
        '
        Me.totLabel5.BackColor = System.Drawing.Color.LemonChiffon
        Me.totLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totLabel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.totLabel5.Location = New System.Drawing.Point(214, 201)
        Me.totLabel5.Name = "totLabel5"
        Me.totLabel5.Size = New System.Drawing.Size(100, 22)
        Me.totLabel5.TabIndex = 328
        Me.totLabel5.Text = "0.00"
        Me.totLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub


End Class
End Namespace
