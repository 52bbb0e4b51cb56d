Partial Class employInputForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(employInputForm))
        Me.C1Spell1 = New C1.Win.C1Spell.C1Spell()
        Me.adjustPanel = New System.Windows.Forms.Panel()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.adjustmentList = New System.Windows.Forms.ListView()
        Me.recCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.activeCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TypeCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DesCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CostCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.listButPanel = New System.Windows.Forms.Panel()
        Me.addAdjustBut = New System.Windows.Forms.Button()
        Me.AdjExitBut = New System.Windows.Forms.Button()
        Me.changAdjBut = New System.Windows.Forms.Button()
        Me.DelAdjBut = New System.Windows.Forms.Button()
        Me.adjustPanel2 = New System.Windows.Forms.Panel()
        Me.Labelnote = New System.Windows.Forms.Label()
        Me.StopDate = New System.Windows.Forms.DateTimePicker()
        Me.allowPanel = New System.Windows.Forms.Panel()
        Me.BankCombo2 = New System.Windows.Forms.ComboBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.allcatPanel = New System.Windows.Forms.Panel()
        Me.catbut2 = New System.Windows.Forms.Button()
        Me.catajdLabel = New System.Windows.Forms.Label()
        Me.catAdjBox = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.CredPanel = New System.Windows.Forms.Panel()
        Me.SpecialCombo = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.creditorPanel = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.PaymentCombo = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.credDebPanel = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Supplabel = New System.Windows.Forms.Label()
        Me.PayRefBox = New System.Windows.Forms.TextBox()
        Me.suppBut = New System.Windows.Forms.Button()
        Me.CreditorBox = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.AmountBox = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.AmountCombo = New System.Windows.Forms.ComboBox()
        Me.TaxBeforeCk = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.AllowanceCk = New System.Windows.Forms.RadioButton()
        Me.DeductionCk = New System.Windows.Forms.RadioButton()
        Me.DescripBox = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.StopAdjCK = New System.Windows.Forms.CheckBox()
        Me.CheckAmountCK = New System.Windows.Forms.CheckBox()
        Me.SpecialAllowCombo = New System.Windows.Forms.ComboBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TaxAmtBox = New System.Windows.Forms.TextBox()
        Me.taxamtLabel = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.calcinsuperck = New System.Windows.Forms.CheckBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.adjeditpanel = New System.Windows.Forms.Panel()
        Me.allowtablebut = New System.Windows.Forms.Button()
        Me.But2173 = New System.Windows.Forms.Button()
        Me.WorkingHolBut = New System.Windows.Forms.Button()
        Me.nat4466but = New System.Windows.Forms.Button()
        Me.alltablebut = New System.Windows.Forms.Button()
        Me.ButNat1005 = New System.Windows.Forms.Button()
        Me.ButNat1013 = New System.Windows.Forms.Button()
        Me.terminationBut = New System.Windows.Forms.Button()
        Me.DeactivateCk = New System.Windows.Forms.CheckBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.SaveAdjBut = New System.Windows.Forms.Button()
        Me.mainpanel = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.abnBut = New System.Windows.Forms.Button()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Medibut = New System.Windows.Forms.Button()
        Me.RdoDueBox = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.RdoPerweekBox = New System.Windows.Forms.TextBox()
        Me.rdoTypeCombo = New System.Windows.Forms.ComboBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.superPanel = New System.Windows.Forms.Panel()
        Me.superlistCatBut = New System.Windows.Forms.Button()
        Me.SuperBankcombo = New System.Windows.Forms.ComboBox()
        Me.superCredBut = New System.Windows.Forms.Button()
        Me.superCatBox = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.SuperBankRefBox = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.listCatBut = New System.Windows.Forms.Button()
        Me.BankCombo = New System.Windows.Forms.ComboBox()
        Me.wageCredBut = New System.Windows.Forms.Button()
        Me.wageCatBox = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.bsbReferBox = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.docCk = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.pictureBut = New System.Windows.Forms.Button()
        Me.Emailbut = New System.Windows.Forms.Button()
        Me.okbut = New System.Windows.Forms.Button()
        Me.SuperCk = New System.Windows.Forms.CheckBox()
        Me.Printbut = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Docbut = New System.Windows.Forms.Button()
        Me.lsldueBox = New System.Windows.Forms.TextBox()
        Me.lslBox = New System.Windows.Forms.TextBox()
        Me.payTypeCombo = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.taxScBut = New System.Windows.Forms.Button()
        Me.TaxScaleBox = New System.Windows.Forms.TextBox()
        Me.levLoadBox = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TaxfileBox = New System.Windows.Forms.TextBox()
        Me.PictureText = New System.Windows.Forms.TextBox()
        Me.sickDueBox = New System.Windows.Forms.TextBox()
        Me.holiDueBox = New System.Windows.Forms.TextBox()
        Me.memoBox = New System.Windows.Forms.TextBox()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.holiBox = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.EmailBox = New System.Windows.Forms.TextBox()
        Me.mobBox = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.sexBox = New System.Windows.Forms.TextBox()
        Me.Sickbox = New System.Windows.Forms.TextBox()
        Me.Faxbox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.phbox = New System.Windows.Forms.TextBox()
        Me.banklabel = New System.Windows.Forms.Label()
        Me.MidNamebox = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Pcodebox1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.citybox1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Addressbox1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Firstbox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.namebox = New System.Windows.Forms.TextBox()
        Me.MemoCk = New System.Windows.Forms.CheckBox()
        Me.DepRemitLabel = New System.Windows.Forms.Label()
        Me.jobTitleBox = New System.Windows.Forms.TextBox()
        Me.SpousenamBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.DOBBox = New System.Windows.Forms.DateTimePicker()
        Me.StartDatebox = New System.Windows.Forms.DateTimePicker()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ageLabel = New System.Windows.Forms.Label()
        Me.empTimeLabel = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Statebox = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.paymentbut = New System.Windows.Forms.Button()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.NotAusResCk = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.sick10Chk = New System.Windows.Forms.CheckBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.TaxFreeCk = New System.Windows.Forms.CheckBox()
        Me.studentck = New System.Windows.Forms.CheckBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.noIncTaxCk = New System.Windows.Forms.CheckBox()
        Me.TaxCodeCombo = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.medcareCombo = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.paymentPanel = New System.Windows.Forms.Panel()
        Me.AnnualFBTbox = New System.Windows.Forms.TextBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.copydate = New System.Windows.Forms.Button()
        Me.TaxoffsetBx = New System.Windows.Forms.TextBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.FBTextCK = New System.Windows.Forms.CheckBox()
        Me.Calc2HolsCk = New System.Windows.Forms.CheckBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.std2SuperCk = New System.Windows.Forms.CheckBox()
        Me.Calc3HolsCk = New System.Windows.Forms.CheckBox()
        Me.std3SuperCk = New System.Windows.Forms.CheckBox()
        Me.StdName2Box = New System.Windows.Forms.TextBox()
        Me.StdName3Box = New System.Windows.Forms.TextBox()
        Me.HourRatebox3 = New System.Windows.Forms.TextBox()
        Me.HourRatebox2 = New System.Windows.Forms.TextBox()
        Me.HoursStd2Box = New System.Windows.Forms.TextBox()
        Me.HoursStd3Box = New System.Windows.Forms.TextBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.OvTName1Box = New System.Windows.Forms.TextBox()
        Me.OvTName2Box = New System.Windows.Forms.TextBox()
        Me.rate1CalcCk = New System.Windows.Forms.CheckBox()
        Me.rate2CalcCk = New System.Windows.Forms.CheckBox()
        Me.overTimeRate2box = New System.Windows.Forms.TextBox()
        Me.addsuperOTck = New System.Windows.Forms.CheckBox()
        Me.rateBox = New System.Windows.Forms.TextBox()
        Me.okPaymentbut = New System.Windows.Forms.Button()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.overTimeRate1box = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.wageCombo = New System.Windows.Forms.ComboBox()
        Me.yeartotbox = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.LastPayDatebox = New System.Windows.Forms.DateTimePicker()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.HourRatebox1 = New System.Windows.Forms.TextBox()
        Me.weekTotBox = New System.Windows.Forms.TextBox()
        Me.HoursStd1Box = New System.Windows.Forms.TextBox()
        Me.HourOvT1Box = New System.Windows.Forms.TextBox()
        Me.HourOvT2Box = New System.Windows.Forms.TextBox()
        Me.PaidToDate = New System.Windows.Forms.DateTimePicker()
        Me.HPDayBox = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.childrenBox = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.topPanel = New System.Windows.Forms.Panel()
        Me.AdjTabBut = New System.Windows.Forms.Button()
        Me.empTabBut = New System.Windows.Forms.Button()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.topLabel = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.botPanel = New System.Windows.Forms.Panel()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.mediPanel = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Tierbox = New System.Windows.Forms.TextBox()
        Me.SpouseBoxCk = New System.Windows.Forms.CheckBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.clamMedCk = New System.Windows.Forms.CheckBox()
        Me.mediSaveBut = New System.Windows.Forms.Button()
        Me.abnPanel = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.contatorABNBox = New System.Windows.Forms.TextBox()
        Me.adjustPanel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.listButPanel.SuspendLayout()
        Me.adjustPanel2.SuspendLayout()
        Me.allowPanel.SuspendLayout()
        Me.allcatPanel.SuspendLayout()
        Me.CredPanel.SuspendLayout()
        Me.creditorPanel.SuspendLayout()
        Me.credDebPanel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.adjeditpanel.SuspendLayout()
        Me.mainpanel.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.superPanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.paymentPanel.SuspendLayout()
        Me.topPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.botPanel.SuspendLayout()
        Me.mediPanel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.abnPanel.SuspendLayout()
        Me.SuspendLayout()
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
        'adjustPanel
        '
        Me.adjustPanel.BackgroundImage = CType(resources.GetObject("adjustPanel.BackgroundImage"), System.Drawing.Image)
        Me.adjustPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.adjustPanel.Controls.Add(Me.Label99)
        Me.adjustPanel.Controls.Add(Me.Label66)
        Me.adjustPanel.Controls.Add(Me.PictureBox1)
        Me.adjustPanel.Controls.Add(Me.adjustmentList)
        Me.adjustPanel.Controls.Add(Me.NameLabel)
        Me.adjustPanel.Controls.Add(Me.listButPanel)
        Me.adjustPanel.Controls.Add(Me.adjustPanel2)
        Me.adjustPanel.Controls.Add(Me.adjeditpanel)
        Me.adjustPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.adjustPanel.Location = New System.Drawing.Point(1766, 47)
        Me.adjustPanel.Name = "adjustPanel"
        Me.adjustPanel.Size = New System.Drawing.Size(900, 617)
        Me.adjustPanel.TabIndex = 64
        Me.adjustPanel.Visible = False
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label99.Location = New System.Drawing.Point(38, 546)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(489, 55)
        Me.Label99.TabIndex = 272
        Me.Label99.Text = "NOTE Do NOT add Adjustments for Tax Type codes " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Voluntary Agreements," & " " &
    "Labour Hire or Other Specal ," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Unless its Extra Tax onl" &
    "y.  Labour Hire can have Salary Sac."
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.White
        Me.Label66.Location = New System.Drawing.Point(0, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(108, 1)
        Me.Label66.TabIndex = 271
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(565, 455)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(195, 146)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 270
        Me.PictureBox1.TabStop = False
        '
        'adjustmentList
        '
        Me.adjustmentList.AllowColumnReorder = True
        Me.adjustmentList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.recCol, Me.activeCol, Me.TypeCol, Me.DesCol, Me.CostCol})
        Me.adjustmentList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.adjustmentList.FullRowSelect = True
        Me.adjustmentList.GridLines = True
        Me.adjustmentList.HideSelection = False
        Me.adjustmentList.Location = New System.Drawing.Point(18, 15)
        Me.adjustmentList.MultiSelect = False
        Me.adjustmentList.Name = "adjustmentList"
        Me.adjustmentList.Size = New System.Drawing.Size(645, 48)
        Me.adjustmentList.TabIndex = 0
        Me.adjustmentList.UseCompatibleStateImageBehavior = False
        Me.adjustmentList.View = System.Windows.Forms.View.Details
        Me.adjustmentList.VirtualMode = True
        '
        'recCol
        '
        Me.recCol.Text = "* Item"
        Me.recCol.Width = 45
        '
        'activeCol
        '
        Me.activeCol.Text = "Active"
        Me.activeCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TypeCol
        '
        Me.TypeCol.Text = "Type"
        Me.TypeCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TypeCol.Width = 80
        '
        'DesCol
        '
        Me.DesCol.Text = "              Description"
        Me.DesCol.Width = 335
        '
        'CostCol
        '
        Me.CostCol.Text = "Value & Per         "
        Me.CostCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CostCol.Width = 120
        '
        'NameLabel
        '
        Me.NameLabel.BackColor = System.Drawing.Color.Transparent
        Me.NameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameLabel.ForeColor = System.Drawing.Color.DarkGreen
        Me.NameLabel.Location = New System.Drawing.Point(35, 510)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(489, 31)
        Me.NameLabel.TabIndex = 269
        Me.NameLabel.Text = "Adjustment For "
        Me.NameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'listButPanel
        '
        Me.listButPanel.BackColor = System.Drawing.Color.Transparent
        Me.listButPanel.Controls.Add(Me.addAdjustBut)
        Me.listButPanel.Controls.Add(Me.AdjExitBut)
        Me.listButPanel.Controls.Add(Me.changAdjBut)
        Me.listButPanel.Controls.Add(Me.DelAdjBut)
        Me.listButPanel.Location = New System.Drawing.Point(662, 106)
        Me.listButPanel.Name = "listButPanel"
        Me.listButPanel.Size = New System.Drawing.Size(109, 341)
        Me.listButPanel.TabIndex = 2
        '
        'addAdjustBut
        '
        Me.addAdjustBut.BackColor = System.Drawing.Color.Transparent
        Me.addAdjustBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.addAdjustBut.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.addAdjustBut.FlatAppearance.BorderSize = 0
        Me.addAdjustBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.addAdjustBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.addAdjustBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.addAdjustBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addAdjustBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.addAdjustBut.Image = CType(resources.GetObject("addAdjustBut.Image"), System.Drawing.Image)
        Me.addAdjustBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.addAdjustBut.Location = New System.Drawing.Point(15, 90)
        Me.addAdjustBut.Name = "addAdjustBut"
        Me.addAdjustBut.Size = New System.Drawing.Size(87, 77)
        Me.addAdjustBut.TabIndex = 1
        Me.addAdjustBut.Tag = "Click to add an Adjustment to this employee. "
        Me.addAdjustBut.Text = "&Add Adjustment"
        Me.addAdjustBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.addAdjustBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.addAdjustBut.UseVisualStyleBackColor = False
        '
        'AdjExitBut
        '
        Me.AdjExitBut.BackColor = System.Drawing.Color.Transparent
        Me.AdjExitBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AdjExitBut.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.AdjExitBut.FlatAppearance.BorderSize = 0
        Me.AdjExitBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.AdjExitBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.AdjExitBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AdjExitBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdjExitBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AdjExitBut.Image = My.Resources.Resources._EXIT
        Me.AdjExitBut.Location = New System.Drawing.Point(15, 261)
        Me.AdjExitBut.Name = "AdjExitBut"
        Me.AdjExitBut.Size = New System.Drawing.Size(87, 77)
        Me.AdjExitBut.TabIndex = 3
        Me.AdjExitBut.Tag = "Click to exit adjustments list"
        Me.AdjExitBut.Text = "E&xit"
        Me.AdjExitBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.AdjExitBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.AdjExitBut.UseVisualStyleBackColor = False
        '
        'changAdjBut
        '
        Me.changAdjBut.BackColor = System.Drawing.Color.Transparent
        Me.changAdjBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.changAdjBut.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.changAdjBut.FlatAppearance.BorderSize = 0
        Me.changAdjBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.changAdjBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.changAdjBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.changAdjBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changAdjBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.changAdjBut.Image = CType(resources.GetObject("changAdjBut.Image"), System.Drawing.Image)
        Me.changAdjBut.Location = New System.Drawing.Point(15, 6)
        Me.changAdjBut.Name = "changAdjBut"
        Me.changAdjBut.Size = New System.Drawing.Size(87, 77)
        Me.changAdjBut.TabIndex = 0
        Me.changAdjBut.Tag = "Click to Edit the highlighted Adjustment for this employee. "
        Me.changAdjBut.Text = "&Edit Adjustment"
        Me.changAdjBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.changAdjBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.changAdjBut.UseVisualStyleBackColor = False
        '
        'DelAdjBut
        '
        Me.DelAdjBut.BackColor = System.Drawing.Color.Transparent
        Me.DelAdjBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DelAdjBut.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.DelAdjBut.FlatAppearance.BorderSize = 0
        Me.DelAdjBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.DelAdjBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DelAdjBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DelAdjBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DelAdjBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DelAdjBut.Image = CType(resources.GetObject("DelAdjBut.Image"), System.Drawing.Image)
        Me.DelAdjBut.Location = New System.Drawing.Point(15, 175)
        Me.DelAdjBut.Name = "DelAdjBut"
        Me.DelAdjBut.Size = New System.Drawing.Size(87, 77)
        Me.DelAdjBut.TabIndex = 2
        Me.DelAdjBut.Tag = "Click to Delete Adjustment"
        Me.DelAdjBut.Text = "Delete"
        Me.DelAdjBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.DelAdjBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.DelAdjBut.UseVisualStyleBackColor = False
        '
        'adjustPanel2
        '
        Me.adjustPanel2.BackColor = System.Drawing.Color.Transparent
        Me.adjustPanel2.Controls.Add(Me.Labelnote)
        Me.adjustPanel2.Controls.Add(Me.StopDate)
        Me.adjustPanel2.Controls.Add(Me.allowPanel)
        Me.adjustPanel2.Controls.Add(Me.CredPanel)
        Me.adjustPanel2.Controls.Add(Me.AmountBox)
        Me.adjustPanel2.Controls.Add(Me.Label40)
        Me.adjustPanel2.Controls.Add(Me.AmountCombo)
        Me.adjustPanel2.Controls.Add(Me.TaxBeforeCk)
        Me.adjustPanel2.Controls.Add(Me.Panel2)
        Me.adjustPanel2.Controls.Add(Me.DescripBox)
        Me.adjustPanel2.Controls.Add(Me.Label17)
        Me.adjustPanel2.Controls.Add(Me.Label3)
        Me.adjustPanel2.Controls.Add(Me.Label41)
        Me.adjustPanel2.Controls.Add(Me.StopAdjCK)
        Me.adjustPanel2.Controls.Add(Me.CheckAmountCK)
        Me.adjustPanel2.Controls.Add(Me.SpecialAllowCombo)
        Me.adjustPanel2.Controls.Add(Me.Label64)
        Me.adjustPanel2.Controls.Add(Me.TaxAmtBox)
        Me.adjustPanel2.Controls.Add(Me.taxamtLabel)
        Me.adjustPanel2.Controls.Add(Me.Label45)
        Me.adjustPanel2.Controls.Add(Me.calcinsuperck)
        Me.adjustPanel2.Controls.Add(Me.Label85)
        Me.adjustPanel2.Location = New System.Drawing.Point(21, 94)
        Me.adjustPanel2.Name = "adjustPanel2"
        Me.adjustPanel2.Size = New System.Drawing.Size(738, 486)
        Me.adjustPanel2.TabIndex = 1
        '
        'Labelnote
        '
        Me.Labelnote.BackColor = System.Drawing.Color.Transparent
        Me.Labelnote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Labelnote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelnote.ForeColor = System.Drawing.Color.Green
        Me.Labelnote.Location = New System.Drawing.Point(455, 64)
        Me.Labelnote.Margin = New System.Windows.Forms.Padding(3)
        Me.Labelnote.Name = "Labelnote"
        Me.Labelnote.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Labelnote.Size = New System.Drawing.Size(204, 58)
        Me.Labelnote.TabIndex = 282
        Me.Labelnote.Tag = ""
        Me.Labelnote.Text = "NOTE TYPE 4:  Rate is setup in [Wage Payments settings] only 1 type 4 can be used" &
    " per employee."
        Me.Labelnote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StopDate
        '
        Me.StopDate.Enabled = False
        Me.StopDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StopDate.CalendarFont = New System.Drawing.Font("Arial", 8.25!)
        Me.StopDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.StopDate.Location = New System.Drawing.Point(497, 10)
        Me.StopDate.Name = "StopDate"
        Me.StopDate.Size = New System.Drawing.Size(110, 22)
        Me.StopDate.TabIndex = 9
        Me.StopDate.Tag = "Date to stop paying this adjustment"
        '
        'allowPanel
        '
        Me.allowPanel.Controls.Add(Me.BankCombo2)
        Me.allowPanel.Controls.Add(Me.Label53)
        Me.allowPanel.Controls.Add(Me.allcatPanel)
        Me.allowPanel.Location = New System.Drawing.Point(14, 142)
        Me.allowPanel.Name = "allowPanel"
        Me.allowPanel.Size = New System.Drawing.Size(556, 63)
        Me.allowPanel.TabIndex = 5
        '
        'BankCombo2
        '
        Me.BankCombo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BankCombo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BankCombo2.FormattingEnabled = True
        Me.BankCombo2.Items.AddRange(New Object() {"0 - Just add to Wage. (Default) "})
        Me.BankCombo2.Location = New System.Drawing.Point(136, 7)
        Me.BankCombo2.Name = "BankCombo2"
        Me.BankCombo2.Size = New System.Drawing.Size(229, 24)
        Me.BankCombo2.TabIndex = 0
        Me.BankCombo2.Tag = "Select Your Bank the Allowance is paid from. "
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label53.Location = New System.Drawing.Point(7, 8)
        Me.Label53.Margin = New System.Windows.Forms.Padding(3)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(125, 22)
        Me.Label53.TabIndex = 266
        Me.Label53.Tag = ""
        Me.Label53.Text = "Pay From Bank"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'allcatPanel
        '
        Me.allcatPanel.Controls.Add(Me.catbut2)
        Me.allcatPanel.Controls.Add(Me.catajdLabel)
        Me.allcatPanel.Controls.Add(Me.catAdjBox)
        Me.allcatPanel.Controls.Add(Me.Label54)
        Me.allcatPanel.Location = New System.Drawing.Point(2, 34)
        Me.allcatPanel.Name = "allcatPanel"
        Me.allcatPanel.Size = New System.Drawing.Size(580, 30)
        Me.allcatPanel.TabIndex = 270
        '
        'catbut2
        '
        Me.catbut2.BackColor = System.Drawing.Color.Transparent
        Me.catbut2.BackgroundImage = CType(resources.GetObject("catbut2.BackgroundImage"), System.Drawing.Image)
        Me.catbut2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.catbut2.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.catbut2.FlatAppearance.BorderSize = 0
        Me.catbut2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.catbut2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.catbut2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.catbut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catbut2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.catbut2.Location = New System.Drawing.Point(181, 2)
        Me.catbut2.Name = "catbut2"
        Me.catbut2.Size = New System.Drawing.Size(116, 27)
        Me.catbut2.TabIndex = 1
        Me.catbut2.TabStop = False
        Me.catbut2.Tag = "Click to automatically List Categories"
        Me.catbut2.Text = "List Categories"
        Me.catbut2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.catbut2.UseVisualStyleBackColor = False
        '
        'catajdLabel
        '
        Me.catajdLabel.AutoSize = True
        Me.catajdLabel.BackColor = System.Drawing.Color.Transparent
        Me.catajdLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catajdLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.catajdLabel.Location = New System.Drawing.Point(301, 5)
        Me.catajdLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.catajdLabel.Name = "catajdLabel"
        Me.catajdLabel.Padding = New System.Windows.Forms.Padding(5, 3, 1, 3)
        Me.catajdLabel.Size = New System.Drawing.Size(45, 21)
        Me.catajdLabel.TabIndex = 269
        Me.catajdLabel.Text = "name"
        Me.catajdLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.catajdLabel.UseMnemonic = False
        '
        'catAdjBox
        '
        Me.catAdjBox.BackColor = System.Drawing.Color.White
        Me.catAdjBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catAdjBox.Location = New System.Drawing.Point(135, 4)
        Me.catAdjBox.MaxLength = 3
        Me.catAdjBox.Name = "catAdjBox"
        Me.catAdjBox.Size = New System.Drawing.Size(38, 22)
        Me.catAdjBox.TabIndex = 0
        Me.catAdjBox.Tag = "Select the category for the ledger reccord."
        Me.catAdjBox.Text = " "
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label54.Location = New System.Drawing.Point(2, 4)
        Me.Label54.Margin = New System.Windows.Forms.Padding(3)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(140, 22)
        Me.Label54.TabIndex = 267
        Me.Label54.Tag = ""
        Me.Label54.Text = "Ledger Category No."
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CredPanel
        '
        Me.CredPanel.BackColor = System.Drawing.Color.Transparent
        Me.CredPanel.Controls.Add(Me.SpecialCombo)
        Me.CredPanel.Controls.Add(Me.Label46)
        Me.CredPanel.Controls.Add(Me.creditorPanel)
        Me.CredPanel.Location = New System.Drawing.Point(9, 298)
        Me.CredPanel.Name = "CredPanel"
        Me.CredPanel.Size = New System.Drawing.Size(738, 176)
        Me.CredPanel.TabIndex = 6
        Me.CredPanel.Visible = False
        '
        'SpecialCombo
        '
        Me.SpecialCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SpecialCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpecialCombo.FormattingEnabled = True
        Me.SpecialCombo.Items.AddRange(New Object() {"0 -Standard Deduction and Child Support from Wage ( Before or After Tax )", "1 -Salary Sac Deduction FBT Reportable ( Before Tax )", "2 -Additional Tax Payment or Student Loan., add to Tax withheld  ( After Tax )", "3 -Super - Different Super Company ( Before Tax Salary Sac. )", "4 -Super - Different Super Company ( After Tax Voluntary Cont )", "5 -Super - Add to Super Con Creditor ( Before Tax Salary Sac. )", "6 -Super -  Add to Super Con Creditor ( After Tax Voluntary Cont )", "7 -Union Fees / Professoinal Ass. Fees (After Tax because claimable)", "8 -Workplace Giving ( Charities )(After Tax because claimable) "})
        Me.SpecialCombo.Location = New System.Drawing.Point(137, 11)
        Me.SpecialCombo.Name = "SpecialCombo"
        Me.SpecialCombo.Size = New System.Drawing.Size(489, 24)
        Me.SpecialCombo.TabIndex = 0
        Me.SpecialCombo.Tag = "Select if deduction is one of the listed types."
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(1, 10)
        Me.Label46.Margin = New System.Windows.Forms.Padding(3)
        Me.Label46.Name = "Label46"
        Me.Label46.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label46.Size = New System.Drawing.Size(141, 25)
        Me.Label46.TabIndex = 265
        Me.Label46.Tag = ""
        Me.Label46.Text = "Special Deductions"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'creditorPanel
        '
        Me.creditorPanel.Controls.Add(Me.Label24)
        Me.creditorPanel.Controls.Add(Me.PaymentCombo)
        Me.creditorPanel.Controls.Add(Me.Label6)
        Me.creditorPanel.Controls.Add(Me.credDebPanel)
        Me.creditorPanel.Location = New System.Drawing.Point(10, 42)
        Me.creditorPanel.Name = "creditorPanel"
        Me.creditorPanel.Size = New System.Drawing.Size(544, 155)
        Me.creditorPanel.TabIndex = 267
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(17, 4)
        Me.Label24.Margin = New System.Windows.Forms.Padding(6)
        Me.Label24.Name = "Label24"
        Me.Label24.Padding = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.Label24.Size = New System.Drawing.Size(487, 26)
        Me.Label24.TabIndex = 260
        Me.Label24.Tag = "Name or details of this transaction"
        Me.Label24.Text = "Select Creditor if Deduction needs to be paid to third party."
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PaymentCombo
        '
        Me.PaymentCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PaymentCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaymentCombo.FormattingEnabled = True
        Me.PaymentCombo.Items.AddRange(New Object() {"0 -Send Deduction to Creditors", "1 -Just reduse from wage. Re-Imbursement to business.", "2 -Not needed"})
        Me.PaymentCombo.Location = New System.Drawing.Point(126, 34)
        Me.PaymentCombo.Name = "PaymentCombo"
        Me.PaymentCombo.Size = New System.Drawing.Size(414, 24)
        Me.PaymentCombo.TabIndex = 0
        Me.PaymentCombo.Tag = "Select how to Handle the Deduction Payment. "
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(7, 32)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3)
        Me.Label6.Name = "Label6"
        Me.Label6.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label6.Size = New System.Drawing.Size(120, 25)
        Me.Label6.TabIndex = 255
        Me.Label6.Tag = ""
        Me.Label6.Text = "Handle Payment"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'credDebPanel
        '
        Me.credDebPanel.Controls.Add(Me.Label42)
        Me.credDebPanel.Controls.Add(Me.Supplabel)
        Me.credDebPanel.Controls.Add(Me.PayRefBox)
        Me.credDebPanel.Controls.Add(Me.suppBut)
        Me.credDebPanel.Controls.Add(Me.CreditorBox)
        Me.credDebPanel.Controls.Add(Me.Label39)
        Me.credDebPanel.Controls.Add(Me.Label43)
        Me.credDebPanel.Location = New System.Drawing.Point(3, 62)
        Me.credDebPanel.Name = "credDebPanel"
        Me.credDebPanel.Size = New System.Drawing.Size(540, 68)
        Me.credDebPanel.TabIndex = 267
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(1, 33)
        Me.Label42.Margin = New System.Windows.Forms.Padding(3)
        Me.Label42.Name = "Label42"
        Me.Label42.Padding = New System.Windows.Forms.Padding(5, 3, 1, 3)
        Me.Label42.Size = New System.Drawing.Size(118, 22)
        Me.Label42.TabIndex = 262
        Me.Label42.Text = "Reference Detail"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Supplabel
        '
        Me.Supplabel.AutoSize = True
        Me.Supplabel.BackColor = System.Drawing.Color.Transparent
        Me.Supplabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Supplabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Supplabel.Location = New System.Drawing.Point(329, 8)
        Me.Supplabel.Margin = New System.Windows.Forms.Padding(3)
        Me.Supplabel.Name = "Supplabel"
        Me.Supplabel.Size = New System.Drawing.Size(95, 15)
        Me.Supplabel.TabIndex = 266
        Me.Supplabel.Text = "Creditor name ="
        Me.Supplabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Supplabel.UseMnemonic = False
        '
        'PayRefBox
        '
        Me.PayRefBox.BackColor = System.Drawing.Color.White
        Me.PayRefBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayRefBox.Location = New System.Drawing.Point(123, 33)
        Me.PayRefBox.MaxLength = 18
        Me.PayRefBox.Name = "PayRefBox"
        Me.PayRefBox.Size = New System.Drawing.Size(138, 22)
        Me.PayRefBox.TabIndex = 2
        Me.PayRefBox.Tag = "Enter your account or the employee account number or Reference with this Creditor" &
    "."
        '
        'suppBut
        '
        Me.suppBut.BackColor = System.Drawing.Color.Transparent
        Me.suppBut.BackgroundImage = CType(resources.GetObject("suppBut.BackgroundImage"), System.Drawing.Image)
        Me.suppBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.suppBut.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.suppBut.FlatAppearance.BorderSize = 0
        Me.suppBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.suppBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.suppBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.suppBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suppBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.suppBut.Location = New System.Drawing.Point(208, 2)
        Me.suppBut.Name = "suppBut"
        Me.suppBut.Size = New System.Drawing.Size(116, 27)
        Me.suppBut.TabIndex = 1
        Me.suppBut.Tag = "Click to Select Creditor"
        Me.suppBut.Text = "Select Creditor"
        Me.suppBut.UseVisualStyleBackColor = False
        '
        'CreditorBox
        '
        Me.CreditorBox.BackColor = System.Drawing.Color.White
        Me.CreditorBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CreditorBox.Location = New System.Drawing.Point(124, 3)
        Me.CreditorBox.MaxLength = 5
        Me.CreditorBox.Name = "CreditorBox"
        Me.CreditorBox.Size = New System.Drawing.Size(80, 22)
        Me.CreditorBox.TabIndex = 0
        Me.CreditorBox.Tag = "Click to Select a Creditor to Pay the deduction too."
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(3, 2)
        Me.Label39.Margin = New System.Windows.Forms.Padding(3)
        Me.Label39.Name = "Label39"
        Me.Label39.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label39.Size = New System.Drawing.Size(124, 25)
        Me.Label39.TabIndex = 115
        Me.Label39.Tag = ""
        Me.Label39.Text = "Creditor Number"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(260, 33)
        Me.Label43.Margin = New System.Windows.Forms.Padding(3)
        Me.Label43.Name = "Label43"
        Me.Label43.Padding = New System.Windows.Forms.Padding(5, 3, 1, 3)
        Me.Label43.Size = New System.Drawing.Size(243, 22)
        Me.Label43.TabIndex = 263
        Me.Label43.Text = "Employee Account Reference Number"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AmountBox
        '
        Me.AmountBox.BackColor = System.Drawing.Color.White
        Me.AmountBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountBox.Location = New System.Drawing.Point(151, 118)
        Me.AmountBox.MaxLength = 10
        Me.AmountBox.Name = "AmountBox"
        Me.AmountBox.Size = New System.Drawing.Size(123, 22)
        Me.AmountBox.TabIndex = 4
        Me.AmountBox.Tag = "Enter the Amount Or the Percentage to calculate."
        Me.AmountBox.Text = "0 "
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(17, 9)
        Me.Label40.Margin = New System.Windows.Forms.Padding(6)
        Me.Label40.Name = "Label40"
        Me.Label40.Padding = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.Label40.Size = New System.Drawing.Size(131, 25)
        Me.Label40.TabIndex = 262
        Me.Label40.Tag = "Name or details of this transaction"
        Me.Label40.Text = "Type of Adjustment"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AmountCombo
        '
        Me.AmountCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AmountCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountCombo.FormattingEnabled = True
        Me.AmountCombo.Items.AddRange(New Object() {"0 -Set Amount per Pay", "1 -By % of Earnings (No O/T unless always Paid)", "2 -Per Hour Amount (No Over Time)", "3 -Per Hour Amount (With Over Time) ", "4 -Pre set Rate x Quantity or ( x Kilometre )"})
        Me.AmountCombo.Location = New System.Drawing.Point(151, 90)
        Me.AmountCombo.Name = "AmountCombo"
        Me.AmountCombo.Size = New System.Drawing.Size(298, 24)
        Me.AmountCombo.TabIndex = 3
        Me.AmountCombo.Tag = "Select how to calculate Amount or Percentage."
        '
        'TaxBeforeCk
        '
        Me.TaxBeforeCk.BackColor = System.Drawing.Color.Transparent
        Me.TaxBeforeCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxBeforeCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TaxBeforeCk.Location = New System.Drawing.Point(145, 64)
        Me.TaxBeforeCk.Name = "TaxBeforeCk"
        Me.TaxBeforeCk.Padding = New System.Windows.Forms.Padding(6, 1, 0, 0)
        Me.TaxBeforeCk.Size = New System.Drawing.Size(205, 22)
        Me.TaxBeforeCk.TabIndex = 2
        Me.TaxBeforeCk.Tag = "When ticked the adjustment is Calculated  Before Tax."
        Me.TaxBeforeCk.Text = "Do Before Tax is Calculated"
        Me.TaxBeforeCk.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.AllowanceCk)
        Me.Panel2.Controls.Add(Me.DeductionCk)
        Me.Panel2.Location = New System.Drawing.Point(151, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(209, 32)
        Me.Panel2.TabIndex = 0
        '
        'AllowanceCk
        '
        Me.AllowanceCk.AutoSize = True
        Me.AllowanceCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllowanceCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AllowanceCk.Location = New System.Drawing.Point(104, 8)
        Me.AllowanceCk.Name = "AllowanceCk"
        Me.AllowanceCk.Size = New System.Drawing.Size(96, 20)
        Me.AllowanceCk.TabIndex = 1
        Me.AllowanceCk.TabStop = True
        Me.AllowanceCk.Tag = "Select if adjustment is a Allowance."
        Me.AllowanceCk.Text = "Allowance"
        Me.AllowanceCk.UseVisualStyleBackColor = True
        '
        'DeductionCk
        '
        Me.DeductionCk.AutoSize = True
        Me.DeductionCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeductionCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DeductionCk.Location = New System.Drawing.Point(3, 7)
        Me.DeductionCk.Name = "DeductionCk"
        Me.DeductionCk.Size = New System.Drawing.Size(99, 20)
        Me.DeductionCk.TabIndex = 0
        Me.DeductionCk.TabStop = True
        Me.DeductionCk.Tag = "Select if adjustment is a Deduction."
        Me.DeductionCk.Text = "Deduction "
        Me.DeductionCk.UseVisualStyleBackColor = True
        '
        'DescripBox
        '
        Me.DescripBox.BackColor = System.Drawing.Color.White
        Me.DescripBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescripBox.Location = New System.Drawing.Point(151, 37)
        Me.DescripBox.MaxLength = 28
        Me.DescripBox.Name = "DescripBox"
        Me.DescripBox.Size = New System.Drawing.Size(352, 22)
        Me.DescripBox.TabIndex = 1
        Me.DescripBox.Tag = "Enter the Adjustment Description Name"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(13, 89)
        Me.Label17.Margin = New System.Windows.Forms.Padding(3)
        Me.Label17.Name = "Label17"
        Me.Label17.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label17.Size = New System.Drawing.Size(141, 25)
        Me.Label17.TabIndex = 258
        Me.Label17.Tag = ""
        Me.Label17.Text = "Calculate Amount by"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(16, 37)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.Label3.Size = New System.Drawing.Size(132, 25)
        Me.Label3.TabIndex = 44
        Me.Label3.Tag = "Name or details of this transaction"
        Me.Label3.Text = "Type in Description"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(19, 62)
        Me.Label41.Margin = New System.Windows.Forms.Padding(3)
        Me.Label41.Name = "Label41"
        Me.Label41.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label41.Size = New System.Drawing.Size(141, 25)
        Me.Label41.TabIndex = 263
        Me.Label41.Tag = ""
        Me.Label41.Text = "Calculate Amount"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StopAdjCK
        '
        Me.StopAdjCK.BackColor = System.Drawing.Color.Transparent
        Me.StopAdjCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StopAdjCK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StopAdjCK.Location = New System.Drawing.Point(365, 11)
        Me.StopAdjCK.Name = "StopAdjCK"
        Me.StopAdjCK.Padding = New System.Windows.Forms.Padding(6, 1, 0, 0)
        Me.StopAdjCK.Size = New System.Drawing.Size(142, 22)
        Me.StopAdjCK.TabIndex = 8
        Me.StopAdjCK.Tag = "When ticked, Stop paying after date selected."
        Me.StopAdjCK.Text = "Stop paying after"
        Me.StopAdjCK.UseVisualStyleBackColor = False
        '
        'CheckAmountCK
        '
        Me.CheckAmountCK.BackColor = System.Drawing.Color.Transparent
        Me.CheckAmountCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckAmountCK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckAmountCK.Location = New System.Drawing.Point(283, 121)
        Me.CheckAmountCK.Name = "CheckAmountCK"
        Me.CheckAmountCK.Padding = New System.Windows.Forms.Padding(6, 1, 0, 0)
        Me.CheckAmountCK.Size = New System.Drawing.Size(293, 22)
        Me.CheckAmountCK.TabIndex = 5
        Me.CheckAmountCK.Tag = "When ticked the amount will be asked for."
        Me.CheckAmountCK.Text = "Ask for the amount to be checked each pay."
        Me.CheckAmountCK.UseVisualStyleBackColor = False
        '
        'SpecialAllowCombo
        '
        Me.SpecialAllowCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SpecialAllowCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpecialAllowCombo.FormattingEnabled = True
        Me.SpecialAllowCombo.Items.AddRange(New Object() {"0 - Standard Allowances, Bonuses, Commissions, Directors fees. (income taxed ) (before tax calculated )  ", "1 - Allowance Reimburse employee.( meal, tool, travel)  (Before OR after tax calculated )", "2 - Special leave payment ,Parental, W.comp, Worked leave  [Enter Tax] (after tax calculated) ", "3- Lump Sum A. All Leave + Loading accrued on redundancy / termination [Enter Tax] (after tax)", "4 - Lump Sum D. Redundancy less then tax free threshold. (Tax free) (after tax calculated) ) ", "5 - Lump Sum Backpay or Return to Work payment. [Enter tax] (after tax calculated)", "6 - Termination Payment Benefit. Bonuses and Compensation. [Enter Tax] (after tax calculated)", "7 - Community Development Employment Projects (CDEP) (after tax calculated)"})
        Me.SpecialAllowCombo.Location = New System.Drawing.Point(152, 210)
        Me.SpecialAllowCombo.Name = "SpecialAllowCombo"
        Me.SpecialAllowCombo.Size = New System.Drawing.Size(572, 23)
        Me.SpecialAllowCombo.TabIndex = 6
        Me.SpecialAllowCombo.Tag = "Select if Allowance is one of the listed types."
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
