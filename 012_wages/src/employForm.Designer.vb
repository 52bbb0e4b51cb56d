Partial Class employForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(employForm))
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.findPanel = New System.Windows.Forms.Panel()
        Me.PayDatebox = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.paydateCk = New System.Windows.Forms.CheckBox()
        Me.payTypeCombo = New System.Windows.Forms.ComboBox()
        Me.TermCombo = New System.Windows.Forms.ComboBox()
        Me.SubFindBut = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.EmailCk = New System.Windows.Forms.CheckBox()
        Me.findsavebut = New System.Windows.Forms.Button()
        Me.FirstCk = New System.Windows.Forms.CheckBox()
        Me.MobCk = New System.Windows.Forms.CheckBox()
        Me.TfileCk = New System.Windows.Forms.CheckBox()
        Me.SpouseCk = New System.Windows.Forms.CheckBox()
        Me.titleCk = New System.Windows.Forms.CheckBox()
        Me.PhCk = New System.Windows.Forms.CheckBox()
        Me.PostCk = New System.Windows.Forms.CheckBox()
        Me.cityCk = New System.Windows.Forms.CheckBox()
        Me.AddCk = New System.Windows.Forms.CheckBox()
        Me.NameCk = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.findTextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.findOkBut = New System.Windows.Forms.Button()
        Me.FindExitBut = New System.Windows.Forms.Button()
        Me.PaytermCk = New System.Windows.Forms.CheckBox()
        Me.paytypeCk = New System.Windows.Forms.CheckBox()
        Me.notePanel = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.employlist = New System.Windows.Forms.ListView()
        Me.employnumcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tagcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Namecol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lastpayCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.paytermCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.typecol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.titleCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.sexCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AddCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Emailcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.araynumCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.tabPanel = New System.Windows.Forms.Panel()
        Me.tablinehidelabel = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.DoPayPanel = New System.Windows.Forms.Panel()
        Me.Labelleave = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Labelbulk = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.noPayBut = New System.Windows.Forms.Button()
        Me.DoPaysBut = New System.Windows.Forms.Button()
        Me.PrintPaysBut = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LabelTax = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.LabelGross = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.LabelAllow = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.LabelSuper = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.LabelLoad = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.LabelBase = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Labelx2 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Labelhours = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Labelx1_5 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.payExitBut = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.RareGraphicsExport = New RareFind.DigitalDocumentCreation.Graphics(Me.components)
        Me.groupFormPanel = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.exitGroupBut = New System.Windows.Forms.Button()
        Me.GroupPrintbut = New System.Windows.Forms.Button()
        Me.statmentBut = New System.Windows.Forms.Button()
        Me.yearCombo = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.layoutPanel = New System.Windows.Forms.Panel()
        Me.alineCkBox = New System.Windows.Forms.CheckBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.copysBox = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.alineleftbox = New System.Windows.Forms.TextBox()
        Me.alinetopbox = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.PrintOnBlankBut = New System.Windows.Forms.Button()
        Me.exitprintlayBut = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.PrintOnFromBut = New System.Windows.Forms.Button()
        Me.scrollPanel = New System.Windows.Forms.Panel()
        Me.openBut = New System.Windows.Forms.Button()
        Me.LeftBut = New System.Windows.Forms.Button()
        Me.PDnBut = New System.Windows.Forms.Button()
        Me.DnBut = New System.Windows.Forms.Button()
        Me.RighBut = New System.Windows.Forms.Button()
        Me.PUpBut = New System.Windows.Forms.Button()
        Me.upBut = New System.Windows.Forms.Button()
        Me.PBotBut = New System.Windows.Forms.Button()
        Me.PTopBut = New System.Windows.Forms.Button()
        Me.sumeryPanel = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.WorkingHolBut = New System.Windows.Forms.Button()
        Me.nat4466but = New System.Windows.Forms.Button()
        Me.alltablebut = New System.Windows.Forms.Button()
        Me.ButNat1005 = New System.Windows.Forms.Button()
        Me.ButNat1013 = New System.Windows.Forms.Button()
        Me.terminationBut = New System.Windows.Forms.Button()
        Me.but1004 = New System.Windows.Forms.Button()
        Me.holidayRDOoffBox = New System.Windows.Forms.Label()
        Me.taxtotbut = New System.Windows.Forms.Button()
        Me.tottaxBox = New System.Windows.Forms.TextBox()
        Me.rdoacrueBox = New System.Windows.Forms.TextBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.LabelSupperCon = New System.Windows.Forms.Label()
        Me.LabelGrossLessSup = New System.Windows.Forms.Label()
        Me.LabelInHand = New System.Windows.Forms.Label()
        Me.showMemoCk = New System.Windows.Forms.CheckBox()
        Me.paymemobox = New System.Windows.Forms.TextBox()
        Me.BeforeSuper = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.OTrate2 = New System.Windows.Forms.Label()
        Me.OTrate1 = New System.Windows.Forms.Label()
        Me.rate3 = New System.Windows.Forms.Label()
        Me.rate2 = New System.Windows.Forms.Label()
        Me.rate1 = New System.Windows.Forms.Label()
        Me.BFTallowTot = New System.Windows.Forms.Label()
        Me.BFTdeductTot = New System.Windows.Forms.Label()
        Me.OTrate2hrs = New System.Windows.Forms.Label()
        Me.OTrate2Amt = New System.Windows.Forms.Label()
        Me.OTrate1hrs = New System.Windows.Forms.Label()
        Me.rate3hrs = New System.Windows.Forms.Label()
        Me.rate2hrs = New System.Windows.Forms.Label()
        Me.rate1hrs = New System.Windows.Forms.Label()
        Me.OTrate1Amt = New System.Windows.Forms.Label()
        Me.rate3Amt = New System.Windows.Forms.Label()
        Me.rate2Amt = New System.Windows.Forms.Label()
        Me.rate1Amt = New System.Windows.Forms.Label()
        Me.clearBut2 = New System.Windows.Forms.Button()
        Me.clearBut1 = New System.Windows.Forms.Button()
        Me.LabelWageTotTop = New System.Windows.Forms.Label()
        Me.LabelgrossCost = New System.Windows.Forms.Label()
        Me.LabelLumpTax = New System.Windows.Forms.Label()
        Me.LabelLumpSum = New System.Windows.Forms.Label()
        Me.AfterSuper = New System.Windows.Forms.Label()
        Me.LabelTotTax = New System.Windows.Forms.Label()
        Me.LabelDeductions = New System.Windows.Forms.Label()
        Me.LabelOtherTax = New System.Windows.Forms.Label()
        Me.LabelMedicare = New System.Windows.Forms.Label()
        Me.LabelWIncTax = New System.Windows.Forms.Label()
        Me.LabelTaxInc = New System.Windows.Forms.Label()
        Me.LabelAllowances = New System.Windows.Forms.Label()
        Me.LabelBaseW = New System.Windows.Forms.Label()
        Me.LabelHolLoading = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TextBoxsuper = New System.Windows.Forms.TextBox()
        Me.TextBoxTax = New System.Windows.Forms.TextBox()
        Me.TagSaveBut = New System.Windows.Forms.Button()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.baseWLabel = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.openSBarBut = New System.Windows.Forms.Button()
        Me.totalPanel = New System.Windows.Forms.Panel()
        Me.listRDObox = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.SpouseBox = New System.Windows.Forms.Label()
        Me.FaxBox = New System.Windows.Forms.Label()
        Me.PhBox = New System.Windows.Forms.Label()
        Me.ListHoilbox = New System.Windows.Forms.Label()
        Me.mobbox = New System.Windows.Forms.Label()
        Me.listSickbox = New System.Windows.Forms.Label()
        Me.PhLabel = New System.Windows.Forms.Label()
        Me.mobLabel = New System.Windows.Forms.Label()
        Me.holiLabel = New System.Windows.Forms.Label()
        Me.sickLabel = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.FaxLabel = New System.Windows.Forms.Label()
        Me.listPanel = New System.Windows.Forms.Panel()
        Me.endYearBut = New System.Windows.Forms.Button()
        Me.ListAllBut = New System.Windows.Forms.Button()
        Me.listoneBut = New System.Windows.Forms.Button()
        Me.undeletebut = New System.Windows.Forms.Button()
        Me.paylistBut = New System.Windows.Forms.Button()
        Me.DocBut = New System.Windows.Forms.Button()
        Me.findBut = New System.Windows.Forms.Button()
        Me.Emailbut = New System.Windows.Forms.Button()
        Me.printBut = New System.Windows.Forms.Button()
        Me.deletebut = New System.Windows.Forms.Button()
        Me.Selectbut = New System.Windows.Forms.Button()
        Me.changebut = New System.Windows.Forms.Button()
        Me.addbut = New System.Windows.Forms.Button()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.topPanel = New System.Windows.Forms.Panel()
        Me.chDateBut = New System.Windows.Forms.Button()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.payTabBut = New System.Windows.Forms.Button()
        Me.empTabBut = New System.Windows.Forms.Button()
        Me.findLabel = New System.Windows.Forms.Label()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.toplabel = New System.Windows.Forms.Label()
        Me.HideUnemployCk = New System.Windows.Forms.CheckBox()
        Me.payPanel = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.rdodaysBox = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.RunStdHoursTotBox = New System.Windows.Forms.TextBox()
        Me.RunHoursStd3Box = New System.Windows.Forms.TextBox()
        Me.Std3Label = New System.Windows.Forms.Label()
        Me.RunHoursStd2Box = New System.Windows.Forms.TextBox()
        Me.std2Label = New System.Windows.Forms.Label()
        Me.lslhoursBox = New System.Windows.Forms.TextBox()
        Me.SickHoursBox = New System.Windows.Forms.TextBox()
        Me.HoliHoursBox = New System.Windows.Forms.TextBox()
        Me.RdoDueBox = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.rdoBox = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.calcBut = New System.Windows.Forms.Button()
        Me.PayBut = New System.Windows.Forms.Button()
        Me.delTagBut = New System.Windows.Forms.Button()
        Me.LSLdueBox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LSLbox = New System.Windows.Forms.TextBox()
        Me.workdaysBox = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lastPaidToBox = New System.Windows.Forms.TextBox()
        Me.PaidToDateBox = New System.Windows.Forms.DateTimePicker()
        Me.ViewPrintBut = New System.Windows.Forms.Button()
        Me.exitPayListBut = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TagToPayBut = New System.Windows.Forms.Button()
        Me.daysBox = New System.Windows.Forms.TextBox()
        Me.sickDueBox = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.holiDueBox = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.RunHoursOvT2Box = New System.Windows.Forms.TextBox()
        Me.RunHoursOvT1Box = New System.Windows.Forms.TextBox()
        Me.RunHoursStd1Box = New System.Windows.Forms.TextBox()
        Me.payTotBox = New System.Windows.Forms.TextBox()
        Me.holiBox = New System.Windows.Forms.TextBox()
        Me.Surnamebox = New System.Windows.Forms.TextBox()
        Me.Sickbox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.dateLabel = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.OvT2Label = New System.Windows.Forms.Label()
        Me.OvT1Label = New System.Windows.Forms.Label()
        Me.salaryCk = New System.Windows.Forms.CheckBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.botpanel = New System.Windows.Forms.Panel()
        Me.MemoLabel = New System.Windows.Forms.Label()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.findPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.notePanel.SuspendLayout()
        Me.tabPanel.SuspendLayout()
        Me.DoPayPanel.SuspendLayout()
        Me.groupFormPanel.SuspendLayout()
        Me.layoutPanel.SuspendLayout()
        Me.scrollPanel.SuspendLayout()
        Me.sumeryPanel.SuspendLayout()
        Me.totalPanel.SuspendLayout()
        Me.listPanel.SuspendLayout()
        Me.topPanel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.payPanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'findPanel
        '
        Me.findPanel.BackColor = System.Drawing.Color.LightGray
        Me.findPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.findPanel.Controls.Add(Me.PayDatebox)
        Me.findPanel.Controls.Add(Me.Label3)
        Me.findPanel.Controls.Add(Me.paydateCk)
        Me.findPanel.Controls.Add(Me.payTypeCombo)
        Me.findPanel.Controls.Add(Me.TermCombo)
        Me.findPanel.Controls.Add(Me.SubFindBut)
        Me.findPanel.Controls.Add(Me.GroupBox1)
        Me.findPanel.Controls.Add(Me.Label4)
        Me.findPanel.Controls.Add(Me.Label7)
        Me.findPanel.Controls.Add(Me.Label6)
        Me.findPanel.Controls.Add(Me.Label5)
        Me.findPanel.Controls.Add(Me.findTextBox)
        Me.findPanel.Controls.Add(Me.Label2)
        Me.findPanel.Controls.Add(Me.findOkBut)
        Me.findPanel.Controls.Add(Me.FindExitBut)
        Me.findPanel.Controls.Add(Me.PaytermCk)
        Me.findPanel.Controls.Add(Me.paytypeCk)
        Me.findPanel.Location = New System.Drawing.Point(296, 110)
        Me.findPanel.Name = "findPanel"
        Me.findPanel.Size = New System.Drawing.Size(537, 273)
        Me.findPanel.TabIndex = 19
        Me.findPanel.Visible = False
        '
        'PayDatebox
        '
        Me.PayDatebox.Enabled = False
        Me.PayDatebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayDatebox.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayDatebox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.PayDatebox.Location = New System.Drawing.Point(131, 93)
        Me.PayDatebox.Name = "PayDatebox"
        Me.PayDatebox.Size = New System.Drawing.Size(149, 22)
        Me.PayDatebox.TabIndex = 2
        Me.PayDatebox.Tag = "Date of next due Pay Run"
        '
        'Label3
        '
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.Location = New System.Drawing.Point(237, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 26)
        Me.Label3.TabIndex = 275
        '
        'paydateCk
        '
        Me.paydateCk.AutoSize = True
        Me.paydateCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paydateCk.Location = New System.Drawing.Point(17, 95)
        Me.paydateCk.Name = "paydateCk"
        Me.paydateCk.Size = New System.Drawing.Size(115, 19)
        Me.paydateCk.TabIndex = 1
        Me.paydateCk.TabStop = False
        Me.paydateCk.Tag = "Select the next pays on this date."
        Me.paydateCk.Text = "&Due on pay date"
        Me.paydateCk.UseVisualStyleBackColor = True
        '
        'payTypeCombo
        '
        Me.payTypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.payTypeCombo.Enabled = False
        Me.payTypeCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.payTypeCombo.FormattingEnabled = True
        Me.payTypeCombo.Items.AddRange(New Object() {"0 = Not Employed", "1 = Salary", "2 = Full Time", "3 = Part Time", "4 = Casual", "5 = Labour Hire", "6 = Voluntary Agree", "7 = Death Beneficiary", "8 = All Employed"})
        Me.payTypeCombo.Location = New System.Drawing.Point(131, 153)
        Me.payTypeCombo.Name = "payTypeCombo"
        Me.payTypeCombo.Size = New System.Drawing.Size(149, 24)
        Me.payTypeCombo.TabIndex = 6
        Me.payTypeCombo.Tag = "Set how to find by type."
        '
        'TermCombo
        '
        Me.TermCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TermCombo.Enabled = False
        Me.TermCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TermCombo.FormattingEnabled = True
        Me.TermCombo.Items.AddRange(New Object() {"0 =Not Employed", "1 =Weekly ", "2 =Fortnightly", "3 =Four Weekly", "4 =Monthly ", "5 =All Employed"})
        Me.TermCombo.Location = New System.Drawing.Point(131, 122)
        Me.TermCombo.Name = "TermCombo"
        Me.TermCombo.Size = New System.Drawing.Size(149, 24)
        Me.TermCombo.TabIndex = 4
        Me.TermCombo.Tag = "Select the pay term."
        '
        'SubFindBut
        '
        Me.SubFindBut.BackColor = System.Drawing.Color.LightGray
        Me.SubFindBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SubFindBut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.SubFindBut.FlatAppearance.BorderSize = 0
        Me.SubFindBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.SubFindBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SubFindBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SubFindBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubFindBut.ForeColor = System.Drawing.Color.Black
        Me.SubFindBut.Image = CType(resources.GetObject("SubFindBut.Image"), System.Drawing.Image)
        Me.SubFindBut.Location = New System.Drawing.Point(108, 191)
        Me.SubFindBut.Name = "SubFindBut"
        Me.SubFindBut.Size = New System.Drawing.Size(66, 63)
        Me.SubFindBut.TabIndex = 8
        Me.SubFindBut.Tag = "Click to find in the current list only."
        Me.SubFindBut.Text = "&List Find"
        Me.SubFindBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.SubFindBut.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.EmailCk)
        Me.GroupBox1.Controls.Add(Me.findsavebut)
        Me.GroupBox1.Controls.Add(Me.FirstCk)
        Me.GroupBox1.Controls.Add(Me.MobCk)
        Me.GroupBox1.Controls.Add(Me.TfileCk)
        Me.GroupBox1.Controls.Add(Me.SpouseCk)
        Me.GroupBox1.Controls.Add(Me.titleCk)
        Me.GroupBox1.Controls.Add(Me.PhCk)
        Me.GroupBox1.Controls.Add(Me.PostCk)
        Me.GroupBox1.Controls.Add(Me.cityCk)
        Me.GroupBox1.Controls.Add(Me.AddCk)
        Me.GroupBox1.Controls.Add(Me.NameCk)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(295, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(219, 238)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search only in fields selected."
        '
        'EmailCk
        '
        Me.EmailCk.AutoSize = True
        Me.EmailCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailCk.Location = New System.Drawing.Point(11, 216)
        Me.EmailCk.Name = "EmailCk"
        Me.EmailCk.Size = New System.Drawing.Size(58, 19)
        Me.EmailCk.TabIndex = 10
        Me.EmailCk.TabStop = False
        Me.EmailCk.Tag = "Select the field to search in."
        Me.EmailCk.Text = "&Email"
        Me.EmailCk.UseVisualStyleBackColor = True
        '
        'findsavebut
        '
        Me.findsavebut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.findsavebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.findsavebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.findsavebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findsavebut.Location = New System.Drawing.Point(148, 194)
        Me.findsavebut.Name = "findsavebut"
        Me.findsavebut.Size = New System.Drawing.Size(57, 36)
        Me.findsavebut.TabIndex = 0
        Me.findsavebut.TabStop = False
        Me.findsavebut.Tag = "Click to save the setups on this panel."
        Me.findsavebut.Text = "&Save"
        Me.findsavebut.UseVisualStyleBackColor = True
        '
        'FirstCk
        '
        Me.FirstCk.AutoSize = True
        Me.FirstCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstCk.Location = New System.Drawing.Point(11, 16)
        Me.FirstCk.Name = "FirstCk"
        Me.FirstCk.Size = New System.Drawing.Size(96, 19)
        Me.FirstCk.TabIndex = 0
        Me.FirstCk.TabStop = False
        Me.FirstCk.Tag = "Select the field to search in."
        Me.FirstCk.Text = "&0 First Name"
        Me.FirstCk.UseVisualStyleBackColor = True
        '
        'MobCk
        '
        Me.MobCk.AutoSize = True
        Me.MobCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MobCk.Location = New System.Drawing.Point(11, 196)
        Me.MobCk.Name = "MobCk"
        Me.MobCk.Size = New System.Drawing.Size(122, 19)
        Me.MobCk.TabIndex = 9
        Me.MobCk.TabStop = False
        Me.MobCk.Tag = "Select the field to search in."
        Me.MobCk.Text = "&9 Mobile Number"
        Me.MobCk.UseVisualStyleBackColor = True
        '
        'TfileCk
        '
        Me.TfileCk.AutoSize = True
        Me.TfileCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TfileCk.Location = New System.Drawing.Point(11, 176)
        Me.TfileCk.Name = "TfileCk"
        Me.TfileCk.Size = New System.Drawing.Size(127, 19)
        Me.TfileCk.TabIndex = 8
        Me.TfileCk.TabStop = False
        Me.TfileCk.Tag = "Select the field to search in."
        Me.TfileCk.Text = "&8 Tax File Number"
        Me.TfileCk.UseVisualStyleBackColor = True
        '
        'SpouseCk
        '
        Me.SpouseCk.AutoSize = True
        Me.SpouseCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpouseCk.Location = New System.Drawing.Point(11, 156)
        Me.SpouseCk.Name = "SpouseCk"
        Me.SpouseCk.Size = New System.Drawing.Size(115, 19)
        Me.SpouseCk.TabIndex = 7
        Me.SpouseCk.TabStop = False
        Me.SpouseCk.Tag = "Select the field to search in."
        Me.SpouseCk.Text = "&7 Spouse Name"
        Me.SpouseCk.UseVisualStyleBackColor = True
        '
        'titleCk
        '
        Me.titleCk.AutoSize = True
        Me.titleCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titleCk.Location = New System.Drawing.Point(11, 136)
        Me.titleCk.Name = "titleCk"
        Me.titleCk.Size = New System.Drawing.Size(82, 19)
        Me.titleCk.TabIndex = 6
        Me.titleCk.TabStop = False
        Me.titleCk.Tag = "Select the field to search in."
        Me.titleCk.Text = "&6 Job Title"
        Me.titleCk.UseVisualStyleBackColor = True
        '
        'PhCk
        '
        Me.PhCk.AutoSize = True
        Me.PhCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhCk.Location = New System.Drawing.Point(11, 116)
        Me.PhCk.Name = "PhCk"
        Me.PhCk.Size = New System.Drawing.Size(120, 19)
        Me.PhCk.TabIndex = 5
        Me.PhCk.TabStop = False
        Me.PhCk.Tag = "Select the field to search in."
        Me.PhCk.Text = "&5 Phone Number"
        Me.PhCk.UseVisualStyleBackColor = True
        '
        'PostCk
        '
        Me.PostCk.AutoSize = True
        Me.PostCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PostCk.Location = New System.Drawing.Point(11, 96)
        Me.PostCk.Name = "PostCk"
        Me.PostCk.Size = New System.Drawing.Size(92, 19)
        Me.PostCk.TabIndex = 4
        Me.PostCk.TabStop = False
        Me.PostCk.Tag = "Select the field to search in."
        Me.PostCk.Text = "&4 Post Code"
        Me.PostCk.UseVisualStyleBackColor = True
        '
        'cityCk
        '
        Me.cityCk.AutoSize = True
        Me.cityCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cityCk.Location = New System.Drawing.Point(11, 76)
        Me.cityCk.Name = "cityCk"
        Me.cityCk.Size = New System.Drawing.Size(92, 19)
        Me.cityCk.TabIndex = 3
        Me.cityCk.TabStop = False
        Me.cityCk.Tag = "Select the field to search in."
        Me.cityCk.Text = "&3 City / State"
        Me.cityCk.UseVisualStyleBackColor = True
        '
        'AddCk
        '
        Me.AddCk.AutoSize = True
        Me.AddCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddCk.Location = New System.Drawing.Point(11, 56)
        Me.AddCk.Name = "AddCk"
        Me.AddCk.Size = New System.Drawing.Size(80, 19)
        Me.AddCk.TabIndex = 2
        Me.AddCk.TabStop = False
        Me.AddCk.Tag = "Select the field to search in."
        Me.AddCk.Text = "&2 Address"
        Me.AddCk.UseVisualStyleBackColor = True
        '
        'NameCk
        '
        Me.NameCk.AutoSize = True
        Me.NameCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameCk.Location = New System.Drawing.Point(11, 36)
        Me.NameCk.Name = "NameCk"
        Me.NameCk.Size = New System.Drawing.Size(70, 19)
        Me.NameCk.TabIndex = 1
        Me.NameCk.TabStop = False
        Me.NameCk.Tag = "Select the field to search in."
        Me.NameCk.Text = "&1 Name"
        Me.NameCk.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.DarkGray
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Location = New System.Drawing.Point(534, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(3, 267)
        Me.Label4.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Location = New System.Drawing.Point(0, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(3, 267)
        Me.Label7.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.DarkGray
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label6.Location = New System.Drawing.Point(0, 270)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(537, 3)
        Me.Label6.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(537, 3)
        Me.Label5.TabIndex = 8
        '
        'findTextBox
        '
        Me.findTextBox.BackColor = System.Drawing.Color.White
        Me.findTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findTextBox.Location = New System.Drawing.Point(28, 45)
        Me.findTextBox.Name = "findTextBox"
        Me.findTextBox.Size = New System.Drawing.Size(191, 26)
        Me.findTextBox.TabIndex = 0
        Me.findTextBox.Tag = "Enter the text you wish to find."
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(211, 54)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Type text to find in list."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'findOkBut
        '
        Me.findOkBut.BackColor = System.Drawing.Color.LightGray
        Me.findOkBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.findOkBut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.findOkBut.FlatAppearance.BorderSize = 0
        Me.findOkBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.findOkBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.findOkBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.findOkBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findOkBut.ForeColor = System.Drawing.Color.Black
        Me.findOkBut.Image = CType(resources.GetObject("findOkBut.Image"), System.Drawing.Image)
        Me.findOkBut.Location = New System.Drawing.Point(200, 191)
        Me.findOkBut.Name = "findOkBut"
        Me.findOkBut.Size = New System.Drawing.Size(66, 63)
        Me.findOkBut.TabIndex = 7
        Me.findOkBut.Tag = "click to find in the full date base of names."
        Me.findOkBut.Text = "All &Find"
        Me.findOkBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.findOkBut.UseVisualStyleBackColor = False
        '
        'FindExitBut
        '
        Me.FindExitBut.BackColor = System.Drawing.Color.LightGray
        Me.FindExitBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FindExitBut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.FindExitBut.FlatAppearance.BorderSize = 0
        Me.FindExitBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.FindExitBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.FindExitBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FindExitBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FindExitBut.ForeColor = System.Drawing.Color.Black
        Me.FindExitBut.Image = CType(resources.GetObject("FindExitBut.Image"), System.Drawing.Image)
        Me.FindExitBut.Location = New System.Drawing.Point(16, 191)
        Me.FindExitBut.Name = "FindExitBut"
        Me.FindExitBut.Size = New System.Drawing.Size(66, 63)
        Me.FindExitBut.TabIndex = 9
        Me.FindExitBut.Tag = "Click to exit screen"
        Me.FindExitBut.Text = " E&xit"
        Me.FindExitBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.FindExitBut.UseVisualStyleBackColor = False
        '
        'PaytermCk
        '
        Me.PaytermCk.AutoSize = True
        Me.PaytermCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaytermCk.Location = New System.Drawing.Point(17, 125)
        Me.PaytermCk.Name = "PaytermCk"
        Me.PaytermCk.Size = New System.Drawing.Size(119, 19)
        Me.PaytermCk.TabIndex = 3
        Me.PaytermCk.TabStop = False
        Me.PaytermCk.Tag = "Select theTerm field to search in."
        Me.PaytermCk.Text = "Find by pay Ter&m"
        Me.PaytermCk.UseVisualStyleBackColor = True
        '
        'paytypeCk
        '
        Me.paytypeCk.AutoSize = True
        Me.paytypeCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paytypeCk.Location = New System.Drawing.Point(17, 155)
        Me.paytypeCk.Name = "paytypeCk"
        Me.paytypeCk.Size = New System.Drawing.Size(116, 19)
        Me.paytypeCk.TabIndex = 5
        Me.paytypeCk.TabStop = False
        Me.paytypeCk.Tag = "Select the Pay Type field to search in."
        Me.paytypeCk.Text = "Find by pay Type"
        Me.paytypeCk.UseVisualStyleBackColor = True
        '
        'notePanel
        '
        Me.notePanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.notePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.notePanel.Controls.Add(Me.Label16)
        Me.notePanel.Location = New System.Drawing.Point(613, 63)
        Me.notePanel.Name = "notePanel"
        Me.notePanel.Size = New System.Drawing.Size(312, 100)
        Me.notePanel.TabIndex = 74
        Me.notePanel.Visible = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Image = CType(resources.GetObject("Label16.Image"), System.Drawing.Image)
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(58, 35)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(219, 33)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = " Email Working"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'employlist
        '
        Me.employlist.Alignment = System.Windows.Forms.ListViewAlignment.[Default]
        Me.employlist.AllowColumnReorder = True
        Me.employlist.AutoArrange = False
        Me.employlist.BackColor = System.Drawing.Color.White
        Me.employlist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.employnumcol, Me.tagcol, Me.Namecol, Me.lastpayCol, Me.paytermCol, Me.typecol, Me.titleCol, Me.sexCol, Me.AddCol, Me.Emailcol, Me.araynumCol})
        Me.employlist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.employlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.employlist.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.employlist.FullRowSelect = True
        Me.employlist.GridLines = True
        Me.employlist.HideSelection = False
        Me.employlist.Location = New System.Drawing.Point(0, 54)
        Me.employlist.Margin = New System.Windows.Forms.Padding(0)
        Me.employlist.Name = "employlist"
        Me.employlist.Size = New System.Drawing.Size(955, 306)
        Me.employlist.TabIndex = 0
        Me.employlist.Tag = "To highlight more than 1 Employee, hold down the [Ctrl] key and click.  Or use th" & _
    "e Shift Key"
        Me.employlist.UseCompatibleStateImageBehavior = False
        Me.employlist.View = System.Windows.Forms.View.Details
        Me.employlist.VirtualMode = True
        '
        'employnumcol
        '
        Me.employnumcol.Text = " No."
        Me.employnumcol.Width = 40
        '
        'tagcol
        '
        Me.tagcol.Text = " Pay"
        Me.tagcol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tagcol.Width = 40
        '
        'Namecol
        '
        Me.Namecol.Text = "*      Name / First "
        Me.Namecol.Width = 190
        '
        'lastpayCol
        '
        Me.lastpayCol.Text = "   Last Pay - Since"
        Me.lastpayCol.Width = 110
        '
        'paytermCol
        '
        Me.paytermCol.Text = "PayTerm"
        Me.paytermCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.paytermCol.Width = 90
        '
        'typecol
        '
        Me.typecol.Text = "Employed"
        Me.typecol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.typecol.Width = 90
        '
        'titleCol
        '
        Me.titleCol.Text = "           Title"
        Me.titleCol.Width = 200
        '
        'sexCol
        '
        Me.sexCol.Text = "Sex"
        Me.sexCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.sexCol.Width = 40
        '
        'AddCol
        '
        Me.AddCol.Text = "                     Address "
        Me.AddCol.Width = 461
        '
        'Emailcol
        '
        Me.Emailcol.Text = "         Email Address"
        Me.Emailcol.Width = 359
        '
        'araynumCol
        '
        Me.araynumCol.Text = "Item No"
        Me.araynumCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'tabPanel
        '
        Me.tabPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.tabPanel.Controls.Add(Me.tablinehidelabel)
        Me.tabPanel.Controls.Add(Me.Label39)
        Me.tabPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabPanel.Location = New System.Drawing.Point(0, 44)
        Me.tabPanel.Name = "tabPanel"
        Me.tabPanel.Size = New System.Drawing.Size(1008, 10)
        Me.tabPanel.TabIndex = 76
        '
        'tablinehidelabel
        '
        Me.tablinehidelabel.Location = New System.Drawing.Point(3, 0)
        Me.tablinehidelabel.Name = "tablinehidelabel"
        Me.tablinehidelabel.Size = New System.Drawing.Size(104, 1)
        Me.tablinehidelabel.TabIndex = 1
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.White
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label39.Location = New System.Drawing.Point(0, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(1008, 1)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "Label39"
        '
        'DoPayPanel
        '
        Me.DoPayPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.DoPayPanel.Controls.Add(Me.Labelleave)
        Me.DoPayPanel.Controls.Add(Me.Label45)
        Me.DoPayPanel.Controls.Add(Me.Labelbulk)
        Me.DoPayPanel.Controls.Add(Me.Label44)
        Me.DoPayPanel.Controls.Add(Me.noPayBut)
        Me.DoPayPanel.Controls.Add(Me.DoPaysBut)
        Me.DoPayPanel.Controls.Add(Me.PrintPaysBut)
        Me.DoPayPanel.Controls.Add(Me.Label20)
        Me.DoPayPanel.Controls.Add(Me.LabelTax)
        Me.DoPayPanel.Controls.Add(Me.Label42)
        Me.DoPayPanel.Controls.Add(Me.LabelGross)
        Me.DoPayPanel.Controls.Add(Me.Label40)
        Me.DoPayPanel.Controls.Add(Me.LabelAllow)
        Me.DoPayPanel.Controls.Add(Me.Label38)
        Me.DoPayPanel.Controls.Add(Me.LabelSuper)
        Me.DoPayPanel.Controls.Add(Me.Label36)
        Me.DoPayPanel.Controls.Add(Me.LabelLoad)
        Me.DoPayPanel.Controls.Add(Me.Label29)
        Me.DoPayPanel.Controls.Add(Me.LabelBase)
        Me.DoPayPanel.Controls.Add(Me.Label26)
        Me.DoPayPanel.Controls.Add(Me.Labelx2)
        Me.DoPayPanel.Controls.Add(Me.Label24)
        Me.DoPayPanel.Controls.Add(Me.Labelhours)
        Me.DoPayPanel.Controls.Add(Me.Label22)
        Me.DoPayPanel.Controls.Add(Me.Labelx1_5)
        Me.DoPayPanel.Controls.Add(Me.Label19)
        Me.DoPayPanel.Controls.Add(Me.payExitBut)
        Me.DoPayPanel.Controls.Add(Me.Label17)
        Me.DoPayPanel.Controls.Add(Me.Label18)
        Me.DoPayPanel.Controls.Add(Me.Label13)
        Me.DoPayPanel.Controls.Add(Me.Label14)
        Me.DoPayPanel.Location = New System.Drawing.Point(612, 321)
        Me.DoPayPanel.Name = "DoPayPanel"
        Me.DoPayPanel.Size = New System.Drawing.Size(486, 385)
        Me.DoPayPanel.TabIndex = 0
        Me.DoPayPanel.Visible = False
        '
        'Labelleave
        '
        Me.Labelleave.BackColor = System.Drawing.Color.Honeydew
        Me.Labelleave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelleave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Labelleave.Location = New System.Drawing.Point(363, 347)
        Me.Labelleave.Margin = New System.Windows.Forms.Padding(3)
        Me.Labelleave.Name = "Labelleave"
        Me.Labelleave.Size = New System.Drawing.Size(93, 22)
        Me.Labelleave.TabIndex = 297
        Me.Labelleave.Tag = ""
        Me.Labelleave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(41, 345)
        Me.Label45.Margin = New System.Windows.Forms.Padding(3)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(330, 22)
        Me.Label45.TabIndex = 296
        Me.Label45.Tag = ""
        Me.Label45.Text = "Last Pay Run Leave Accrual Total ( Not this pay run )"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Labelbulk
        '
        Me.Labelbulk.BackColor = System.Drawing.Color.Honeydew
        Me.Labelbulk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelbulk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Labelbulk.Location = New System.Drawing.Point(200, 247)
        Me.Labelbulk.Margin = New System.Windows.Forms.Padding(3)
        Me.Labelbulk.Name = "Labelbulk"
        Me.Labelbulk.Size = New System.Drawing.Size(118, 22)
        Me.Labelbulk.TabIndex = 295
        Me.Labelbulk.Tag = ""
        Me.Labelbulk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(49, 246)
        Me.Label44.Margin = New System.Windows.Forms.Padding(3)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(162, 22)
        Me.Label44.TabIndex = 294
        Me.Label44.Tag = ""
        Me.Label44.Text = "Total Lump Sums"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'noPayBut
        '
        Me.noPayBut.BackColor = System.Drawing.Color.Transparent
        Me.noPayBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.noPayBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.noPayBut.FlatAppearance.BorderSize = 0
        Me.noPayBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.noPayBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.noPayBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.noPayBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noPayBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.noPayBut.Image = CType(resources.GetObject("noPayBut.Image"), System.Drawing.Image)
        Me.noPayBut.Location = New System.Drawing.Point(334, 129)
        Me.noPayBut.Name = "noPayBut"
        Me.noPayBut.Size = New System.Drawing.Size(121, 57)
        Me.noPayBut.TabIndex = 1
        Me.noPayBut.Tag = "Commit Pay but don't send payment through to creditors when re-doing deleted pays" & _
    "."
        Me.noPayBut.Text = "Commit && No Pay"
        Me.noPayBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.noPayBut.UseVisualStyleBackColor = False
        '
        'DoPaysBut
        '
        Me.DoPaysBut.BackColor = System.Drawing.Color.Transparent
        Me.DoPaysBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DoPaysBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.DoPaysBut.FlatAppearance.BorderSize = 0
        Me.DoPaysBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.DoPaysBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.DoPaysBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DoPaysBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DoPaysBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DoPaysBut.Image = CType(resources.GetObject("DoPaysBut.Image"), System.Drawing.Image)
        Me.DoPaysBut.Location = New System.Drawing.Point(333, 57)
        Me.DoPaysBut.Name = "DoPaysBut"
        Me.DoPaysBut.Size = New System.Drawing.Size(121, 57)
        Me.DoPaysBut.TabIndex = 0
        Me.DoPaysBut.Tag = "Click to Commit Payrun to creditors and do pays "
        Me.DoPaysBut.Text = "Commit Payrun"
        Me.DoPaysBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.DoPaysBut.UseVisualStyleBackColor = False
        '
        'PrintPaysBut
        '
        Me.PrintPaysBut.BackColor = System.Drawing.Color.Transparent
        Me.PrintPaysBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PrintPaysBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.PrintPaysBut.FlatAppearance.BorderSize = 0
        Me.PrintPaysBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.PrintPaysBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.PrintPaysBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrintPaysBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintPaysBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PrintPaysBut.Image = CType(resources.GetObject("PrintPaysBut.Image"), System.Drawing.Image)
        Me.PrintPaysBut.Location = New System.Drawing.Point(334, 201)
        Me.PrintPaysBut.Name = "PrintPaysBut"
        Me.PrintPaysBut.Size = New System.Drawing.Size(121, 57)
        Me.PrintPaysBut.TabIndex = 2
        Me.PrintPaysBut.Tag = "Click to Print Pay Run Totals."
        Me.PrintPaysBut.Text = "Print Totals"
        Me.PrintPaysBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PrintPaysBut.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Honeydew
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(37, 15)
        Me.Label20.Margin = New System.Windows.Forms.Padding(3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(418, 25)
        Me.Label20.TabIndex = 290
        Me.Label20.Tag = ""
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTax
        '
        Me.LabelTax.BackColor = System.Drawing.Color.Honeydew
        Me.LabelTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelTax.Location = New System.Drawing.Point(200, 309)
        Me.LabelTax.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelTax.Name = "LabelTax"
        Me.LabelTax.Size = New System.Drawing.Size(118, 22)
        Me.LabelTax.TabIndex = 289
        Me.LabelTax.Tag = ""
        Me.LabelTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(47, 308)
        Me.Label42.Margin = New System.Windows.Forms.Padding(3)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(162, 22)
        Me.Label42.TabIndex = 288
        Me.Label42.Tag = ""
        Me.Label42.Text = "Gross Tax Payable"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelGross
        '
        Me.LabelGross.BackColor = System.Drawing.Color.Honeydew
        Me.LabelGross.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGross.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelGross.Location = New System.Drawing.Point(200, 279)
        Me.LabelGross.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelGross.Name = "LabelGross"
        Me.LabelGross.Size = New System.Drawing.Size(118, 22)
        Me.LabelGross.TabIndex = 287
        Me.LabelGross.Tag = ""
        Me.LabelGross.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(47, 278)
        Me.Label40.Margin = New System.Windows.Forms.Padding(3)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(162, 22)
        Me.Label40.TabIndex = 286
        Me.Label40.Tag = ""
        Me.Label40.Text = "Total Gross Pays"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelAllow
        '
        Me.LabelAllow.BackColor = System.Drawing.Color.Honeydew
        Me.LabelAllow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAllow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelAllow.Location = New System.Drawing.Point(200, 221)
        Me.LabelAllow.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelAllow.Name = "LabelAllow"
        Me.LabelAllow.Size = New System.Drawing.Size(118, 22)
        Me.LabelAllow.TabIndex = 285
        Me.LabelAllow.Tag = ""
        Me.LabelAllow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(47, 220)
        Me.Label38.Margin = New System.Windows.Forms.Padding(3)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(162, 22)
        Me.Label38.TabIndex = 284
        Me.Label38.Tag = ""
        Me.Label38.Text = "Total Allowances  "
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelSuper
        '
        Me.LabelSuper.BackColor = System.Drawing.Color.Honeydew
        Me.LabelSuper.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSuper.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelSuper.Location = New System.Drawing.Point(200, 195)
        Me.LabelSuper.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelSuper.Name = "LabelSuper"
        Me.LabelSuper.Size = New System.Drawing.Size(118, 22)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
