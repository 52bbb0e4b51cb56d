Namespace Ledger
Partial Class listForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(listForm))
        Me.Listall = New System.Windows.Forms.ListView()
        Me.recnumCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.datecol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.catCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.NameCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Statedate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.invcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ChqCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.bulkdepCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BkCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AmtCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TaxCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PerCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.OrdCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DepRmitCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.creCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.acctCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.desCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.bknameCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.bkbranchCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.actnamCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.findPanel = New System.Windows.Forms.Panel()
        Me.monCombo = New System.Windows.Forms.ComboBox()
        Me.PayDatebox = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.paydateCk = New System.Windows.Forms.CheckBox()
        Me.createCombo = New System.Windows.Forms.ComboBox()
        Me.payTypeCombo = New System.Windows.Forms.ComboBox()
        Me.SubFindBut = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.bulkdepCk = New System.Windows.Forms.CheckBox()
        Me.untickBut = New System.Windows.Forms.Button()
        Me.tickBut = New System.Windows.Forms.Button()
        Me.findsavebut = New System.Windows.Forms.Button()
        Me.NameCk = New System.Windows.Forms.CheckBox()
        Me.BranchCk = New System.Windows.Forms.CheckBox()
        Me.AccNamCk = New System.Windows.Forms.CheckBox()
        Me.bknamCk = New System.Windows.Forms.CheckBox()
        Me.DepositCk = New System.Windows.Forms.CheckBox()
        Me.RemitCk = New System.Windows.Forms.CheckBox()
        Me.OrderCk = New System.Windows.Forms.CheckBox()
        Me.DesCk = New System.Windows.Forms.CheckBox()
        Me.chekCk = New System.Windows.Forms.CheckBox()
        Me.InvoiceCk = New System.Windows.Forms.CheckBox()
        Me.AcctCk = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.findTextBox = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.findOkBut = New System.Windows.Forms.Button()
        Me.FindExitBut = New System.Windows.Forms.Button()
        Me.PaytypeCk = New System.Windows.Forms.CheckBox()
        Me.CreateDateCk = New System.Windows.Forms.CheckBox()
        Me.RecOpt = New System.Windows.Forms.RadioButton()
        Me.unOpt = New System.Windows.Forms.RadioButton()
        Me.allOpt = New System.Windows.Forms.RadioButton()
        Me.multiChangePanel = New System.Windows.Forms.Panel()
        Me.collateBut = New System.Windows.Forms.Button()
        Me.chBulkBut = New System.Windows.Forms.Button()
        Me.retInvBut = New System.Windows.Forms.Button()
        Me.RetCredBut = New System.Windows.Forms.Button()
        Me.multiSDLabel = New System.Windows.Forms.Label()
        Me.multiOkBut = New System.Windows.Forms.Button()
        Me.MultiDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.multiMoveBut = New System.Windows.Forms.Button()
        Me.multiCatChangeBut = New System.Windows.Forms.Button()
        Me.multiStatementDateBut = New System.Windows.Forms.Button()
        Me.multiBankChangeBut = New System.Windows.Forms.Button()
        Me.exitMultiBut = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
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
        Me.openSBarBut = New System.Windows.Forms.Button()
        Me.movePanel = New System.Windows.Forms.Panel()
        Me.datetodaybut = New System.Windows.Forms.Button()
        Me.dateydnbut = New System.Windows.Forms.Button()
        Me.dateyupbut = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.moveokbut = New System.Windows.Forms.Button()
        Me.moveexitbut = New System.Windows.Forms.Button()
        Me.movednbut = New System.Windows.Forms.Button()
        Me.moveupbut = New System.Windows.Forms.Button()
        Me.moveLabel = New System.Windows.Forms.Label()
        Me.deposlistpanel = New System.Windows.Forms.Panel()
        Me.olddepositbut = New System.Windows.Forms.Button()
        Me.okdepbut = New System.Windows.Forms.Button()
        Me.exitdepbut = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.deposlist = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.toppanel = New System.Windows.Forms.Panel()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.topdatePanel = New System.Windows.Forms.Panel()
        Me.dateMdnbut = New System.Windows.Forms.Button()
        Me.dateMupbut = New System.Windows.Forms.Button()
        Me.datelabel = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.YupBut = New System.Windows.Forms.Button()
        Me.YdnBut = New System.Windows.Forms.Button()
        Me.YearLabel = New System.Windows.Forms.Label()
        Me.statedatePanel = New System.Windows.Forms.Panel()
        Me.StatementDateBox2 = New System.Windows.Forms.TextBox()
        Me.listDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.toplabel = New System.Windows.Forms.Label()
        Me.totalPanel = New System.Windows.Forms.Panel()
        Me.recLabel = New System.Windows.Forms.Label()
        Me.balPanel = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.bankbalLabel = New System.Windows.Forms.Label()
        Me.refreshBut = New System.Windows.Forms.Button()
        Me.changebalbut = New System.Windows.Forms.Button()
        Me.taggedbut = New System.Windows.Forms.Button()
        Me.nottagbut = New System.Windows.Forms.Button()
        Me.banktotLabel = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.taxLabel = New System.Windows.Forms.Label()
        Me.perLabel = New System.Windows.Forms.Label()
        Me.totLabel = New System.Windows.Forms.Label()
        Me.bkLabel = New System.Windows.Forms.Label()
        Me.depostotPanel = New System.Windows.Forms.Panel()
        Me.dRefreshBut = New System.Windows.Forms.Button()
        Me.OtherCK = New System.Windows.Forms.CheckBox()
        Me.ChequeCK = New System.Windows.Forms.CheckBox()
        Me.CashCK = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.depostotlabel = New System.Windows.Forms.Label()
        Me.othertotlabel = New System.Windows.Forms.Label()
        Me.ChequetotLabel = New System.Windows.Forms.Label()
        Me.cashtotLabel = New System.Windows.Forms.Label()
        Me.deposPanel = New System.Windows.Forms.Panel()
        Me.PrtResetbut = New System.Windows.Forms.Button()
        Me.invbut2 = New System.Windows.Forms.Button()
        Me.olddeposbut = New System.Windows.Forms.Button()
        Me.printslipBut = New System.Windows.Forms.Button()
        Me.undeletebut2 = New System.Windows.Forms.Button()
        Me.deletebut2 = New System.Windows.Forms.Button()
        Me.changebut2 = New System.Windows.Forms.Button()
        Me.addbut2 = New System.Windows.Forms.Button()
        Me.exitbut2 = New System.Windows.Forms.Button()
        Me.listPanel = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.move2But = New System.Windows.Forms.Button()
        Me.reconcileBut = New System.Windows.Forms.Button()
        Me.graphbut = New System.Windows.Forms.Button()
        Me.invbut = New System.Windows.Forms.Button()
        Me.findBut = New System.Windows.Forms.Button()
        Me.spreadbutList = New System.Windows.Forms.Button()
        Me.printBut = New System.Windows.Forms.Button()
        Me.undeletebut = New System.Windows.Forms.Button()
        Me.deletebut = New System.Windows.Forms.Button()
        Me.multiChangebut = New System.Windows.Forms.Button()
        Me.changebut = New System.Windows.Forms.Button()
        Me.addbut = New System.Windows.Forms.Button()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.chokbut = New System.Windows.Forms.Button()
        Me.exitchbut = New System.Windows.Forms.Button()
        Me.botpanel = New System.Windows.Forms.Panel()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.AmountCk = New System.Windows.Forms.CheckBox()
        Me.findPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.multiChangePanel.SuspendLayout()
        Me.scrollPanel.SuspendLayout()
        Me.movePanel.SuspendLayout()
        Me.deposlistpanel.SuspendLayout()
        Me.toppanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.topdatePanel.SuspendLayout()
        Me.statedatePanel.SuspendLayout()
        Me.totalPanel.SuspendLayout()
        Me.balPanel.SuspendLayout()
        Me.depostotPanel.SuspendLayout()
        Me.deposPanel.SuspendLayout()
        Me.listPanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Listall
        '
        Me.Listall.Alignment = System.Windows.Forms.ListViewAlignment.Default
        Me.Listall.AllowColumnReorder = True
        Me.Listall.AutoArrange = False
        Me.Listall.BackColor = System.Drawing.SystemColors.Control
        Me.Listall.BackgroundImageTiled = True
        Me.Listall.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.recnumCol, Me.datecol, Me.catCol, Me.NameCol, Me.Statedate, Me.invcol, Me.ChqCol, Me.bulkdepCol, Me.BkCol, Me.AmtCol, Me.TaxCol, Me.PerCol, Me.OrdCol, Me.DepRmitCol, Me.creCol, Me.acctCol, Me.desCol, Me.bknameCol, Me.bkbranchCol, Me.actnamCol})
        Me.Listall.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Listall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Listall.ForeColor = System.Drawing.Color.Black
        Me.Listall.FullRowSelect = True
        Me.Listall.GridLines = True
        Me.Listall.HideSelection = False
        Me.Listall.Location = New System.Drawing.Point(0, 49)
        Me.Listall.Margin = New System.Windows.Forms.Padding(0)
        Me.Listall.Name = "Listall"
        Me.Listall.Size = New System.Drawing.Size(1158, 360)
        Me.Listall.TabIndex = 0
        Me.Listall.Tag = "To highlight more than 1 part, hold down the [Ctrl] key and click.    To Sort lis" & _
    "t click on the column header.   Just drag column at top to move column.      "
        Me.Listall.UseCompatibleStateImageBehavior = False
        Me.Listall.View = System.Windows.Forms.View.Details
        Me.Listall.VirtualMode = True
        '
        'recnumCol
        '
        Me.recnumCol.Text = " Record No."
        Me.recnumCol.Width = 4
        '
        'datecol
        '
        Me.datecol.Text = "M-D"
        Me.datecol.Width = 45
        '
        'catCol
        '
        Me.catCol.Text = "         Category"
        Me.catCol.Width = 145
        '
        'NameCol
        '
        Me.NameCol.Text = "                     Name"
        Me.NameCol.Width = 178
        '
        'Statedate
        '
        Me.Statedate.Text = "Statement"
        Me.Statedate.Width = 80
        '
        'invcol
        '
        Me.invcol.Text = "     Invoice"
        Me.invcol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.invcol.Width = 90
        '
        'ChqCol
        '
        Me.ChqCol.Text = "Cheque No"
        Me.ChqCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ChqCol.Width = 84
        '
        'bulkdepCol
        '
        Me.bulkdepCol.Text = "Bulk/Dep"
        Me.bulkdepCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.bulkdepCol.Width = 88
        '
        'BkCol
        '
        Me.BkCol.Text = "Bank"
        Me.BkCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.BkCol.Width = 49
        '
        'AmtCol
        '
        Me.AmtCol.Text = " Amount   "
        Me.AmtCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AmtCol.Width = 88
        '
        'TaxCol
        '
        Me.TaxCol.Text = " Tax    "
        Me.TaxCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TaxCol.Width = 74
        '
        'PerCol
        '
        Me.PerCol.Text = "Personal"
        Me.PerCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PerCol.Width = 74
        '
        'OrdCol
        '
        Me.OrdCol.Text = "   Order No"
        Me.OrdCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.OrdCol.Width = 96
        '
        'DepRmitCol
        '
        Me.DepRmitCol.Text = "Dp / Rmit"
        Me.DepRmitCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DepRmitCol.Width = 72
        '
        'creCol
        '
        Me.creCol.Text = "Created"
        Me.creCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.creCol.Width = 64
        '
        'acctCol
        '
        Me.acctCol.Text = "Account"
        Me.acctCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.acctCol.Width = 64
        '
        'desCol
        '
        Me.desCol.Text = "Description #=multi paid as 1"
        Me.desCol.Width = 177
        '
        'bknameCol
        '
        Me.bknameCol.Text = "    Bank Name"
        Me.bknameCol.Width = 120
        '
        'bkbranchCol
        '
        Me.bkbranchCol.Text = "           Bank Branch"
        Me.bkbranchCol.Width = 180
        '
        'actnamCol
        '
        Me.actnamCol.Text = "        Account Name"
        Me.actnamCol.Width = 180
        '
        'findPanel
        '
        Me.findPanel.BackColor = System.Drawing.Color.LightGray
        Me.findPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.findPanel.Controls.Add(Me.monCombo)
        Me.findPanel.Controls.Add(Me.PayDatebox)
        Me.findPanel.Controls.Add(Me.Label4)
        Me.findPanel.Controls.Add(Me.paydateCk)
        Me.findPanel.Controls.Add(Me.createCombo)
        Me.findPanel.Controls.Add(Me.payTypeCombo)
        Me.findPanel.Controls.Add(Me.SubFindBut)
        Me.findPanel.Controls.Add(Me.GroupBox1)
        Me.findPanel.Controls.Add(Me.Label8)
        Me.findPanel.Controls.Add(Me.Label10)
        Me.findPanel.Controls.Add(Me.Label11)
        Me.findPanel.Controls.Add(Me.Label12)
        Me.findPanel.Controls.Add(Me.findTextBox)
        Me.findPanel.Controls.Add(Me.Label18)
        Me.findPanel.Controls.Add(Me.findOkBut)
        Me.findPanel.Controls.Add(Me.FindExitBut)
        Me.findPanel.Controls.Add(Me.PaytypeCk)
        Me.findPanel.Controls.Add(Me.CreateDateCk)
        Me.findPanel.Controls.Add(Me.RecOpt)
        Me.findPanel.Controls.Add(Me.unOpt)
        Me.findPanel.Controls.Add(Me.allOpt)
        Me.findPanel.Location = New System.Drawing.Point(632, 130)
        Me.findPanel.Name = "findPanel"
        Me.findPanel.Size = New System.Drawing.Size(535, 308)
        Me.findPanel.TabIndex = 20
        Me.findPanel.Visible = False
        '
        'monCombo
        '
        Me.monCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.monCombo.Enabled = False
        Me.monCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.monCombo.FormattingEnabled = True
        Me.monCombo.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.monCombo.Location = New System.Drawing.Point(170, 150)
        Me.monCombo.Name = "monCombo"
        Me.monCombo.Size = New System.Drawing.Size(53, 24)
        Me.monCombo.TabIndex = 276
        Me.monCombo.Tag = "Set how to find by type."
        '
        'PayDatebox
        '
        Me.PayDatebox.Enabled = False
        Me.PayDatebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayDatebox.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayDatebox.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.PayDatebox.Location = New System.Drawing.Point(187, 88)
        Me.PayDatebox.Name = "PayDatebox"
        Me.PayDatebox.Size = New System.Drawing.Size(107, 22)
        Me.PayDatebox.TabIndex = 2
        Me.PayDatebox.Tag = "Date of next due Pay Run"
        '
        'Label4
        '
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.Location = New System.Drawing.Point(263, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 26)
        Me.Label4.TabIndex = 275
        '
        'paydateCk
        '
        Me.paydateCk.AutoSize = True
        Me.paydateCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paydateCk.Location = New System.Drawing.Point(17, 90)
        Me.paydateCk.Name = "paydateCk"
        Me.paydateCk.Size = New System.Drawing.Size(164, 19)
        Me.paydateCk.TabIndex = 1
        Me.paydateCk.TabStop = False
        Me.paydateCk.Tag = "Select the next pays on this date."
        Me.paydateCk.Text = "Only with &Statement date "
        Me.paydateCk.UseVisualStyleBackColor = True
        '
        'createCombo
        '
        Me.createCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.createCombo.Enabled = False
        Me.createCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.createCombo.FormattingEnabled = True
        Me.createCombo.Location = New System.Drawing.Point(228, 150)
        Me.createCombo.Name = "createCombo"
        Me.createCombo.Size = New System.Drawing.Size(67, 24)
        Me.createCombo.TabIndex = 6
        Me.createCombo.Tag = "Set how to find by type."
        '
        'payTypeCombo
        '
        Me.payTypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.payTypeCombo.Enabled = False
        Me.payTypeCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.payTypeCombo.FormattingEnabled = True
        Me.payTypeCombo.Items.AddRange(New Object() {"CASH", "CHEQUE", "CARD", "DDEPOSIT", "EFTPOS", "BPAY", "AFTERPAY", "FLOAT", "PAYPAL"})
        Me.payTypeCombo.Location = New System.Drawing.Point(170, 118)
        Me.payTypeCombo.Name = "payTypeCombo"
        Me.payTypeCombo.Size = New System.Drawing.Size(125, 24)
        Me.payTypeCombo.TabIndex = 4
        Me.payTypeCombo.Tag = "Select the pay term."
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
        Me.SubFindBut.Location = New System.Drawing.Point(113, 229)
        Me.SubFindBut.Name = "SubFindBut"
        Me.SubFindBut.Size = New System.Drawing.Size(83, 57)
        Me.SubFindBut.TabIndex = 8
        Me.SubFindBut.Tag = "Click to find in the current list only."
        Me.SubFindBut.Text = "&List Find"
        Me.SubFindBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.SubFindBut.UseVisualStyleBackColor = False
        Me.SubFindBut.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.AmountCk)
        Me.GroupBox1.Controls.Add(Me.bulkdepCk)
        Me.GroupBox1.Controls.Add(Me.untickBut)
        Me.GroupBox1.Controls.Add(Me.tickBut)
        Me.GroupBox1.Controls.Add(Me.findsavebut)
        Me.GroupBox1.Controls.Add(Me.NameCk)
        Me.GroupBox1.Controls.Add(Me.BranchCk)
        Me.GroupBox1.Controls.Add(Me.AccNamCk)
        Me.GroupBox1.Controls.Add(Me.bknamCk)
        Me.GroupBox1.Controls.Add(Me.DepositCk)
        Me.GroupBox1.Controls.Add(Me.RemitCk)
        Me.GroupBox1.Controls.Add(Me.OrderCk)
        Me.GroupBox1.Controls.Add(Me.DesCk)
        Me.GroupBox1.Controls.Add(Me.chekCk)
        Me.GroupBox1.Controls.Add(Me.InvoiceCk)
        Me.GroupBox1.Controls.Add(Me.AcctCk)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(306, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(214, 280)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search only in fields selected."
        '
        'bulkdepCk
        '
        Me.bulkdepCk.AutoSize = True
        Me.bulkdepCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bulkdepCk.Location = New System.Drawing.Point(11, 135)
        Me.bulkdepCk.Name = "bulkdepCk"
        Me.bulkdepCk.Size = New System.Drawing.Size(137, 19)
        Me.bulkdepCk.TabIndex = 13
        Me.bulkdepCk.TabStop = False
        Me.bulkdepCk.Tag = "Select the field to search in."
        Me.bulkdepCk.Text = "&6 Bulk Dep. Number"
        Me.bulkdepCk.UseVisualStyleBackColor = True
        '
        'untickBut
        '
        Me.untickBut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.untickBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.untickBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.untickBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.untickBut.Location = New System.Drawing.Point(144, 58)
        Me.untickBut.Name = "untickBut"
        Me.untickBut.Size = New System.Drawing.Size(57, 36)
        Me.untickBut.TabIndex = 12
        Me.untickBut.TabStop = False
        Me.untickBut.Tag = "Click to save the setups on this panel."
        Me.untickBut.Text = "&Untick"
        Me.untickBut.UseVisualStyleBackColor = True
        '
        'tickBut
        '
        Me.tickBut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.tickBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.tickBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tickBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tickBut.Location = New System.Drawing.Point(144, 18)
        Me.tickBut.Name = "tickBut"
        Me.tickBut.Size = New System.Drawing.Size(57, 36)
        Me.tickBut.TabIndex = 11
        Me.tickBut.TabStop = False
        Me.tickBut.Tag = "Click to save the setups on this panel."
        Me.tickBut.Text = "Tick &All"
        Me.tickBut.UseVisualStyleBackColor = True
        '
        'findsavebut
        '
        Me.findsavebut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.findsavebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.findsavebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.findsavebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findsavebut.Location = New System.Drawing.Point(144, 98)
        Me.findsavebut.Name = "findsavebut"
        Me.findsavebut.Size = New System.Drawing.Size(57, 36)
        Me.findsavebut.TabIndex = 0
        Me.findsavebut.TabStop = False
        Me.findsavebut.Tag = "Click to save the setups on this panel."
        Me.findsavebut.Text = "&Save"
        Me.findsavebut.UseVisualStyleBackColor = True
        '
        'NameCk
        '
        Me.NameCk.AutoSize = True
        Me.NameCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameCk.Location = New System.Drawing.Point(11, 35)
        Me.NameCk.Name = "NameCk"
        Me.NameCk.Size = New System.Drawing.Size(70, 19)
        Me.NameCk.TabIndex = 0
        Me.NameCk.TabStop = False
        Me.NameCk.Tag = "Select the field to search in."
        Me.NameCk.Text = "&1 Name"
        Me.NameCk.UseVisualStyleBackColor = True
        '
        'BranchCk
        '
        Me.BranchCk.AutoSize = True
        Me.BranchCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BranchCk.Location = New System.Drawing.Point(11, 235)
        Me.BranchCk.Name = "BranchCk"
        Me.BranchCk.Size = New System.Drawing.Size(177, 19)
        Me.BranchCk.TabIndex = 9
        Me.BranchCk.TabStop = False
        Me.BranchCk.Tag = "Select the field to search in."
        Me.BranchCk.Text = "&Bank Branch / Card Ex Date"
        Me.BranchCk.UseVisualStyleBackColor = True
        '
        'AccNamCk
        '
        Me.AccNamCk.AutoSize = True
        Me.AccNamCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AccNamCk.Location = New System.Drawing.Point(11, 215)
        Me.AccNamCk.Name = "AccNamCk"
        Me.AccNamCk.Size = New System.Drawing.Size(198, 19)
        Me.AccNamCk.TabIndex = 8
        Me.AccNamCk.TabStop = False
        Me.AccNamCk.Tag = "Select the field to search in."
        Me.AccNamCk.Text = "&Account Name / Name on Card "
        Me.AccNamCk.UseVisualStyleBackColor = True
        '
        'bknamCk
        '
        Me.bknamCk.AutoSize = True
        Me.bknamCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bknamCk.Location = New System.Drawing.Point(11, 195)
        Me.bknamCk.Name = "bknamCk"
        Me.bknamCk.Size = New System.Drawing.Size(184, 19)
        Me.bknamCk.TabIndex = 7
        Me.bknamCk.TabStop = False
        Me.bknamCk.Tag = "Select the field to search in."
        Me.bknamCk.Text = "&9 Bank Name / Card Number"
        Me.bknamCk.UseVisualStyleBackColor = True
        '
        'DepositCk
        '
        Me.DepositCk.AutoSize = True
        Me.DepositCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DepositCk.Location = New System.Drawing.Point(11, 175)
        Me.DepositCk.Name = "DepositCk"
        Me.DepositCk.Size = New System.Drawing.Size(126, 19)
        Me.DepositCk.TabIndex = 6
        Me.DepositCk.TabStop = False
        Me.DepositCk.Tag = "Select the field to search in."
        Me.DepositCk.Text = "&8 Deposit Number"
        Me.DepositCk.UseVisualStyleBackColor = True
        '
        'RemitCk
        '
        Me.RemitCk.AutoSize = True
        Me.RemitCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemitCk.Location = New System.Drawing.Point(11, 155)
        Me.RemitCk.Name = "RemitCk"
        Me.RemitCk.Size = New System.Drawing.Size(144, 19)
        Me.RemitCk.TabIndex = 5
        Me.RemitCk.TabStop = False
        Me.RemitCk.Tag = "Select the field to search in."
        Me.RemitCk.Text = "&7 Remitance Number"
        Me.RemitCk.UseVisualStyleBackColor = True
        '
        'OrderCk
        '
        Me.OrderCk.AutoSize = True
        Me.OrderCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrderCk.Location = New System.Drawing.Point(11, 115)
        Me.OrderCk.Name = "OrderCk"
        Me.OrderCk.Size = New System.Drawing.Size(115, 19)
        Me.OrderCk.TabIndex = 4
        Me.OrderCk.TabStop = False
        Me.OrderCk.Tag = "Select the field to search in."
        Me.OrderCk.Text = "&5 Order Number"
        Me.OrderCk.UseVisualStyleBackColor = True
        '
        'DesCk
        '
        Me.DesCk.AutoSize = True
        Me.DesCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DesCk.Location = New System.Drawing.Point(11, 95)
        Me.DesCk.Name = "DesCk"
        Me.DesCk.Size = New System.Drawing.Size(98, 19)
        Me.DesCk.TabIndex = 3
        Me.DesCk.TabStop = False
        Me.DesCk.Tag = "Select the field to search in."
        Me.DesCk.Text = "&4 Description"
        Me.DesCk.UseVisualStyleBackColor = True
        '
        'chekCk
        '
        Me.chekCk.AutoSize = True
        Me.chekCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chekCk.Location = New System.Drawing.Point(11, 75)
        Me.chekCk.Name = "chekCk"
        Me.chekCk.Size = New System.Drawing.Size(127, 19)
        Me.chekCk.TabIndex = 2
        Me.chekCk.TabStop = False
        Me.chekCk.Tag = "Select the field to search in."
        Me.chekCk.Text = "&3 Cheque Number"
        Me.chekCk.UseVisualStyleBackColor = True
        '
        'InvoiceCk
        '
        Me.InvoiceCk.AutoSize = True
        Me.InvoiceCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvoiceCk.Location = New System.Drawing.Point(11, 55)
        Me.InvoiceCk.Name = "InvoiceCk"
        Me.InvoiceCk.Size = New System.Drawing.Size(122, 19)
        Me.InvoiceCk.TabIndex = 1
        Me.InvoiceCk.TabStop = False
        Me.InvoiceCk.Tag = "Select the field to search in."
        Me.InvoiceCk.Text = "&2 Invoice Number"
        Me.InvoiceCk.UseVisualStyleBackColor = True
        '
        'AcctCk
        '
        Me.AcctCk.AutoSize = True
        Me.AcctCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AcctCk.Location = New System.Drawing.Point(11, 16)
        Me.AcctCk.Name = "AcctCk"
        Me.AcctCk.Size = New System.Drawing.Size(127, 19)
        Me.AcctCk.TabIndex = 10
        Me.AcctCk.TabStop = False
        Me.AcctCk.Tag = "Select the field to search in."
        Me.AcctCk.Text = "&0 Account Number"
        Me.AcctCk.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.DarkGray
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label8.Location = New System.Drawing.Point(532, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(3, 302)
        Me.Label8.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label10.Location = New System.Drawing.Point(0, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(3, 302)
        Me.Label10.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.DarkGray
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label11.Location = New System.Drawing.Point(0, 305)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(535, 3)
        Me.Label11.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(535, 3)
        Me.Label12.TabIndex = 8
        '
        'findTextBox
        '
        Me.findTextBox.BackColor = System.Drawing.Color.White
        Me.findTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findTextBox.Location = New System.Drawing.Point(42, 44)
        Me.findTextBox.Name = "findTextBox"
        Me.findTextBox.Size = New System.Drawing.Size(191, 26)
        Me.findTextBox.TabIndex = 0
        Me.findTextBox.Tag = "Enter the text you wish to find."
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(17, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(240, 54)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Type text to find in list."
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.findOkBut.Location = New System.Drawing.Point(210, 229)
        Me.findOkBut.Name = "findOkBut"
        Me.findOkBut.Size = New System.Drawing.Size(83, 57)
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
        Me.FindExitBut.Location = New System.Drawing.Point(16, 229)
        Me.FindExitBut.Name = "FindExitBut"
        Me.FindExitBut.Size = New System.Drawing.Size(83, 57)
        Me.FindExitBut.TabIndex = 9
        Me.FindExitBut.Tag = "Click to exit screen"
        Me.FindExitBut.Text = " E&xit"
        Me.FindExitBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.FindExitBut.UseVisualStyleBackColor = False
        '
        'PaytypeCk
        '
        Me.PaytypeCk.AutoSize = True
        Me.PaytypeCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaytypeCk.Location = New System.Drawing.Point(17, 121)
        Me.PaytypeCk.Name = "PaytypeCk"
        Me.PaytypeCk.Size = New System.Drawing.Size(158, 19)
        Me.PaytypeCk.TabIndex = 3
        Me.PaytypeCk.TabStop = False
        Me.PaytypeCk.Tag = "Select theTerm field to search in."
        Me.PaytypeCk.Text = "Only with &Payment Type "
        Me.PaytypeCk.UseVisualStyleBackColor = True
        '
        'CreateDateCk
        '
        Me.CreateDateCk.AutoSize = True
        Me.CreateDateCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CreateDateCk.Location = New System.Drawing.Point(17, 152)
        Me.CreateDateCk.Name = "CreateDateCk"
        Me.CreateDateCk.Size = New System.Drawing.Size(153, 19)
        Me.CreateDateCk.TabIndex = 5
        Me.CreateDateCk.TabStop = False
        Me.CreateDateCk.Tag = "Select the Pay Type field to search in."
        Me.CreateDateCk.Text = "Only with Creation &Date"
        Me.CreateDateCk.UseVisualStyleBackColor = True
        '
        'RecOpt
        '
        Me.RecOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecOpt.Location = New System.Drawing.Point(212, 183)
        Me.RecOpt.Name = "RecOpt"
        Me.RecOpt.Size = New System.Drawing.Size(88, 42)
        Me.RecOpt.TabIndex = 279
        Me.RecOpt.Text = "Reconciled Found Only"
        Me.RecOpt.UseCompatibleTextRendering = True
        Me.RecOpt.UseVisualStyleBackColor = True
        '
        'unOpt
        '
        Me.unOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.unOpt.Location = New System.Drawing.Point(97, 183)
        Me.unOpt.Name = "unOpt"
        Me.unOpt.Size = New System.Drawing.Size(119, 42)
        Me.unOpt.TabIndex = 278
        Me.unOpt.Text = "Un-Reconciled Found Only"
        Me.unOpt.UseCompatibleTextRendering = True
        Me.unOpt.UseVisualStyleBackColor = True
        '
        'allOpt
        '
        Me.allOpt.Checked = True
        Me.allOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.allOpt.Location = New System.Drawing.Point(17, 183)
        Me.allOpt.Name = "allOpt"
        Me.allOpt.Size = New System.Drawing.Size(104, 42)
        Me.allOpt.TabIndex = 277
        Me.allOpt.TabStop = True
        Me.allOpt.Text = "Show All Found"
        Me.allOpt.UseCompatibleTextRendering = True
        Me.allOpt.UseVisualStyleBackColor = True
        '
        'multiChangePanel
        '
        Me.multiChangePanel.BackColor = System.Drawing.Color.LightGray
        Me.multiChangePanel.Controls.Add(Me.collateBut)
        Me.multiChangePanel.Controls.Add(Me.chBulkBut)
        Me.multiChangePanel.Controls.Add(Me.retInvBut)
        Me.multiChangePanel.Controls.Add(Me.RetCredBut)
        Me.multiChangePanel.Controls.Add(Me.multiSDLabel)
        Me.multiChangePanel.Controls.Add(Me.multiOkBut)
        Me.multiChangePanel.Controls.Add(Me.MultiDatePicker)
        Me.multiChangePanel.Controls.Add(Me.Label23)
        Me.multiChangePanel.Controls.Add(Me.multiMoveBut)
        Me.multiChangePanel.Controls.Add(Me.multiCatChangeBut)
        Me.multiChangePanel.Controls.Add(Me.multiStatementDateBut)
        Me.multiChangePanel.Controls.Add(Me.multiBankChangeBut)
        Me.multiChangePanel.Controls.Add(Me.exitMultiBut)
        Me.multiChangePanel.Controls.Add(Me.Label19)
        Me.multiChangePanel.Controls.Add(Me.Label20)
        Me.multiChangePanel.Controls.Add(Me.Label21)
        Me.multiChangePanel.Controls.Add(Me.Label22)
        Me.multiChangePanel.Location = New System.Drawing.Point(16, 97)
        Me.multiChangePanel.Name = "multiChangePanel"
        Me.multiChangePanel.Size = New System.Drawing.Size(344, 512)
        Me.multiChangePanel.TabIndex = 21
        Me.multiChangePanel.Visible = False
        '
        'collateBut
        '
        Me.collateBut.BackColor = System.Drawing.Color.Transparent
        Me.collateBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.collateBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.collateBut.FlatAppearance.BorderSize = 0
        Me.collateBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.collateBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.collateBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.collateBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.collateBut.ForeColor = System.Drawing.Color.Black
        Me.collateBut.Image = CType(resources.GetObject("collateBut.Image"), System.Drawing.Image)
        Me.collateBut.Location = New System.Drawing.Point(129, 453)
        Me.collateBut.Name = "collateBut"
        Me.collateBut.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.collateBut.Size = New System.Drawing.Size(189, 46)
        Me.collateBut.TabIndex = 55
        Me.collateBut.Tag = "Click to Collate as 1 Transaction for all highlighted."
        Me.collateBut.Text = "  Collate as 1 Transaction"
        Me.collateBut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.collateBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.collateBut.UseVisualStyleBackColor = False
        '
        'chBulkBut
        '
        Me.chBulkBut.BackColor = System.Drawing.Color.Transparent
        Me.chBulkBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.chBulkBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.chBulkBut.FlatAppearance.BorderSize = 0
        Me.chBulkBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.chBulkBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.chBulkBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chBulkBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chBulkBut.ForeColor = System.Drawing.Color.Black
        Me.chBulkBut.Image = CType(resources.GetObject("chBulkBut.Image"), System.Drawing.Image)
        Me.chBulkBut.Location = New System.Drawing.Point(129, 217)
        Me.chBulkBut.Name = "chBulkBut"
        Me.chBulkBut.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.chBulkBut.Size = New System.Drawing.Size(189, 46)
        Me.chBulkBut.TabIndex = 54
        Me.chBulkBut.Tag = "Click to Change Bulk Deposit Amounts for all highlighted."
        Me.chBulkBut.Text = "  Change &Bulk Deposit Amount"
        Me.chBulkBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.chBulkBut.UseVisualStyleBackColor = False
        '
        'retInvBut
        '
        Me.retInvBut.BackColor = System.Drawing.Color.Transparent
        Me.retInvBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.retInvBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.retInvBut.FlatAppearance.BorderSize = 0
        Me.retInvBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.retInvBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.retInvBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.retInvBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.retInvBut.ForeColor = System.Drawing.Color.Black
        Me.retInvBut.Image = CType(resources.GetObject("retInvBut.Image"), System.Drawing.Image)
        Me.retInvBut.Location = New System.Drawing.Point(129, 394)
        Me.retInvBut.Name = "retInvBut"
        Me.retInvBut.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.retInvBut.Size = New System.Drawing.Size(189, 46)
        Me.retInvBut.TabIndex = 53
        Me.retInvBut.Tag = "Click to Return all highlighted back to Invoicing."
        Me.retInvBut.Text = "  &Un-Pay Back To Invoicing"
        Me.retInvBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.retInvBut.UseVisualStyleBackColor = False
        '
        'RetCredBut
        '
        Me.RetCredBut.BackColor = System.Drawing.Color.Transparent
        Me.RetCredBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RetCredBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.RetCredBut.FlatAppearance.BorderSize = 0
        Me.RetCredBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.RetCredBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.RetCredBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RetCredBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RetCredBut.ForeColor = System.Drawing.Color.Black
        Me.RetCredBut.Image = CType(resources.GetObject("RetCredBut.Image"), System.Drawing.Image)
        Me.RetCredBut.Location = New System.Drawing.Point(129, 335)
        Me.RetCredBut.Name = "RetCredBut"
        Me.RetCredBut.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.RetCredBut.Size = New System.Drawing.Size(189, 46)
        Me.RetCredBut.TabIndex = 52
        Me.RetCredBut.Tag = "Click to Return all highlighted back to Creditors."
        Me.RetCredBut.Text = "  Un-Pay && &Return To Creditors"
        Me.RetCredBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RetCredBut.UseVisualStyleBackColor = False
        '
        'multiSDLabel
        '
        Me.multiSDLabel.AutoSize = True
        Me.multiSDLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.multiSDLabel.Location = New System.Drawing.Point(90, 45)
        Me.multiSDLabel.Name = "multiSDLabel"
        Me.multiSDLabel.Size = New System.Drawing.Size(170, 16)
        Me.multiSDLabel.TabIndex = 51
        Me.multiSDLabel.Text = "Select New Statement Date"
        Me.multiSDLabel.Visible = False
        '
        'multiOkBut
        '
        Me.multiOkBut.BackColor = System.Drawing.Color.Transparent
        Me.multiOkBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.multiOkBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.multiOkBut.FlatAppearance.BorderSize = 0
        Me.multiOkBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.multiOkBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.multiOkBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.multiOkBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.multiOkBut.ForeColor = System.Drawing.Color.Black
        Me.multiOkBut.Image = My.Resources.Resources.TICK
        Me.multiOkBut.Location = New System.Drawing.Point(25, 163)
        Me.multiOkBut.Name = "multiOkBut"
        Me.multiOkBut.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.multiOkBut.Size = New System.Drawing.Size(85, 50)
        Me.multiOkBut.TabIndex = 50
        Me.multiOkBut.Tag = "Click to change statement Date on highlighted transactions and  show  list"
        Me.multiOkBut.Text = "&Ok"
        Me.multiOkBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.multiOkBut.UseVisualStyleBackColor = False
        Me.multiOkBut.Visible = False
        '
        'MultiDatePicker
        '
        Me.MultiDatePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiDatePicker.CalendarFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.MultiDatePicker.Location = New System.Drawing.Point(118, 68)
        Me.MultiDatePicker.Name = "MultiDatePicker"
        Me.MultiDatePicker.Size = New System.Drawing.Size(130, 26)
        Me.MultiDatePicker.TabIndex = 49
        Me.MultiDatePicker.Tag = "Date of next due Pay Run"
        Me.MultiDatePicker.Visible = False
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(16, 9)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(308, 25)
        Me.Label23.TabIndex = 48
        Me.Label23.Text = "One or Multi Transactions Toolbox"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'multiMoveBut
        '
        Me.multiMoveBut.BackColor = System.Drawing.Color.Transparent
        Me.multiMoveBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.multiMoveBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.multiMoveBut.FlatAppearance.BorderSize = 0
        Me.multiMoveBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.multiMoveBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.multiMoveBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.multiMoveBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.multiMoveBut.ForeColor = System.Drawing.Color.Black
        Me.multiMoveBut.Image = CType(resources.GetObject("multiMoveBut.Image"), System.Drawing.Image)
        Me.multiMoveBut.Location = New System.Drawing.Point(129, 276)
        Me.multiMoveBut.Name = "multiMoveBut"
        Me.multiMoveBut.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.multiMoveBut.Size = New System.Drawing.Size(189, 46)
        Me.multiMoveBut.TabIndex = 19
        Me.multiMoveBut.Tag = "Click to Move a transaction to another month.  This cannot be done if transaction" & _
    " is reconciled or the bank lock is on."
        Me.multiMoveBut.Text = "  &Move to Another Month"
        Me.multiMoveBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.multiMoveBut.UseVisualStyleBackColor = False
        '
        'multiCatChangeBut
        '
        Me.multiCatChangeBut.BackColor = System.Drawing.Color.Transparent
        Me.multiCatChangeBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.multiCatChangeBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.multiCatChangeBut.FlatAppearance.BorderSize = 0
        Me.multiCatChangeBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.multiCatChangeBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.multiCatChangeBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.multiCatChangeBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.multiCatChangeBut.ForeColor = System.Drawing.Color.Black
        Me.multiCatChangeBut.Image = CType(resources.GetObject("multiCatChangeBut.Image"), System.Drawing.Image)
        Me.multiCatChangeBut.Location = New System.Drawing.Point(129, 99)
        Me.multiCatChangeBut.Name = "multiCatChangeBut"
        Me.multiCatChangeBut.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.multiCatChangeBut.Size = New System.Drawing.Size(189, 46)
        Me.multiCatChangeBut.TabIndex = 18
        Me.multiCatChangeBut.Tag = "Click to Change Category for all highlighted."
        Me.multiCatChangeBut.Text = "  Change &Category "
        Me.multiCatChangeBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.multiCatChangeBut.UseVisualStyleBackColor = False
        '
        'multiStatementDateBut
        '
        Me.multiStatementDateBut.BackColor = System.Drawing.Color.Transparent
        Me.multiStatementDateBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.multiStatementDateBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.multiStatementDateBut.FlatAppearance.BorderSize = 0
        Me.multiStatementDateBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.multiStatementDateBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.multiStatementDateBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.multiStatementDateBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.multiStatementDateBut.ForeColor = System.Drawing.Color.Black
        Me.multiStatementDateBut.Image = CType(resources.GetObject("multiStatementDateBut.Image"), System.Drawing.Image)
        Me.multiStatementDateBut.Location = New System.Drawing.Point(129, 158)
        Me.multiStatementDateBut.Name = "multiStatementDateBut"
        Me.multiStatementDateBut.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.multiStatementDateBut.Size = New System.Drawing.Size(189, 46)
        Me.multiStatementDateBut.TabIndex = 17
        Me.multiStatementDateBut.Tag = "Click to Change Statement Date for all highlighted."
        Me.multiStatementDateBut.Text = "  Change &Statement Date"
        Me.multiStatementDateBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.multiStatementDateBut.UseVisualStyleBackColor = False
        '
        'multiBankChangeBut
        '
        Me.multiBankChangeBut.BackColor = System.Drawing.Color.Transparent
        Me.multiBankChangeBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.multiBankChangeBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.multiBankChangeBut.FlatAppearance.BorderSize = 0
        Me.multiBankChangeBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.multiBankChangeBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.multiBankChangeBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.multiBankChangeBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.multiBankChangeBut.ForeColor = System.Drawing.Color.Black
        Me.multiBankChangeBut.Image = CType(resources.GetObject("multiBankChangeBut.Image"), System.Drawing.Image)
        Me.multiBankChangeBut.Location = New System.Drawing.Point(129, 40)
        Me.multiBankChangeBut.Name = "multiBankChangeBut"
        Me.multiBankChangeBut.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.multiBankChangeBut.Size = New System.Drawing.Size(189, 46)
        Me.multiBankChangeBut.TabIndex = 16
        Me.multiBankChangeBut.Tag = "Click to Change Bank Number for all highlighted."
        Me.multiBankChangeBut.Text = "  Change Bank &Number"
        Me.multiBankChangeBut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.multiBankChangeBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.multiBankChangeBut.UseVisualStyleBackColor = False
        '
        'exitMultiBut
        '
        Me.exitMultiBut.BackColor = System.Drawing.Color.Transparent
        Me.exitMultiBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitMultiBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.exitMultiBut.FlatAppearance.BorderSize = 0
        Me.exitMultiBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.exitMultiBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.exitMultiBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitMultiBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitMultiBut.ForeColor = System.Drawing.Color.Black
        Me.exitMultiBut.Image = My.Resources.Resources.EXIT1
        Me.exitMultiBut.Location = New System.Drawing.Point(25, 225)
        Me.exitMultiBut.Name = "exitMultiBut"
        Me.exitMultiBut.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.exitMultiBut.Size = New System.Drawing.Size(85, 50)
        Me.exitMultiBut.TabIndex = 15
        Me.exitMultiBut.Tag = "Click to Exit Operation."
        Me.exitMultiBut.Text = " E&xit"
        Me.exitMultiBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.exitMultiBut.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.DarkGray
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label19.Location = New System.Drawing.Point(341, 2)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(3, 507)
        Me.Label19.TabIndex = 11
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label20.Location = New System.Drawing.Point(0, 2)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(3, 507)
        Me.Label20.TabIndex = 14
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.DarkGray
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label21.Location = New System.Drawing.Point(0, 509)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(344, 3)
        Me.Label21.TabIndex = 13
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label22.Location = New System.Drawing.Point(0, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(344, 2)
        Me.Label22.TabIndex = 12
        '
        'scrollPanel
        '
        Me.scrollPanel.BackColor = System.Drawing.Color.Silver
        Me.scrollPanel.Controls.Add(Me.openBut)
        Me.scrollPanel.Controls.Add(Me.LeftBut)
        Me.scrollPanel.Controls.Add(Me.PDnBut)
        Me.scrollPanel.Controls.Add(Me.DnBut)
        Me.scrollPanel.Controls.Add(Me.RighBut)
        Me.scrollPanel.Controls.Add(Me.PUpBut)
        Me.scrollPanel.Controls.Add(Me.upBut)
        Me.scrollPanel.Controls.Add(Me.PBotBut)
        Me.scrollPanel.Controls.Add(Me.PTopBut)
        Me.scrollPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.scrollPanel.Location = New System.Drawing.Point(1158, 49)
        Me.scrollPanel.Name = "scrollPanel"
        Me.scrollPanel.Size = New System.Drawing.Size(53, 360)
        Me.scrollPanel.TabIndex = 28
        Me.scrollPanel.Visible = False
        '
        'openBut
        '
        Me.openBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.openBut.Image = CType(resources.GetObject("openBut.Image"), System.Drawing.Image)
        Me.openBut.Location = New System.Drawing.Point(0, 212)
        Me.openBut.Margin = New System.Windows.Forms.Padding(0)
        Me.openBut.Name = "openBut"
        Me.openBut.Size = New System.Drawing.Size(53, 53)
        Me.openBut.TabIndex = 8
        Me.openBut.TabStop = False
        Me.openBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.openBut.UseVisualStyleBackColor = True
        '
        'LeftBut
        '
        Me.LeftBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LeftBut.Image = CType(resources.GetObject("LeftBut.Image"), System.Drawing.Image)
        Me.LeftBut.Location = New System.Drawing.Point(0, 148)
        Me.LeftBut.Margin = New System.Windows.Forms.Padding(0)
        Me.LeftBut.Name = "LeftBut"
        Me.LeftBut.Size = New System.Drawing.Size(53, 53)
        Me.LeftBut.TabIndex = 7
        Me.LeftBut.TabStop = False
        Me.LeftBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.LeftBut.UseCompatibleTextRendering = True
        Me.LeftBut.UseVisualStyleBackColor = True
        '
        'PDnBut
        '
        Me.PDnBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PDnBut.Image = CType(resources.GetObject("PDnBut.Image"), System.Drawing.Image)
        Me.PDnBut.Location = New System.Drawing.Point(0, 201)
        Me.PDnBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PDnBut.Name = "PDnBut"
        Me.PDnBut.Size = New System.Drawing.Size(53, 53)
        Me.PDnBut.TabIndex = 6
        Me.PDnBut.TabStop = False
        Me.PDnBut.UseVisualStyleBackColor = True
        '
        'DnBut
        '
        Me.DnBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DnBut.Image = CType(resources.GetObject("DnBut.Image"), System.Drawing.Image)
        Me.DnBut.Location = New System.Drawing.Point(0, 254)
        Me.DnBut.Margin = New System.Windows.Forms.Padding(0)
        Me.DnBut.Name = "DnBut"
        Me.DnBut.Size = New System.Drawing.Size(53, 53)
        Me.DnBut.TabIndex = 5
        Me.DnBut.TabStop = False
        Me.DnBut.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.DnBut.UseVisualStyleBackColor = True
        '
        'RighBut
        '
        Me.RighBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.RighBut.Image = CType(resources.GetObject("RighBut.Image"), System.Drawing.Image)
        Me.RighBut.Location = New System.Drawing.Point(0, 159)
        Me.RighBut.Margin = New System.Windows.Forms.Padding(0)
        Me.RighBut.Name = "RighBut"
        Me.RighBut.Size = New System.Drawing.Size(53, 53)
        Me.RighBut.TabIndex = 4
        Me.RighBut.TabStop = False
        Me.RighBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.RighBut.UseVisualStyleBackColor = True
        '
        'PUpBut
        '
        Me.PUpBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.PUpBut.Image = CType(resources.GetObject("PUpBut.Image"), System.Drawing.Image)
        Me.PUpBut.Location = New System.Drawing.Point(0, 106)
        Me.PUpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PUpBut.Name = "PUpBut"
        Me.PUpBut.Size = New System.Drawing.Size(53, 53)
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
        Me.upBut.Size = New System.Drawing.Size(53, 53)
        Me.upBut.TabIndex = 2
        Me.upBut.TabStop = False
        Me.upBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.upBut.UseVisualStyleBackColor = True
        '
        'PBotBut
        '
        Me.PBotBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PBotBut.Image = CType(resources.GetObject("PBotBut.Image"), System.Drawing.Image)
        Me.PBotBut.Location = New System.Drawing.Point(0, 307)
        Me.PBotBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PBotBut.Name = "PBotBut"
        Me.PBotBut.Size = New System.Drawing.Size(53, 53)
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
        Me.PTopBut.Size = New System.Drawing.Size(53, 53)
        Me.PTopBut.TabIndex = 0
        Me.PTopBut.TabStop = False
        Me.PTopBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PTopBut.UseVisualStyleBackColor = True
        '
        'openSBarBut
        '
        Me.openSBarBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.openSBarBut.BackColor = System.Drawing.Color.Transparent
        Me.openSBarBut.FlatAppearance.BorderSize = 0
        Me.openSBarBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.openSBarBut.Image = CType(resources.GetObject("openSBarBut.Image"), System.Drawing.Image)
        Me.openSBarBut.Location = New System.Drawing.Point(1152, 272)
        Me.openSBarBut.Name = "openSBarBut"
        Me.openSBarBut.Size = New System.Drawing.Size(34, 34)
        Me.openSBarBut.TabIndex = 29
        Me.openSBarBut.TabStop = False
        Me.openSBarBut.UseVisualStyleBackColor = False
        '
        'movePanel
        '
        Me.movePanel.BackColor = System.Drawing.Color.Gray
        Me.movePanel.BackgroundImage = My.Resources.Resources.butqg1
        Me.movePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.movePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.movePanel.Controls.Add(Me.datetodaybut)
        Me.movePanel.Controls.Add(Me.dateydnbut)
        Me.movePanel.Controls.Add(Me.dateyupbut)
        Me.movePanel.Controls.Add(Me.Label9)
        Me.movePanel.Controls.Add(Me.moveokbut)
        Me.movePanel.Controls.Add(Me.moveexitbut)
        Me.movePanel.Controls.Add(Me.movednbut)
        Me.movePanel.Controls.Add(Me.moveupbut)
        Me.movePanel.Controls.Add(Me.moveLabel)
        Me.movePanel.Location = New System.Drawing.Point(376, 104)
        Me.movePanel.Name = "movePanel"
        Me.movePanel.Size = New System.Drawing.Size(264, 236)
        Me.movePanel.TabIndex = 5
        Me.movePanel.Visible = False
        '
        'datetodaybut
        '
        Me.datetodaybut.BackColor = System.Drawing.Color.Transparent
        Me.datetodaybut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.datetodaybut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.datetodaybut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.datetodaybut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.datetodaybut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datetodaybut.ForeColor = System.Drawing.Color.Black
        Me.datetodaybut.Location = New System.Drawing.Point(66, 85)
        Me.datetodaybut.Name = "datetodaybut"
        Me.datetodaybut.Size = New System.Drawing.Size(132, 34)
        Me.datetodaybut.TabIndex = 6
        Me.datetodaybut.Tag = "click to set to the same as the date on the list"
        Me.datetodaybut.Text = "Month &Listed"
        Me.datetodaybut.UseVisualStyleBackColor = False
        '
        'dateydnbut
        '
        Me.dateydnbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.dateydnbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.dateydnbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.dateydnbut.FlatAppearance.BorderSize = 0
        Me.dateydnbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.dateydnbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.dateydnbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.dateydnbut.ForeColor = System.Drawing.Color.Black
        Me.dateydnbut.Image = CType(resources.GetObject("dateydnbut.Image"), System.Drawing.Image)
        Me.dateydnbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.dateydnbut.Location = New System.Drawing.Point(16, 83)
        Me.dateydnbut.Name = "dateydnbut"
        Me.dateydnbut.Size = New System.Drawing.Size(44, 40)
        Me.dateydnbut.TabIndex = 4
        Me.dateydnbut.Tag = "Click to go down year by year"
        Me.dateydnbut.UseVisualStyleBackColor = False
        '
        'dateyupbut
        '
        Me.dateyupbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.dateyupbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.dateyupbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.dateyupbut.FlatAppearance.BorderSize = 0
        Me.dateyupbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.dateyupbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.dateyupbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.dateyupbut.ForeColor = System.Drawing.Color.Black
        Me.dateyupbut.Image = CType(resources.GetObject("dateyupbut.Image"), System.Drawing.Image)
        Me.dateyupbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.dateyupbut.Location = New System.Drawing.Point(204, 83)
        Me.dateyupbut.Name = "dateyupbut"
        Me.dateyupbut.Size = New System.Drawing.Size(44, 40)
        Me.dateyupbut.TabIndex = 5
        Me.dateyupbut.Tag = "Click to go up year by year"
        Me.dateyupbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.dateyupbut.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(15, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(232, 54)
        Me.Label9.TabIndex = 38
        Me.Label9.Text = "         SELECT MONTH           to move  transactions to."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'moveokbut
        '
        Me.moveokbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.moveokbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.moveokbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.moveokbut.FlatAppearance.BorderSize = 0
        Me.moveokbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.moveokbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.moveokbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.moveokbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.moveokbut.ForeColor = System.Drawing.Color.Black
        Me.moveokbut.Image = My.Resources.Resources.TICK
        Me.moveokbut.Location = New System.Drawing.Point(139, 179)
        Me.moveokbut.Name = "moveokbut"
        Me.moveokbut.Size = New System.Drawing.Size(109, 40)
        Me.moveokbut.TabIndex = 0
        Me.moveokbut.Tag = "click to move transaction to the month selected"
        Me.moveokbut.Text = " M&ove"
        Me.moveokbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.moveokbut.UseVisualStyleBackColor = False
        '
        'moveexitbut
        '
        Me.moveexitbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.moveexitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.moveexitbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.moveexitbut.FlatAppearance.BorderSize = 0
        Me.moveexitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.moveexitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.moveexitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.moveexitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.moveexitbut.ForeColor = System.Drawing.Color.Black
        Me.moveexitbut.Image = My.Resources.Resources.EXIT1
        Me.moveexitbut.Location = New System.Drawing.Point(16, 179)
        Me.moveexitbut.Name = "moveexitbut"
        Me.moveexitbut.Size = New System.Drawing.Size(109, 40)
        Me.moveexitbut.TabIndex = 1
        Me.moveexitbut.Tag = "Click to exit screen"
        Me.moveexitbut.Text = "     E&xit"
        Me.moveexitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.moveexitbut.UseVisualStyleBackColor = False
        '
        'movednbut
        '
        Me.movednbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.movednbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.movednbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.movednbut.FlatAppearance.BorderSize = 0
        Me.movednbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.movednbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.movednbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.movednbut.ForeColor = System.Drawing.Color.Black
        Me.movednbut.Image = CType(resources.GetObject("movednbut.Image"), System.Drawing.Image)
        Me.movednbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.movednbut.Location = New System.Drawing.Point(16, 131)
        Me.movednbut.Name = "movednbut"
        Me.movednbut.Size = New System.Drawing.Size(44, 40)
        Me.movednbut.TabIndex = 2
        Me.movednbut.Tag = "Click to go down month by month"
        Me.movednbut.UseVisualStyleBackColor = False
        '
        'moveupbut
        '
        Me.moveupbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.moveupbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.moveupbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.moveupbut.FlatAppearance.BorderSize = 0
        Me.moveupbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.moveupbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.moveupbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.moveupbut.ForeColor = System.Drawing.Color.Black
        Me.moveupbut.Image = CType(resources.GetObject("moveupbut.Image"), System.Drawing.Image)
        Me.moveupbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.moveupbut.Location = New System.Drawing.Point(204, 131)
        Me.moveupbut.Name = "moveupbut"
        Me.moveupbut.Size = New System.Drawing.Size(44, 40)
        Me.moveupbut.TabIndex = 3
        Me.moveupbut.Tag = "Click to go up month by month"
        Me.moveupbut.UseVisualStyleBackColor = False
        '
        'moveLabel
        '
        Me.moveLabel.BackColor = System.Drawing.Color.White
        Me.moveLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.moveLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.moveLabel.Location = New System.Drawing.Point(66, 131)
        Me.moveLabel.Name = "moveLabel"
        Me.moveLabel.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.moveLabel.Size = New System.Drawing.Size(132, 40)
        Me.moveLabel.TabIndex = 4
        Me.moveLabel.Tag = "Shows the month selected"
        Me.moveLabel.Text = "00-0000"
        Me.moveLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'deposlistpanel
        '
        Me.deposlistpanel.BackColor = System.Drawing.Color.Gray
        Me.deposlistpanel.BackgroundImage = My.Resources.Resources.butqg1
        Me.deposlistpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.deposlistpanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.deposlistpanel.Controls.Add(Me.olddepositbut)
        Me.deposlistpanel.Controls.Add(Me.okdepbut)
        Me.deposlistpanel.Controls.Add(Me.exitdepbut)
        Me.deposlistpanel.Controls.Add(Me.Label17)
        Me.deposlistpanel.Controls.Add(Me.deposlist)
        Me.deposlistpanel.ForeColor = System.Drawing.Color.Silver
        Me.deposlistpanel.Location = New System.Drawing.Point(402, 65)
        Me.deposlistpanel.Name = "deposlistpanel"
        Me.deposlistpanel.Size = New System.Drawing.Size(303, 366)
        Me.deposlistpanel.TabIndex = 6
        Me.deposlistpanel.Visible = False
        '
        'olddepositbut
        '
        Me.olddepositbut.BackColor = System.Drawing.Color.Transparent
        Me.olddepositbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.olddepositbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.olddepositbut.FlatAppearance.BorderSize = 0
        Me.olddepositbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.olddepositbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.olddepositbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.olddepositbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.olddepositbut.ForeColor = System.Drawing.Color.Black
        Me.olddepositbut.Image = CType(resources.GetObject("olddepositbut.Image"), System.Drawing.Image)
        Me.olddepositbut.Location = New System.Drawing.Point(109, 297)
        Me.olddepositbut.Name = "olddepositbut"
        Me.olddepositbut.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.olddepositbut.Size = New System.Drawing.Size(85, 50)
        Me.olddepositbut.TabIndex = 1
        Me.olddepositbut.Tag = "Click to print deposit list"
        Me.olddepositbut.Text = " &Print Box"
        Me.olddepositbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.olddepositbut.UseVisualStyleBackColor = False
        '
        'okdepbut
        '
        Me.okdepbut.BackColor = System.Drawing.Color.Transparent
        Me.okdepbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.okdepbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.okdepbut.FlatAppearance.BorderSize = 0
        Me.okdepbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.okdepbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.okdepbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okdepbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okdepbut.ForeColor = System.Drawing.Color.Black
        Me.okdepbut.Image = My.Resources.Resources.TICK
        Me.okdepbut.Location = New System.Drawing.Point(202, 297)
        Me.okdepbut.Name = "okdepbut"
        Me.okdepbut.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.okdepbut.Size = New System.Drawing.Size(85, 50)
        Me.okdepbut.TabIndex = 1
        Me.okdepbut.Tag = "Click to show deposit list"
        Me.okdepbut.Text = "&Ok"
        Me.okdepbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.okdepbut.UseVisualStyleBackColor = False
        '
        'exitdepbut
        '
        Me.exitdepbut.BackColor = System.Drawing.Color.Transparent
        Me.exitdepbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitdepbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.exitdepbut.FlatAppearance.BorderSize = 0
        Me.exitdepbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.exitdepbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.exitdepbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitdepbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitdepbut.ForeColor = System.Drawing.Color.Black
        Me.exitdepbut.Image = My.Resources.Resources.EXIT1
        Me.exitdepbut.Location = New System.Drawing.Point(16, 297)
        Me.exitdepbut.Name = "exitdepbut"
        Me.exitdepbut.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.exitdepbut.Size = New System.Drawing.Size(85, 50)
        Me.exitdepbut.TabIndex = 2
        Me.exitdepbut.Tag = "Click to exit deposit list"
        Me.exitdepbut.Text = " E&xit"
        Me.exitdepbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.exitdepbut.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(19, 14)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(265, 23)
        Me.Label17.TabIndex = 47
        Me.Label17.Text = "Select Deposit List"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'deposlist
        '
        Me.deposlist.BackColor = System.Drawing.SystemColors.Control
        Me.deposlist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.deposlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deposlist.FullRowSelect = True
        Me.deposlist.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.deposlist.HideSelection = False
        Me.deposlist.Location = New System.Drawing.Point(15, 38)
        Me.deposlist.MultiSelect = False
        Me.deposlist.Name = "deposlist"
        Me.deposlist.Size = New System.Drawing.Size(272, 252)
        Me.deposlist.TabIndex = 0
        Me.deposlist.UseCompatibleStateImageBehavior = False
        Me.deposlist.View = System.Windows.Forms.View.Details
        Me.deposlist.VirtualMode = True
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Dep.Number"
        Me.ColumnHeader1.Width = 90
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Date y-m-d "
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Total"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = ""
        '
        'toppanel
        '
        Me.toppanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.toppanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.toppanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.toppanel.Controls.Add(Me.topbutpanel)
        Me.toppanel.Controls.Add(Me.Label26)
        Me.toppanel.Controls.Add(Me.Label25)
        Me.toppanel.Controls.Add(Me.topdatePanel)
        Me.toppanel.Controls.Add(Me.Label2)
        Me.toppanel.Controls.Add(Me.Label3)
        Me.toppanel.Controls.Add(Me.YupBut)
        Me.toppanel.Controls.Add(Me.YdnBut)
        Me.toppanel.Controls.Add(Me.YearLabel)
        Me.toppanel.Controls.Add(Me.statedatePanel)
        Me.toppanel.Controls.Add(Me.toplabel)
        Me.toppanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toppanel.Location = New System.Drawing.Point(0, 0)
        Me.toppanel.Name = "toppanel"
        Me.toppanel.Size = New System.Drawing.Size(1211, 49)
        Me.toppanel.TabIndex = 0
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(1087, 10)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(113, 28)
        Me.topbutpanel.TabIndex = 59
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.helpBut.BackgroundImage = My.Resources.Resources.buthelp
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
        Me.helpBut.TabIndex = 23
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click to bring up help files"
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'tmaxbut
        '
        Me.tmaxbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tmaxbut.BackColor = System.Drawing.Color.Blue
        Me.tmaxbut.BackgroundImage = My.Resources.Resources.butmax1
        Me.tmaxbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tmaxbut.FlatAppearance.BorderSize = 0
        Me.tmaxbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.tmaxbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tmaxbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tmaxbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmaxbut.ForeColor = System.Drawing.Color.White
        Me.tmaxbut.Location = New System.Drawing.Point(57, 0)
        Me.tmaxbut.Margin = New System.Windows.Forms.Padding(0)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.TabIndex = 1
        Me.tmaxbut.TabStop = False
        Me.tmaxbut.Tag = "Click to re size screen"
        Me.tmaxbut.UseVisualStyleBackColor = False
        '
        'texitbut
        '
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = My.Resources.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.Dock = System.Windows.Forms.DockStyle.Right
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(85, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 2
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to exit screen"
        Me.texitbut.Text = "    X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'Tminbut
        '
        Me.Tminbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.BackgroundImage = My.Resources.Resources.butmin1
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Tminbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(29, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 0
        Me.Tminbut.TabStop = False
        Me.Tminbut.Tag = "Click to minimze to windows toolbar"
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.BackColor = System.Drawing.Color.Green
        Me.Label26.Location = New System.Drawing.Point(1019, 13)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(8, 8)
        Me.Label26.TabIndex = 69
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.Location = New System.Drawing.Point(1019, 26)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(8, 8)
        Me.Label25.TabIndex = 68
        '
        'topdatePanel
        '
        Me.topdatePanel.BackColor = System.Drawing.Color.Transparent
        Me.topdatePanel.Controls.Add(Me.dateMdnbut)
        Me.topdatePanel.Controls.Add(Me.dateMupbut)
        Me.topdatePanel.Controls.Add(Me.datelabel)
        Me.topdatePanel.Location = New System.Drawing.Point(2, 2)
        Me.topdatePanel.Name = "topdatePanel"
        Me.topdatePanel.Size = New System.Drawing.Size(222, 43)
        Me.topdatePanel.TabIndex = 63
        '
        'dateMdnbut
        '
        Me.dateMdnbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dateMdnbut.BackgroundImage = CType(resources.GetObject("dateMdnbut.BackgroundImage"), System.Drawing.Image)
        Me.dateMdnbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.dateMdnbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.dateMdnbut.FlatAppearance.BorderSize = 0
        Me.dateMdnbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.MediumPurple
        Me.dateMdnbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lavender
        Me.dateMdnbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.dateMdnbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.dateMdnbut.Location = New System.Drawing.Point(6, 5)
        Me.dateMdnbut.Name = "dateMdnbut"
        Me.dateMdnbut.Size = New System.Drawing.Size(38, 34)
        Me.dateMdnbut.TabIndex = 0
        Me.dateMdnbut.Tag = "Click to go down month by month"
        Me.dateMdnbut.UseVisualStyleBackColor = False
        '
        'dateMupbut
        '
        Me.dateMupbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dateMupbut.BackgroundImage = CType(resources.GetObject("dateMupbut.BackgroundImage"), System.Drawing.Image)
        Me.dateMupbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.dateMupbut.FlatAppearance.BorderSize = 0
        Me.dateMupbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.MediumPurple
        Me.dateMupbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lavender
        Me.dateMupbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.dateMupbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.dateMupbut.Location = New System.Drawing.Point(157, 5)
        Me.dateMupbut.Name = "dateMupbut"
        Me.dateMupbut.Size = New System.Drawing.Size(38, 34)
        Me.dateMupbut.TabIndex = 1
        Me.dateMupbut.Tag = "Click to up month by month"
        Me.dateMupbut.UseVisualStyleBackColor = False
        '
        'datelabel
        '
        Me.datelabel.BackColor = System.Drawing.Color.Lavender
        Me.datelabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datelabel.ForeColor = System.Drawing.Color.Indigo
        Me.datelabel.Location = New System.Drawing.Point(45, 7)
        Me.datelabel.Name = "datelabel"
        Me.datelabel.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.datelabel.Size = New System.Drawing.Size(111, 30)
        Me.datelabel.TabIndex = 2
        Me.datelabel.Tag = "shows current month you are working in"
        Me.datelabel.Text = "00-0000"
        Me.datelabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(1027, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 15)
        Me.Label2.TabIndex = 64
        Me.Label2.Tag = "Income in blue    Expenses in green in list"
        Me.Label2.Text = " Expense"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(1030, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 15)
        Me.Label3.TabIndex = 65
        Me.Label3.Tag = "Income in blue    Expenses in green in list"
        Me.Label3.Text = "Income"
        '
        'YupBut
        '
        Me.YupBut.BackColor = System.Drawing.Color.Transparent
        Me.YupBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.YupBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.YupBut.FlatAppearance.BorderSize = 0
        Me.YupBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.YupBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.YupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.YupBut.ForeColor = System.Drawing.Color.Black
        Me.YupBut.Image = CType(resources.GetObject("YupBut.Image"), System.Drawing.Image)
        Me.YupBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.YupBut.Location = New System.Drawing.Point(185, 5)
        Me.YupBut.Name = "YupBut"
        Me.YupBut.Size = New System.Drawing.Size(44, 36)
        Me.YupBut.TabIndex = 73
        Me.YupBut.Tag = "Click to go up year by year"
        Me.YupBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.YupBut.UseVisualStyleBackColor = False
        '
        'YdnBut
        '
        Me.YdnBut.BackColor = System.Drawing.Color.Transparent
        Me.YdnBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.YdnBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.YdnBut.FlatAppearance.BorderSize = 0
        Me.YdnBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.YdnBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.YdnBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.YdnBut.ForeColor = System.Drawing.Color.Black
        Me.YdnBut.Image = CType(resources.GetObject("YdnBut.Image"), System.Drawing.Image)
        Me.YdnBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.YdnBut.Location = New System.Drawing.Point(3, 5)
        Me.YdnBut.Name = "YdnBut"
        Me.YdnBut.Size = New System.Drawing.Size(44, 36)
        Me.YdnBut.TabIndex = 72
        Me.YdnBut.Tag = "Click to go down year by year"
        Me.YdnBut.UseVisualStyleBackColor = False
        '
        'YearLabel
        '
        Me.YearLabel.BackColor = System.Drawing.Color.Lavender
        Me.YearLabel.Font = New System.Drawing.Font("Buxton Sketch", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YearLabel.ForeColor = System.Drawing.Color.Indigo
        Me.YearLabel.Location = New System.Drawing.Point(48, 9)
        Me.YearLabel.Name = "YearLabel"
        Me.YearLabel.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.YearLabel.Size = New System.Drawing.Size(136, 29)
        Me.YearLabel.TabIndex = 71
        Me.YearLabel.Text = "Label11"
        Me.YearLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.YearLabel.UseCompatibleTextRendering = True
        '
        'statedatePanel
        '
        Me.statedatePanel.BackColor = System.Drawing.Color.Transparent
        Me.statedatePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.statedatePanel.Controls.Add(Me.StatementDateBox2)
        Me.statedatePanel.Controls.Add(Me.listDatePicker)
        Me.statedatePanel.Controls.Add(Me.Label1)
        Me.statedatePanel.Location = New System.Drawing.Point(231, 2)
        Me.statedatePanel.Name = "statedatePanel"
        Me.statedatePanel.Size = New System.Drawing.Size(108, 43)
        Me.statedatePanel.TabIndex = 66
        '
        'StatementDateBox2
        '
        Me.StatementDateBox2.BackColor = System.Drawing.Color.White
        Me.StatementDateBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatementDateBox2.Location = New System.Drawing.Point(2, 15)
        Me.StatementDateBox2.MaxLength = 12
        Me.StatementDateBox2.Name = "StatementDateBox2"
        Me.StatementDateBox2.ReadOnly = True
        Me.StatementDateBox2.Size = New System.Drawing.Size(83, 24)
        Me.StatementDateBox2.TabIndex = 68
        Me.StatementDateBox2.Tag = "The  Date of the current Statement."
        Me.StatementDateBox2.Text = "00/00/0000 "
        Me.StatementDateBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'listDatePicker
        '
        Me.listDatePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listDatePicker.CalendarFont = New System.Drawing.Font("Arial", 8.25!)
        Me.listDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.listDatePicker.Location = New System.Drawing.Point(80, 15)
        Me.listDatePicker.Name = "listDatePicker"
        Me.listDatePicker.Size = New System.Drawing.Size(23, 24)
        Me.listDatePicker.TabIndex = 67
        Me.listDatePicker.Tag = "Click to show drop down calendar to select new Statement Date."
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Indigo
        Me.Label1.Location = New System.Drawing.Point(2, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 19)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = "Statement Date"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'toplabel
        '
        Me.toplabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.toplabel.BackColor = System.Drawing.Color.Transparent
        Me.toplabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toplabel.ForeColor = System.Drawing.Color.Indigo
        Me.toplabel.Location = New System.Drawing.Point(339, -8)
        Me.toplabel.Name = "toplabel"
        Me.toplabel.Size = New System.Drawing.Size(674, 67)
        Me.toplabel.TabIndex = 2
        Me.toplabel.Text = "List Screen"
        Me.toplabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'totalPanel
        '
        Me.totalPanel.BackColor = System.Drawing.Color.Silver
        Me.totalPanel.BackgroundImage = My.Resources.Resources.butbarG1
        Me.totalPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.totalPanel.Controls.Add(Me.recLabel)
        Me.totalPanel.Controls.Add(Me.balPanel)
        Me.totalPanel.Controls.Add(Me.refreshBut)
        Me.totalPanel.Controls.Add(Me.changebalbut)
        Me.totalPanel.Controls.Add(Me.taggedbut)
        Me.totalPanel.Controls.Add(Me.nottagbut)
        Me.totalPanel.Controls.Add(Me.banktotLabel)
        Me.totalPanel.Controls.Add(Me.Label7)
        Me.totalPanel.Controls.Add(Me.Label6)
        Me.totalPanel.Controls.Add(Me.Label5)
        Me.totalPanel.Controls.Add(Me.taxLabel)
        Me.totalPanel.Controls.Add(Me.perLabel)
        Me.totalPanel.Controls.Add(Me.totLabel)
        Me.totalPanel.Controls.Add(Me.bkLabel)
        Me.totalPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.totalPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalPanel.Location = New System.Drawing.Point(0, 409)
        Me.totalPanel.Name = "totalPanel"
        Me.totalPanel.Size = New System.Drawing.Size(1211, 39)
        Me.totalPanel.TabIndex = 3
        '
        'recLabel
        '
        Me.recLabel.BackColor = System.Drawing.Color.Beige
        Me.recLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.recLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.recLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.recLabel.Location = New System.Drawing.Point(1029, 9)
        Me.recLabel.Name = "recLabel"
        Me.recLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.recLabel.Size = New System.Drawing.Size(68, 20)
        Me.recLabel.TabIndex = 10
        Me.recLabel.Text = "0.00"
        Me.recLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.recLabel.Visible = False
        '
        'balPanel
        '
        Me.balPanel.BackColor = System.Drawing.Color.Transparent
        Me.balPanel.Controls.Add(Me.Label27)
        Me.balPanel.Controls.Add(Me.bankbalLabel)
        Me.balPanel.Location = New System.Drawing.Point(1144, 0)
        Me.balPanel.Name = "balPanel"
        Me.balPanel.Size = New System.Drawing.Size(332, 39)
        Me.balPanel.TabIndex = 9
        Me.balPanel.Visible = False
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(202, 39)
        Me.Label27.TabIndex = 7
        Me.Label27.Tag = ""
        Me.Label27.Text = "Bank Reconciled Total Up To  Statement"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'bankbalLabel
        '
        Me.bankbalLabel.BackColor = System.Drawing.Color.Beige
        Me.bankbalLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.bankbalLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bankbalLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bankbalLabel.Location = New System.Drawing.Point(210, 9)
        Me.bankbalLabel.Name = "bankbalLabel"
        Me.bankbalLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.bankbalLabel.Size = New System.Drawing.Size(115, 20)
        Me.bankbalLabel.TabIndex = 6
        Me.bankbalLabel.Text = "0.00"
        Me.bankbalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'refreshBut
        '
        Me.refreshBut.BackColor = System.Drawing.Color.Gainsboro
        Me.refreshBut.BackgroundImage = My.Resources.Resources.butbutG1
        Me.refreshBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.refreshBut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.refreshBut.FlatAppearance.BorderSize = 0
        Me.refreshBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.refreshBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.refreshBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.refreshBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refreshBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.refreshBut.Location = New System.Drawing.Point(8, 7)
        Me.refreshBut.Name = "refreshBut"
        Me.refreshBut.Size = New System.Drawing.Size(62, 26)
        Me.refreshBut.TabIndex = 8
        Me.refreshBut.Tag = "This button Reloads the  data from Disk and refreshs the list."
        Me.refreshBut.Text = "Refresh"
        Me.refreshBut.UseVisualStyleBackColor = False
        '
        'changebalbut
        '
        Me.changebalbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.changebalbut.BackgroundImage = CType(resources.GetObject("changebalbut.BackgroundImage"), System.Drawing.Image)
        Me.changebalbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.changebalbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.changebalbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changebalbut.ForeColor = System.Drawing.Color.White
        Me.changebalbut.Location = New System.Drawing.Point(231, 6)
        Me.changebalbut.Name = "changebalbut"
        Me.changebalbut.Size = New System.Drawing.Size(29, 26)
        Me.changebalbut.TabIndex = 2
        Me.changebalbut.Tag = "Click to change reconciled balance for bank account"
        Me.changebalbut.Text = "    C "
        Me.changebalbut.UseVisualStyleBackColor = False
        '
        'taggedbut
        '
        Me.taggedbut.BackColor = System.Drawing.Color.Gainsboro
        Me.taggedbut.BackgroundImage = My.Resources.Resources.butbuto1
        Me.taggedbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.taggedbut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.taggedbut.FlatAppearance.BorderSize = 0
        Me.taggedbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.taggedbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.taggedbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.taggedbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taggedbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.taggedbut.Location = New System.Drawing.Point(367, 7)
        Me.taggedbut.Name = "taggedbut"
        Me.taggedbut.Size = New System.Drawing.Size(66, 26)
        Me.taggedbut.TabIndex = 0
        Me.taggedbut.Tag = "This button shows the total of all tagged transactions in yellow in the total box" & _
    "es to the right "
        Me.taggedbut.Text = "&Tagged"
        Me.taggedbut.UseVisualStyleBackColor = False
        '
        'nottagbut
        '
        Me.nottagbut.BackColor = System.Drawing.Color.Gainsboro
        Me.nottagbut.BackgroundImage = My.Resources.Resources.butbuto1
        Me.nottagbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.nottagbut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.nottagbut.FlatAppearance.BorderSize = 0
        Me.nottagbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.nottagbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.nottagbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.nottagbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nottagbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.nottagbut.Location = New System.Drawing.Point(434, 7)
        Me.nottagbut.Name = "nottagbut"
        Me.nottagbut.Size = New System.Drawing.Size(66, 26)
        Me.nottagbut.TabIndex = 1
        Me.nottagbut.Tag = "This button shows the total of all listed transactions in grey to the right."
        Me.nottagbut.Text = "All &Listed"
        Me.nottagbut.UseVisualStyleBackColor = False
        '
        'banktotLabel
        '
        Me.banktotLabel.BackColor = System.Drawing.Color.Beige
        Me.banktotLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.banktotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.banktotLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.banktotLabel.Location = New System.Drawing.Point(261, 10)
        Me.banktotLabel.Name = "banktotLabel"
        Me.banktotLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.banktotLabel.Size = New System.Drawing.Size(100, 20)
        Me.banktotLabel.TabIndex = 6
        Me.banktotLabel.Tag = "This is the reconcilled bank balance"
        Me.banktotLabel.Text = "0.00"
        Me.banktotLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(811, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 24)
        Me.Label7.TabIndex = 5
        Me.Label7.Tag = ""
        Me.Label7.Text = "Personal"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(672, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 24)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Tax"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(506, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 24)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Total"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'taxLabel
        '
        Me.taxLabel.BackColor = System.Drawing.Color.Beige
        Me.taxLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.taxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taxLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.taxLabel.Location = New System.Drawing.Point(713, 10)
        Me.taxLabel.Name = "taxLabel"
        Me.taxLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.taxLabel.Size = New System.Drawing.Size(91, 20)
        Me.taxLabel.TabIndex = 2
        Me.taxLabel.Text = "0.00"
        Me.taxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'perLabel
        '
        Me.perLabel.BackColor = System.Drawing.Color.Beige
        Me.perLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.perLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.perLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.perLabel.Location = New System.Drawing.Point(882, 9)
        Me.perLabel.Name = "perLabel"
        Me.perLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.perLabel.Size = New System.Drawing.Size(105, 20)
        Me.perLabel.TabIndex = 1
        Me.perLabel.Text = "0.00"
        Me.perLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'totLabel
        '
        Me.totLabel.BackColor = System.Drawing.Color.Beige
        Me.totLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.totLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.totLabel.Location = New System.Drawing.Point(561, 10)
        Me.totLabel.Name = "totLabel"
        Me.totLabel.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.totLabel.Size = New System.Drawing.Size(105, 20)
        Me.totLabel.TabIndex = 0
        Me.totLabel.Text = "0.00"
        Me.totLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'bkLabel
        '
        Me.bkLabel.BackColor = System.Drawing.Color.Transparent
        Me.bkLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bkLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bkLabel.Location = New System.Drawing.Point(65, 8)
        Me.bkLabel.Name = "bkLabel"
        Me.bkLabel.Size = New System.Drawing.Size(166, 24)
        Me.bkLabel.TabIndex = 7
        Me.bkLabel.Text = " To Date Reconciled Total"
        Me.bkLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bkLabel.UseCompatibleTextRendering = True
        '
        'depostotPanel
        '
        Me.depostotPanel.BackColor = System.Drawing.Color.Khaki
        Me.depostotPanel.BackgroundImage = CType(resources.GetObject("depostotPanel.BackgroundImage"), System.Drawing.Image)
        Me.depostotPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.depostotPanel.Controls.Add(Me.dRefreshBut)
        Me.depostotPanel.Controls.Add(Me.OtherCK)
        Me.depostotPanel.Controls.Add(Me.ChequeCK)
        Me.depostotPanel.Controls.Add(Me.CashCK)
        Me.depostotPanel.Controls.Add(Me.Label16)
        Me.depostotPanel.Controls.Add(Me.Label15)
        Me.depostotPanel.Controls.Add(Me.Label14)
        Me.depostotPanel.Controls.Add(Me.Label13)
        Me.depostotPanel.Controls.Add(Me.depostotlabel)
        Me.depostotPanel.Controls.Add(Me.othertotlabel)
        Me.depostotPanel.Controls.Add(Me.ChequetotLabel)
        Me.depostotPanel.Controls.Add(Me.cashtotLabel)
        Me.depostotPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.depostotPanel.Location = New System.Drawing.Point(0, 448)
        Me.depostotPanel.Name = "depostotPanel"
        Me.depostotPanel.Size = New System.Drawing.Size(1211, 64)
        Me.depostotPanel.TabIndex = 4
        Me.depostotPanel.Visible = False
        '
        'dRefreshBut
        '
        Me.dRefreshBut.BackColor = System.Drawing.Color.Khaki
        Me.dRefreshBut.BackgroundImage = My.Resources.Resources.butbuto1
        Me.dRefreshBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.dRefreshBut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.dRefreshBut.FlatAppearance.BorderSize = 0
        Me.dRefreshBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.dRefreshBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.dRefreshBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.dRefreshBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dRefreshBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.dRefreshBut.Location = New System.Drawing.Point(11, 17)
        Me.dRefreshBut.Name = "dRefreshBut"
        Me.dRefreshBut.Size = New System.Drawing.Size(62, 30)
        Me.dRefreshBut.TabIndex = 9
        Me.dRefreshBut.Tag = "This button Reloads the  data from Disk and refreshs the list."
        Me.dRefreshBut.Text = "Refresh"
        Me.dRefreshBut.UseVisualStyleBackColor = False
        '
        'OtherCK
        '
        Me.OtherCK.AutoSize = True
        Me.OtherCK.BackColor = System.Drawing.Color.Transparent
        Me.OtherCK.Checked = True
        Me.OtherCK.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OtherCK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OtherCK.Location = New System.Drawing.Point(567, 37)
        Me.OtherCK.Name = "OtherCK"
        Me.OtherCK.Size = New System.Drawing.Size(218, 17)
        Me.OtherCK.TabIndex = 2
        Me.OtherCK.Tag = "Tick this option to remove all other transactions from bank deposit list printout" & _
    ".  Note will not remove from full office copy printout."
        Me.OtherCK.Text = "Tick to remove Other from Bank printout."
        Me.OtherCK.UseVisualStyleBackColor = False
        '
        'ChequeCK
        '
        Me.ChequeCK.AutoSize = True
        Me.ChequeCK.BackColor = System.Drawing.Color.Transparent
        Me.ChequeCK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChequeCK.Location = New System.Drawing.Point(327, 37)
        Me.ChequeCK.Name = "ChequeCK"
        Me.ChequeCK.Size = New System.Drawing.Size(233, 17)
        Me.ChequeCK.TabIndex = 1
        Me.ChequeCK.Tag = "Tick this option to remove cheque transactions from bank deposit list printout.  " & _
    "Note will not remove from full office copy printout."
        Me.ChequeCK.Text = "Tick to remove cheques from Bank printout."
        Me.ChequeCK.UseVisualStyleBackColor = False
        '
        'CashCK
        '
        Me.CashCK.AutoSize = True
        Me.CashCK.BackColor = System.Drawing.Color.Transparent
        Me.CashCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CashCK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CashCK.Location = New System.Drawing.Point(89, 37)
        Me.CashCK.Name = "CashCK"
        Me.CashCK.Size = New System.Drawing.Size(215, 17)
        Me.CashCK.TabIndex = 0
        Me.CashCK.Tag = "Tick this option to remove cash transactions from bank deposit list printout.  No" & _
    "te will not remove from full office copy printout."
        Me.CashCK.Text = "Tick to remove cash from Bank printout."
        Me.CashCK.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Khaki
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(804, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 22)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Total"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Khaki
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(566, 12)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 22)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Other"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Khaki
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(327, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(66, 22)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Cheque"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Khaki
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(89, 12)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 22)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Cash"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'depostotlabel
        '
        Me.depostotlabel.BackColor = System.Drawing.Color.White
        Me.depostotlabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.depostotlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.depostotlabel.ForeColor = System.Drawing.Color.Black
        Me.depostotlabel.Location = New System.Drawing.Point(868, 12)
        Me.depostotlabel.Name = "depostotlabel"
        Me.depostotlabel.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.depostotlabel.Size = New System.Drawing.Size(119, 22)
        Me.depostotlabel.TabIndex = 3
        Me.depostotlabel.Text = "0"
        Me.depostotlabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'othertotlabel
        '
        Me.othertotlabel.BackColor = System.Drawing.Color.White
        Me.othertotlabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.othertotlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.othertotlabel.ForeColor = System.Drawing.Color.Black
        Me.othertotlabel.Location = New System.Drawing.Point(630, 12)
        Me.othertotlabel.Name = "othertotlabel"
        Me.othertotlabel.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.othertotlabel.Size = New System.Drawing.Size(119, 22)
        Me.othertotlabel.TabIndex = 2
        Me.othertotlabel.Text = "0"
        Me.othertotlabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChequetotLabel
        '
        Me.ChequetotLabel.BackColor = System.Drawing.Color.White
        Me.ChequetotLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ChequetotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChequetotLabel.ForeColor = System.Drawing.Color.Black
        Me.ChequetotLabel.Location = New System.Drawing.Point(394, 12)
        Me.ChequetotLabel.Name = "ChequetotLabel"
        Me.ChequetotLabel.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.ChequetotLabel.Size = New System.Drawing.Size(119, 22)
        Me.ChequetotLabel.TabIndex = 1
        Me.ChequetotLabel.Text = "0"
        Me.ChequetotLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cashtotLabel
        '
        Me.cashtotLabel.BackColor = System.Drawing.Color.White
        Me.cashtotLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cashtotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cashtotLabel.ForeColor = System.Drawing.Color.Black
        Me.cashtotLabel.Location = New System.Drawing.Point(153, 12)
        Me.cashtotLabel.Name = "cashtotLabel"
        Me.cashtotLabel.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.cashtotLabel.Size = New System.Drawing.Size(119, 22)
        Me.cashtotLabel.TabIndex = 0
        Me.cashtotLabel.Text = "0"
        Me.cashtotLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'deposPanel
        '
        Me.deposPanel.BackColor = System.Drawing.Color.Khaki
        Me.deposPanel.BackgroundImage = CType(resources.GetObject("deposPanel.BackgroundImage"), System.Drawing.Image)
        Me.deposPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.deposPanel.Controls.Add(Me.PrtResetbut)
        Me.deposPanel.Controls.Add(Me.invbut2)
        Me.deposPanel.Controls.Add(Me.olddeposbut)
        Me.deposPanel.Controls.Add(Me.printslipBut)
        Me.deposPanel.Controls.Add(Me.undeletebut2)
        Me.deposPanel.Controls.Add(Me.deletebut2)
        Me.deposPanel.Controls.Add(Me.changebut2)
        Me.deposPanel.Controls.Add(Me.addbut2)
        Me.deposPanel.Controls.Add(Me.exitbut2)
        Me.deposPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.deposPanel.Location = New System.Drawing.Point(0, 512)
        Me.deposPanel.Name = "deposPanel"
        Me.deposPanel.Size = New System.Drawing.Size(1211, 75)
        Me.deposPanel.TabIndex = 2
        Me.deposPanel.Visible = False
        '
        'PrtResetbut
        '
        Me.PrtResetbut.BackColor = System.Drawing.Color.Transparent
        Me.PrtResetbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PrtResetbut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.PrtResetbut.FlatAppearance.BorderSize = 0
        Me.PrtResetbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PrtResetbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.PrtResetbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrtResetbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrtResetbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PrtResetbut.Image = CType(resources.GetObject("PrtResetbut.Image"), System.Drawing.Image)
        Me.PrtResetbut.Location = New System.Drawing.Point(569, 5)
        Me.PrtResetbut.Name = "PrtResetbut"
        Me.PrtResetbut.Size = New System.Drawing.Size(87, 63)
        Me.PrtResetbut.TabIndex = 5
        Me.PrtResetbut.Tag = "Click to print the deposit list and reset for a new deposit list."
        Me.PrtResetbut.Text = "Print  &Reset"
        Me.PrtResetbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PrtResetbut.UseVisualStyleBackColor = False
        '
        'invbut2
        '
        Me.invbut2.BackColor = System.Drawing.Color.Transparent
        Me.invbut2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.invbut2.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.invbut2.FlatAppearance.BorderSize = 0
        Me.invbut2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.invbut2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.invbut2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.invbut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invbut2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.invbut2.Image = CType(resources.GetObject("invbut2.Image"), System.Drawing.Image)
        Me.invbut2.Location = New System.Drawing.Point(896, 5)
        Me.invbut2.Name = "invbut2"
        Me.invbut2.Size = New System.Drawing.Size(87, 63)
        Me.invbut2.TabIndex = 8
        Me.invbut2.Tag = "Click to load the invoice for the currently highlighted transaction"
        Me.invbut2.Text = "&Load &Invoice"
        Me.invbut2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.invbut2.UseVisualStyleBackColor = False
        '
        'olddeposbut
        '
        Me.olddeposbut.BackColor = System.Drawing.Color.Transparent
        Me.olddeposbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.olddeposbut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.olddeposbut.FlatAppearance.BorderSize = 0
        Me.olddeposbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olddeposbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.olddeposbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.olddeposbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.olddeposbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olddeposbut.Image = CType(resources.GetObject("olddeposbut.Image"), System.Drawing.Image)
        Me.olddeposbut.Location = New System.Drawing.Point(787, 5)
        Me.olddeposbut.Name = "olddeposbut"
        Me.olddeposbut.Size = New System.Drawing.Size(87, 63)
        Me.olddeposbut.TabIndex = 7
        Me.olddeposbut.Tag = "Click to display old deposit lists.  Dislplays dates and totals or list contents.  " & _
    ""
        Me.olddeposbut.Text = "&Old Lists"
        Me.olddeposbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.olddeposbut.UseVisualStyleBackColor = False
        '
        'printslipBut
        '
        Me.printslipBut.BackColor = System.Drawing.Color.Transparent
        Me.printslipBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.printslipBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.printslipBut.FlatAppearance.BorderSize = 0
        Me.printslipBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printslipBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.printslipBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printslipBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printslipBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printslipBut.Image = CType(resources.GetObject("printslipBut.Image"), System.Drawing.Image)
        Me.printslipBut.Location = New System.Drawing.Point(678, 5)
        Me.printslipBut.Name = "printslipBut"
        Me.printslipBut.Size = New System.Drawing.Size(87, 63)
        Me.printslipBut.TabIndex = 6
        Me.printslipBut.Tag = "Click to print deposit list note this will not reset to a new list."
        Me.printslipBut.Text = "&Print"
        Me.printslipBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printslipBut.UseVisualStyleBackColor = False
        '
        'undeletebut2
        '
        Me.undeletebut2.BackColor = System.Drawing.Color.Transparent
        Me.undeletebut2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.undeletebut2.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.undeletebut2.FlatAppearance.BorderSize = 0
        Me.undeletebut2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.undeletebut2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.undeletebut2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.undeletebut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.undeletebut2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.undeletebut2.Image = CType(resources.GetObject("undeletebut2.Image"), System.Drawing.Image)
        Me.undeletebut2.Location = New System.Drawing.Point(460, 5)
        Me.undeletebut2.Name = "undeletebut2"
        Me.undeletebut2.Size = New System.Drawing.Size(87, 63)
        Me.undeletebut2.TabIndex = 4
        Me.undeletebut2.Tag = "Click to undelete last deleted transaction without closing the Screen. "
        Me.undeletebut2.Text = "&Undelete"
        Me.undeletebut2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.undeletebut2.UseVisualStyleBackColor = False
        '
        'deletebut2
        '
        Me.deletebut2.BackColor = System.Drawing.Color.Transparent
        Me.deletebut2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.deletebut2.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.deletebut2.FlatAppearance.BorderSize = 0
        Me.deletebut2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.deletebut2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.deletebut2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.deletebut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deletebut2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.deletebut2.Image = CType(resources.GetObject("deletebut2.Image"), System.Drawing.Image)
        Me.deletebut2.Location = New System.Drawing.Point(351, 5)
        Me.deletebut2.Name = "deletebut2"
        Me.deletebut2.Size = New System.Drawing.Size(87, 63)
        Me.deletebut2.TabIndex = 3
        Me.deletebut2.Tag = "Click to delete the highlighted transaction off the computer, not just the list."
        Me.deletebut2.Text = "&Delete"
        Me.deletebut2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.deletebut2.UseVisualStyleBackColor = False
        '
        'changebut2
        '
        Me.changebut2.BackColor = System.Drawing.Color.Transparent
        Me.changebut2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.changebut2.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.changebut2.FlatAppearance.BorderSize = 0
        Me.changebut2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.changebut2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.changebut2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.changebut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changebut2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.changebut2.Image = CType(resources.GetObject("changebut2.Image"), System.Drawing.Image)
        Me.changebut2.Location = New System.Drawing.Point(242, 5)
        Me.changebut2.Name = "changebut2"
        Me.changebut2.Size = New System.Drawing.Size(87, 63)
        Me.changebut2.TabIndex = 2
        Me.changebut2.Tag = "Click to change transaction or untag deposit to remove from list."
        Me.changebut2.Text = "&Change"
        Me.changebut2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.changebut2.UseVisualStyleBackColor = False
        '
        'addbut2
        '
        Me.addbut2.BackColor = System.Drawing.Color.Transparent
        Me.addbut2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.addbut2.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.addbut2.FlatAppearance.BorderSize = 0
        Me.addbut2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.addbut2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.addbut2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.addbut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addbut2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.addbut2.Image = CType(resources.GetObject("addbut2.Image"), System.Drawing.Image)
        Me.addbut2.Location = New System.Drawing.Point(133, 5)
        Me.addbut2.Name = "addbut2"
        Me.addbut2.Size = New System.Drawing.Size(87, 63)
        Me.addbut2.TabIndex = 1
        Me.addbut2.Tag = "Click to add a new transaction.  Note, does not automatically add to deposit list" & _
    " unless add to deposit list number is the same as the shown list."
        Me.addbut2.Text = "&Add New"
        Me.addbut2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.addbut2.UseVisualStyleBackColor = False
        '
        'exitbut2
        '
        Me.exitbut2.BackColor = System.Drawing.Color.Transparent
        Me.exitbut2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitbut2.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.exitbut2.FlatAppearance.BorderSize = 0
        Me.exitbut2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitbut2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.exitbut2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitbut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbut2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitbut2.Image = My.Resources.Resources.EXIT1
        Me.exitbut2.Location = New System.Drawing.Point(24, 5)
        Me.exitbut2.Name = "exitbut2"
        Me.exitbut2.Size = New System.Drawing.Size(87, 63)
        Me.exitbut2.TabIndex = 0
        Me.exitbut2.Tag = "Click to exit deposit list"
        Me.exitbut2.Text = "E&xit"
        Me.exitbut2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitbut2.UseVisualStyleBackColor = False
        '
        'listPanel
        '
        Me.listPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.listPanel.BackgroundImage = CType(resources.GetObject("listPanel.BackgroundImage"), System.Drawing.Image)
        Me.listPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listPanel.Controls.Add(Me.Button2)
        Me.listPanel.Controls.Add(Me.move2But)
        Me.listPanel.Controls.Add(Me.reconcileBut)
        Me.listPanel.Controls.Add(Me.graphbut)
        Me.listPanel.Controls.Add(Me.invbut)
        Me.listPanel.Controls.Add(Me.findBut)
        Me.listPanel.Controls.Add(Me.spreadbutList)
        Me.listPanel.Controls.Add(Me.printBut)
        Me.listPanel.Controls.Add(Me.undeletebut)
        Me.listPanel.Controls.Add(Me.deletebut)
        Me.listPanel.Controls.Add(Me.multiChangebut)
        Me.listPanel.Controls.Add(Me.changebut)
        Me.listPanel.Controls.Add(Me.addbut)
        Me.listPanel.Controls.Add(Me.exitbut)
        Me.listPanel.Controls.Add(Me.chokbut)
        Me.listPanel.Controls.Add(Me.exitchbut)
        Me.listPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.listPanel.Location = New System.Drawing.Point(0, 587)
        Me.listPanel.Name = "listPanel"
        Me.listPanel.Size = New System.Drawing.Size(1211, 74)
        Me.listPanel.TabIndex = 1
        Me.listPanel.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(1091, 6)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 64)
        Me.Button2.TabIndex = 14
        Me.Button2.Tag = "Click to Collate as 1 Transaction for all highlighted."
        Me.Button2.Text = "C&ollate As 1"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'move2But
        '
        Me.move2But.BackColor = System.Drawing.Color.Transparent
        Me.move2But.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.move2But.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.move2But.FlatAppearance.BorderSize = 0
        Me.move2But.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.move2But.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.move2But.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.move2But.Image = CType(resources.GetObject("move2But.Image"), System.Drawing.Image)
        Me.move2But.Location = New System.Drawing.Point(1011, 6)
        Me.move2But.Name = "move2But"
        Me.move2But.Size = New System.Drawing.Size(74, 64)
        Me.move2But.TabIndex = 13
        Me.move2But.Tag = "Click to Move a transaction to another month.  This cannot be done if transaction " & _
    "is reconciled or the bank lock is on."
        Me.move2But.Text = "&Move To" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A Month"
        Me.move2But.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.move2But.UseCompatibleTextRendering = True
        Me.move2But.UseVisualStyleBackColor = False
        '
        'reconcileBut
        '
        Me.reconcileBut.BackColor = System.Drawing.Color.Transparent
        Me.reconcileBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.reconcileBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.reconcileBut.FlatAppearance.BorderSize = 0
        Me.reconcileBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.reconcileBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reconcileBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.reconcileBut.Image = CType(resources.GetObject("reconcileBut.Image"), System.Drawing.Image)
        Me.reconcileBut.Location = New System.Drawing.Point(931, 6)
        Me.reconcileBut.Name = "reconcileBut"
        Me.reconcileBut.Size = New System.Drawing.Size(74, 64)
        Me.reconcileBut.TabIndex = 10
        Me.reconcileBut.Tag = "Click to reconcile all highlighted transactions within the list."
        Me.reconcileBut.Text = "&Reconcile"
        Me.reconcileBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.reconcileBut.UseVisualStyleBackColor = False
        '
        'graphbut
        '
        Me.graphbut.BackColor = System.Drawing.Color.Transparent
        Me.graphbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.graphbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.graphbut.FlatAppearance.BorderSize = 0
        Me.graphbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.graphbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graphbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.graphbut.Image = CType(resources.GetObject("graphbut.Image"), System.Drawing.Image)
        Me.graphbut.Location = New System.Drawing.Point(852, 6)
        Me.graphbut.Name = "graphbut"
        Me.graphbut.Size = New System.Drawing.Size(74, 64)
        Me.graphbut.TabIndex = 11
        Me.graphbut.Tag = "Click to graph the full list contents."
        Me.graphbut.Text = "&Graph"
        Me.graphbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.graphbut.UseVisualStyleBackColor = False
        '
        'invbut
        '
        Me.invbut.BackColor = System.Drawing.Color.Transparent
        Me.invbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.invbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.invbut.FlatAppearance.BorderSize = 0
        Me.invbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.invbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.invbut.Image = CType(resources.GetObject("invbut.Image"), System.Drawing.Image)
        Me.invbut.Location = New System.Drawing.Point(762, 6)
        Me.invbut.Name = "invbut"
        Me.invbut.Size = New System.Drawing.Size(86, 64)
        Me.invbut.TabIndex = 9
        Me.invbut.Tag = "Click to load the invoice for the currently highlighted transaction"
        Me.invbut.Text = "Load &Invoice"
        Me.invbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.invbut.UseCompatibleTextRendering = True
        Me.invbut.UseVisualStyleBackColor = False
        '
        'findBut
        '
        Me.findBut.BackColor = System.Drawing.Color.Transparent
        Me.findBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.findBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.findBut.FlatAppearance.BorderSize = 0
        Me.findBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.findBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.findBut.Image = CType(resources.GetObject("findBut.Image"), System.Drawing.Image)
        Me.findBut.Location = New System.Drawing.Point(684, 6)
        Me.findBut.Name = "findBut"
        Me.findBut.Size = New System.Drawing.Size(74, 64)
        Me.findBut.TabIndex = 8
        Me.findBut.Tag = "Click to find transactions within a category or group of categories with the ente" & _
    "red find text within the transaction."
        Me.findBut.Text = "&Find"
        Me.findBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.findBut.UseVisualStyleBackColor = False
        '
        'spreadbutList
        '
        Me.spreadbutList.BackColor = System.Drawing.Color.Transparent
        Me.spreadbutList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.spreadbutList.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.spreadbutList.FlatAppearance.BorderSize = 0
        Me.spreadbutList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.spreadbutList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spreadbutList.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spreadbutList.Image = CType(resources.GetObject("spreadbutList.Image"), System.Drawing.Image)
        Me.spreadbutList.Location = New System.Drawing.Point(589, 6)
        Me.spreadbutList.Name = "spreadbutList"
        Me.spreadbutList.Size = New System.Drawing.Size(90, 64)
        Me.spreadbutList.TabIndex = 7
        Me.spreadbutList.Tag = "Click to print or export all transactions or selected transactions in category or" & _
    "der with subtotals."
        Me.spreadbutList.Text = "Print  &Spread" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sheet"
        Me.spreadbutList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.spreadbutList.UseCompatibleTextRendering = True
        Me.spreadbutList.UseVisualStyleBackColor = False
        '
        'printBut
        '
        Me.printBut.BackColor = System.Drawing.Color.Transparent
        Me.printBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.printBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.printBut.FlatAppearance.BorderSize = 0
        Me.printBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printBut.Image = CType(resources.GetObject("printBut.Image"), System.Drawing.Image)
        Me.printBut.Location = New System.Drawing.Point(510, 6)
        Me.printBut.Name = "printBut"
        Me.printBut.Size = New System.Drawing.Size(74, 64)
        Me.printBut.TabIndex = 6
        Me.printBut.Tag = "Click to print or export all or selected items as listed by the way the list is s" & _
    "orted. "
        Me.printBut.Text = "&Print"
        Me.printBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printBut.UseVisualStyleBackColor = False
        '
        'undeletebut
        '
        Me.undeletebut.BackColor = System.Drawing.Color.Transparent
        Me.undeletebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.undeletebut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.undeletebut.FlatAppearance.BorderSize = 0
        Me.undeletebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.undeletebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.undeletebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.undeletebut.Image = CType(resources.GetObject("undeletebut.Image"), System.Drawing.Image)
        Me.undeletebut.Location = New System.Drawing.Point(431, 6)
        Me.undeletebut.Name = "undeletebut"
        Me.undeletebut.Size = New System.Drawing.Size(74, 64)
        Me.undeletebut.TabIndex = 5
        Me.undeletebut.Tag = "Click to undelete last Deleted transaction without closing the Screen. "
        Me.undeletebut.Text = "&Undelete"
        Me.undeletebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.undeletebut.UseVisualStyleBackColor = False
        '
        'deletebut
        '
        Me.deletebut.BackColor = System.Drawing.Color.Transparent
        Me.deletebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.deletebut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.deletebut.FlatAppearance.BorderSize = 0
        Me.deletebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.deletebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deletebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.deletebut.Image = CType(resources.GetObject("deletebut.Image"), System.Drawing.Image)
        Me.deletebut.Location = New System.Drawing.Point(352, 6)
        Me.deletebut.Name = "deletebut"
        Me.deletebut.Size = New System.Drawing.Size(74, 64)
        Me.deletebut.TabIndex = 4
        Me.deletebut.Tag = "Click to delete the highlighted transaction off the computer, not just the list."
        Me.deletebut.Text = "&Delete"
        Me.deletebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.deletebut.UseVisualStyleBackColor = False
        '
        'multiChangebut
        '
        Me.multiChangebut.BackColor = System.Drawing.Color.Transparent
        Me.multiChangebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.multiChangebut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.multiChangebut.FlatAppearance.BorderSize = 0
        Me.multiChangebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.multiChangebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.multiChangebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.multiChangebut.Image = CType(resources.GetObject("multiChangebut.Image"), System.Drawing.Image)
        Me.multiChangebut.Location = New System.Drawing.Point(242, 6)
        Me.multiChangebut.Name = "multiChangebut"
        Me.multiChangebut.Size = New System.Drawing.Size(106, 64)
        Me.multiChangebut.TabIndex = 3
        Me.multiChangebut.Tag = "Click to Change multi selected transactions.  This cannot be done if transaction " & _
    "is reconciled or the bank lock is on."
        Me.multiChangebut.Text = "Change/Move or Un-Pay Selected"
        Me.multiChangebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.multiChangebut.UseVisualStyleBackColor = False
        '
        'changebut
        '
        Me.changebut.BackColor = System.Drawing.Color.Transparent
        Me.changebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.changebut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.changebut.FlatAppearance.BorderSize = 0
        Me.changebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.changebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.changebut.Image = CType(resources.GetObject("changebut.Image"), System.Drawing.Image)
        Me.changebut.Location = New System.Drawing.Point(163, 6)
        Me.changebut.Name = "changebut"
        Me.changebut.Size = New System.Drawing.Size(74, 64)
        Me.changebut.TabIndex = 2
        Me.changebut.Tag = "Click to change a transaction "
        Me.changebut.Text = "&Change"
        Me.changebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.changebut.UseVisualStyleBackColor = False
        '
        'addbut
        '
        Me.addbut.BackColor = System.Drawing.Color.Transparent
        Me.addbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.addbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.addbut.FlatAppearance.BorderSize = 0
        Me.addbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.addbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.addbut.Image = CType(resources.GetObject("addbut.Image"), System.Drawing.Image)
        Me.addbut.Location = New System.Drawing.Point(84, 6)
        Me.addbut.Name = "addbut"
        Me.addbut.Size = New System.Drawing.Size(74, 64)
        Me.addbut.TabIndex = 1
        Me.addbut.Tag = "Click to add a new transaction to the computer, it may not add to the list unless " & _
    "it falls within the list find criteria."
        Me.addbut.Text = "&Add New"
        Me.addbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.addbut.UseVisualStyleBackColor = False
        '
        'exitbut
        '
        Me.exitbut.BackColor = System.Drawing.Color.Transparent
        Me.exitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.exitbut.FlatAppearance.BorderSize = 0
        Me.exitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitbut.Image = My.Resources.Resources.EXIT1
        Me.exitbut.Location = New System.Drawing.Point(5, 6)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(74, 64)
        Me.exitbut.TabIndex = 0
        Me.exitbut.Tag = "Click to exit transaction list."
        Me.exitbut.Text = "E&xit"
        Me.exitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitbut.UseVisualStyleBackColor = False
        '
        'chokbut
        '
        Me.chokbut.Image = CType(resources.GetObject("chokbut.Image"), System.Drawing.Image)
        Me.chokbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chokbut.Location = New System.Drawing.Point(620, 266)
        Me.chokbut.Name = "chokbut"
        Me.chokbut.Size = New System.Drawing.Size(65, 61)
        Me.chokbut.TabIndex = 11
        Me.chokbut.Tag = "&Ok"
        Me.chokbut.Text = "&Ok  "
        Me.chokbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'exitchbut
        '
        Me.exitchbut.Image = CType(resources.GetObject("exitchbut.Image"), System.Drawing.Image)
        Me.exitchbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.exitchbut.Location = New System.Drawing.Point(329, 266)
        Me.exitchbut.Name = "exitchbut"
        Me.exitchbut.Size = New System.Drawing.Size(65, 61)
        Me.exitchbut.TabIndex = 12
        Me.exitchbut.Text = "E&xit"
        Me.exitchbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'botpanel
        '
        Me.botpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.botpanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 661)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(1211, 38)
        Me.botpanel.TabIndex = 12
        '
        'helpbox
        '
        Me.helpbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.Location = New System.Drawing.Point(13, 12)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(1184, 16)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Tag = "Northwind Apps  0400000000          info@northwind.example"
        Me.helpbox.Text = "Northwind Apps  0400000000 "
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AmountCk
        '
        Me.AmountCk.AutoSize = True
        Me.AmountCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AmountCk.Location = New System.Drawing.Point(11, 255)
        Me.AmountCk.Name = "AmountCk"
        Me.AmountCk.Size = New System.Drawing.Size(138, 19)
        Me.AmountCk.TabIndex = 14
        Me.AmountCk.TabStop = False
        Me.AmountCk.Tag = "Select the field to search in."
        Me.AmountCk.Text = "&Transaction Amount "
        Me.AmountCk.UseVisualStyleBackColor = True
        '
        'listForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1211, 699)
        Me.ControlBox = False
        Me.Controls.Add(Me.multiChangePanel)
        Me.Controls.Add(Me.movePanel)
        Me.Controls.Add(Me.findPanel)
        Me.Controls.Add(Me.openSBarBut)
        Me.Controls.Add(Me.deposlistpanel)
        Me.Controls.Add(Me.Listall)
        Me.Controls.Add(Me.scrollPanel)
        Me.Controls.Add(Me.toppanel)
        Me.Controls.Add(Me.totalPanel)
        Me.Controls.Add(Me.depostotPanel)
        Me.Controls.Add(Me.deposPanel)
        Me.Controls.Add(Me.listPanel)
        Me.Controls.Add(Me.botpanel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(150, 150)
        Me.Name = "listForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.findPanel.ResumeLayout(False)
        Me.findPanel.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.multiChangePanel.ResumeLayout(False)
        Me.multiChangePanel.PerformLayout()
        Me.scrollPanel.ResumeLayout(False)
        Me.movePanel.ResumeLayout(False)
        Me.deposlistpanel.ResumeLayout(False)
        Me.toppanel.ResumeLayout(False)
        Me.toppanel.PerformLayout()
        Me.topbutpanel.ResumeLayout(False)
        Me.topdatePanel.ResumeLayout(False)
        Me.statedatePanel.ResumeLayout(False)
        Me.statedatePanel.PerformLayout()
        Me.totalPanel.ResumeLayout(False)
        Me.balPanel.ResumeLayout(False)
        Me.depostotPanel.ResumeLayout(False)
        Me.depostotPanel.PerformLayout()
        Me.deposPanel.ResumeLayout(False)
        Me.listPanel.ResumeLayout(False)
        Me.botpanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
