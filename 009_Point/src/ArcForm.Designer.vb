Namespace Point
Partial Class ArcForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ArcForm))
        Me.archall = New System.Windows.Forms.ListView
        Me.daycol = New System.Windows.Forms.ColumnHeader
        Me.timeCol = New System.Windows.Forms.ColumnHeader
        Me.tillCol = New System.Windows.Forms.ColumnHeader
        Me.InvNumcol = New System.Windows.Forms.ColumnHeader
        Me.actcol = New System.Windows.Forms.ColumnHeader
        Me.NameCol = New System.Windows.Forms.ColumnHeader
        Me.Statcol = New System.Windows.Forms.ColumnHeader
        Me.cashoutCol = New System.Windows.Forms.ColumnHeader
        Me.paidCol = New System.Windows.Forms.ColumnHeader
        Me.onActCol = New System.Windows.Forms.ColumnHeader
        Me.TotalCol = New System.Windows.Forms.ColumnHeader
        Me.paycol = New System.Windows.Forms.ColumnHeader
        Me.OrderCol = New System.Windows.Forms.ColumnHeader
        Me.Staffcol = New System.Windows.Forms.ColumnHeader
        Me.taxCol = New System.Windows.Forms.ColumnHeader
        Me.rateCol = New System.Windows.Forms.ColumnHeader
        Me.pointeCol = New System.Windows.Forms.ColumnHeader
        Me.crDateCol = New System.Windows.Forms.ColumnHeader
        Me.phCol = New System.Windows.Forms.ColumnHeader
        Me.tendCol = New System.Windows.Forms.ColumnHeader
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LoadingLabel = New System.Windows.Forms.Label
        Me.Timerscroll = New System.Windows.Forms.Timer(Me.components)
        Me.IvfindPanel = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.PaymentCombo = New System.Windows.Forms.ComboBox
        Me.FindTopLabel = New System.Windows.Forms.Label
        Me.findBox = New System.Windows.Forms.TextBox
        Me.AllActBut = New System.Windows.Forms.Button
        Me.salesCombo = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cashbut = New System.Windows.Forms.Button
        Me.ExitarchSetupBut = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.OneActBut = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.orderLabel = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.salemanCk = New System.Windows.Forms.CheckBox
        Me.PayCk = New System.Windows.Forms.CheckBox
        Me.toppanel = New System.Windows.Forms.Panel
        Me.TillBox = New System.Windows.Forms.TextBox
        Me.dayPanel = New System.Windows.Forms.Panel
        Me.dayLabel = New System.Windows.Forms.Label
        Me.AllBut = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.DayUpBut = New System.Windows.Forms.Button
        Me.DayDnBut = New System.Windows.Forms.Button
        Me.TillUpBut = New System.Windows.Forms.Button
        Me.topbutpanel = New System.Windows.Forms.Panel
        Me.helpBut = New System.Windows.Forms.Button
        Me.tmaxbut = New System.Windows.Forms.Button
        Me.texitbut = New System.Windows.Forms.Button
        Me.Tminbut = New System.Windows.Forms.Button
        Me.TillDnBut = New System.Windows.Forms.Button
        Me.monthDnBut = New System.Windows.Forms.Button
        Me.tillLabel = New System.Windows.Forms.Label
        Me.countLabel = New System.Windows.Forms.Label
        Me.MonthUpBut = New System.Windows.Forms.Button
        Me.toplabel = New System.Windows.Forms.Label
        Me.monthLabel = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.totalPanel = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.CardLabel = New System.Windows.Forms.Label
        Me.taxLabel = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.chqeLabel = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.eftposLabel = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.cashlabel = New System.Windows.Forms.Label
        Me.taggedbut = New System.Windows.Forms.Button
        Me.nottagbut = New System.Windows.Forms.Button
        Me.archPanel = New System.Windows.Forms.Panel
        Me.staffSalesBut = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.CashoutLabel = New System.Windows.Forms.Label
        Me.OkTopBut = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PartsFindBut = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.PaidLabel = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.salesbut = New System.Windows.Forms.Button
        Me.printBut = New System.Windows.Forms.Button
        Me.totLabel = New System.Windows.Forms.Label
        Me.showbut = New System.Windows.Forms.Button
        Me.NotPaidLabel = New System.Windows.Forms.Label
        Me.exitbut = New System.Windows.Forms.Button
        Me.chokbut = New System.Windows.Forms.Button
        Me.exitchbut = New System.Windows.Forms.Button
        Me.botpanel = New System.Windows.Forms.Panel
        Me.helpbox = New System.Windows.Forms.Label
        Me.openSBarBut = New System.Windows.Forms.Button
        Me.scrollPanel = New System.Windows.Forms.Panel
        Me.openBut = New System.Windows.Forms.Button
        Me.LeftBut = New System.Windows.Forms.Button
        Me.PDnBut = New System.Windows.Forms.Button
        Me.DnBut = New System.Windows.Forms.Button
        Me.RighBut = New System.Windows.Forms.Button
        Me.PUpBut = New System.Windows.Forms.Button
        Me.upBut = New System.Windows.Forms.Button
        Me.PBotBut = New System.Windows.Forms.Button
        Me.PTopBut = New System.Windows.Forms.Button
        Me.IvfindPanel.SuspendLayout()
        Me.toppanel.SuspendLayout()
        Me.dayPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.totalPanel.SuspendLayout()
        Me.archPanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.scrollPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'archall
        '
        Me.archall.Alignment = System.Windows.Forms.ListViewAlignment.[Default]
        Me.archall.AllowColumnReorder = True
        Me.archall.AutoArrange = False
        Me.archall.BackColor = System.Drawing.SystemColors.Control
        Me.archall.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.daycol, Me.timeCol, Me.tillCol, Me.InvNumcol, Me.actcol, Me.NameCol, Me.Statcol, Me.cashoutCol, Me.paidCol, Me.onActCol, Me.TotalCol, Me.paycol, Me.OrderCol, Me.Staffcol, Me.taxCol, Me.rateCol, Me.pointeCol, Me.crDateCol, Me.phCol, Me.tendCol})
        Me.archall.Dock = System.Windows.Forms.DockStyle.Fill
        Me.archall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.archall.ForeColor = System.Drawing.Color.Black
        Me.archall.FullRowSelect = True
        Me.archall.GridLines = True
        Me.archall.HideSelection = False
        Me.archall.Location = New System.Drawing.Point(0, 50)
        Me.archall.Margin = New System.Windows.Forms.Padding(0)
        Me.archall.Name = "archall"
        Me.archall.Size = New System.Drawing.Size(955, 469)
        Me.archall.TabIndex = 0
        Me.archall.Tag = "To highlight more than 1 Invoice, hold down the [Ctrl] key and click.    To Sort ar" & _
            "ch click on the column header.   Just drag column at top to move column.      "
        Me.archall.UseCompatibleStateImageBehavior = False
        Me.archall.View = System.Windows.Forms.View.Details
        Me.archall.VirtualMode = True
        '
        'daycol
        '
        Me.daycol.Text = "*Day"
        Me.daycol.Width = 40
        '
        'timeCol
        '
        Me.timeCol.Text = "Time"
        Me.timeCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.timeCol.Width = 50
        '
        'tillCol
        '
        Me.tillCol.Text = "Till"
        Me.tillCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tillCol.Width = 40
        '
        'InvNumcol
        '
        Me.InvNumcol.Text = "Invoice"
        '
        'actcol
        '
        Me.actcol.Text = "Account"
        Me.actcol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NameCol
        '
        Me.NameCol.Text = "    Name"
        Me.NameCol.Width = 240
        '
        'Statcol
        '
        Me.Statcol.Text = "Status"
        Me.Statcol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Statcol.Width = 70
        '
        'cashoutCol
        '
        Me.cashoutCol.Text = "CashOut"
        Me.cashoutCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cashoutCol.Width = 70
        '
        'paidCol
        '
        Me.paidCol.Text = " Paid"
        Me.paidCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.paidCol.Width = 90
        '
        'onActCol
        '
        Me.onActCol.Text = " On Account"
        Me.onActCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.onActCol.Width = 90
        '
        'TotalCol
        '
        Me.TotalCol.Text = "Total   "
        Me.TotalCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalCol.Width = 90
        '
        'paycol
        '
        Me.paycol.Text = "PayType"
        Me.paycol.Width = 90
        '
        'OrderCol
        '
        Me.OrderCol.Text = "Order Field"
        Me.OrderCol.Width = 100
        '
        'Staffcol
        '
        Me.Staffcol.Text = " Staff"
        Me.Staffcol.Width = 120
        '
        'taxCol
        '
        Me.taxCol.Text = " Tax    "
        Me.taxCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.taxCol.Width = 85
        '
        'rateCol
        '
        Me.rateCol.Text = "Rate"
        Me.rateCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.rateCol.Width = 50
        '
        'pointeCol
        '
        Me.pointeCol.Text = " Points  "
        Me.pointeCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.pointeCol.Width = 90
        '
        'crDateCol
        '
        Me.crDateCol.Text = "Created"
        Me.crDateCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.crDateCol.Width = 96
        '
        'phCol
        '
        Me.phCol.Text = "Phone         "
        Me.phCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.phCol.Width = 100
        '
        'tendCol
        '
        Me.tendCol.Text = "Tendered"
        Me.tendCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tendCol.Width = 90
        '
        'Timer1
        '
        '
        'LoadingLabel
        '
        Me.LoadingLabel.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.LoadingLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LoadingLabel.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadingLabel.Location = New System.Drawing.Point(55, 109)
        Me.LoadingLabel.Name = "LoadingLabel"
        Me.LoadingLabel.Size = New System.Drawing.Size(467, 68)
        Me.LoadingLabel.TabIndex = 24
        Me.LoadingLabel.Text = "Loading Invoices"
        Me.LoadingLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LoadingLabel.Visible = False
        '
        'Timerscroll
        '
        Me.Timerscroll.Interval = 250
        '
        'IvfindPanel
        '
        Me.IvfindPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.IvfindPanel.BackgroundImage = CType(resources.GetObject("IvfindPanel.BackgroundImage"), System.Drawing.Image)
        Me.IvfindPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.IvfindPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IvfindPanel.Controls.Add(Me.Button1)
        Me.IvfindPanel.Controls.Add(Me.LoadingLabel)
        Me.IvfindPanel.Controls.Add(Me.PaymentCombo)
        Me.IvfindPanel.Controls.Add(Me.FindTopLabel)
        Me.IvfindPanel.Controls.Add(Me.findBox)
        Me.IvfindPanel.Controls.Add(Me.AllActBut)
        Me.IvfindPanel.Controls.Add(Me.salesCombo)
        Me.IvfindPanel.Controls.Add(Me.Label8)
        Me.IvfindPanel.Controls.Add(Me.cashbut)
        Me.IvfindPanel.Controls.Add(Me.ExitarchSetupBut)
        Me.IvfindPanel.Controls.Add(Me.Label9)
        Me.IvfindPanel.Controls.Add(Me.OneActBut)
        Me.IvfindPanel.Controls.Add(Me.Label15)
        Me.IvfindPanel.Controls.Add(Me.Label10)
        Me.IvfindPanel.Controls.Add(Me.orderLabel)
        Me.IvfindPanel.Controls.Add(Me.Label11)
        Me.IvfindPanel.Controls.Add(Me.salemanCk)
        Me.IvfindPanel.Controls.Add(Me.PayCk)
        Me.IvfindPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IvfindPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IvfindPanel.Location = New System.Drawing.Point(195, 136)
        Me.IvfindPanel.Name = "IvfindPanel"
        Me.IvfindPanel.Size = New System.Drawing.Size(573, 277)
        Me.IvfindPanel.TabIndex = 23
        Me.IvfindPanel.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SeaGreen
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(410, 70)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(74, 24)
        Me.Button1.TabIndex = 10
        Me.Button1.Tag = "Clears the text to find box."
        Me.Button1.Text = "Clear Text"
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = False
        '
        'PaymentCombo
        '
        Me.PaymentCombo.DropDownHeight = 300
        Me.PaymentCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PaymentCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaymentCombo.IntegralHeight = False
        Me.PaymentCombo.Location = New System.Drawing.Point(356, 139)
        Me.PaymentCombo.Name = "PaymentCombo"
        Me.PaymentCombo.Size = New System.Drawing.Size(188, 24)
        Me.PaymentCombo.TabIndex = 68
        Me.PaymentCombo.Tag = "Sales Persion list - Select a name."
        Me.PaymentCombo.Visible = False
        '
        'FindTopLabel
        '
        Me.FindTopLabel.BackColor = System.Drawing.Color.Transparent
        Me.FindTopLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FindTopLabel.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FindTopLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FindTopLabel.Location = New System.Drawing.Point(30, 19)
        Me.FindTopLabel.Name = "FindTopLabel"
        Me.FindTopLabel.Size = New System.Drawing.Size(514, 34)
        Me.FindTopLabel.TabIndex = 32
        Me.FindTopLabel.Text = "Find Invoices "
        Me.FindTopLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'findBox
        '
        Me.findBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.findBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.findBox.BackColor = System.Drawing.Color.White
        Me.findBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findBox.Location = New System.Drawing.Point(128, 70)
        Me.findBox.Name = "findBox"
        Me.findBox.Size = New System.Drawing.Size(272, 22)
        Me.findBox.TabIndex = 0
        Me.findBox.Tag = "Enter the Text to Find on Form. "
        '
        'AllActBut
        '
        Me.AllActBut.BackColor = System.Drawing.Color.Transparent
        Me.AllActBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AllActBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.AllActBut.FlatAppearance.BorderSize = 0
        Me.AllActBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SeaGreen
        Me.AllActBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.AllActBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AllActBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllActBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AllActBut.Image = CType(resources.GetObject("AllActBut.Image"), System.Drawing.Image)
        Me.AllActBut.Location = New System.Drawing.Point(264, 188)
        Me.AllActBut.Name = "AllActBut"
        Me.AllActBut.Size = New System.Drawing.Size(83, 63)
        Me.AllActBut.TabIndex = 0
        Me.AllActBut.Tag = "Click to load Invoices for All accounts or Find sub groups."
        Me.AllActBut.Text = "&All Accounts"
        Me.AllActBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.AllActBut.UseVisualStyleBackColor = False
        '
        'salesCombo
        '
        Me.salesCombo.DropDownHeight = 150
        Me.salesCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.salesCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.salesCombo.IntegralHeight = False
        Me.salesCombo.Location = New System.Drawing.Point(70, 139)
        Me.salesCombo.Name = "salesCombo"
        Me.salesCombo.Size = New System.Drawing.Size(190, 24)
        Me.salesCombo.TabIndex = 2
        Me.salesCombo.Tag = "Drop down arch to select sales Person. "
        Me.salesCombo.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.SeaGreen
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label8.Location = New System.Drawing.Point(569, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(2, 270)
        Me.Label8.TabIndex = 7
        '
        'cashbut
        '
        Me.cashbut.BackColor = System.Drawing.Color.Transparent
        Me.cashbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cashbut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.cashbut.FlatAppearance.BorderSize = 0
        Me.cashbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SeaGreen
        Me.cashbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.cashbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cashbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cashbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cashbut.Image = CType(resources.GetObject("cashbut.Image"), System.Drawing.Image)
        Me.cashbut.Location = New System.Drawing.Point(463, 188)
        Me.cashbut.Name = "cashbut"
        Me.cashbut.Size = New System.Drawing.Size(80, 63)
        Me.cashbut.TabIndex = 2
        Me.cashbut.Tag = "Click to load Invoices for Cash accounts or Find sub groups."
        Me.cashbut.Text = "&Cash"
        Me.cashbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cashbut.UseVisualStyleBackColor = False
        '
        'ExitarchSetupBut
        '
        Me.ExitarchSetupBut.BackColor = System.Drawing.Color.Transparent
        Me.ExitarchSetupBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitarchSetupBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.ExitarchSetupBut.FlatAppearance.BorderSize = 0
        Me.ExitarchSetupBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SeaGreen
        Me.ExitarchSetupBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.ExitarchSetupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitarchSetupBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitarchSetupBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitarchSetupBut.Image = CType(resources.GetObject("ExitarchSetupBut.Image"), System.Drawing.Image)
        Me.ExitarchSetupBut.Location = New System.Drawing.Point(118, 188)
        Me.ExitarchSetupBut.Name = "ExitarchSetupBut"
        Me.ExitarchSetupBut.Size = New System.Drawing.Size(82, 63)
        Me.ExitarchSetupBut.TabIndex = 3
        Me.ExitarchSetupBut.Tag = "Click to Exit find select."
        Me.ExitarchSetupBut.Text = "E&xit"
        Me.ExitarchSetupBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ExitarchSetupBut.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Location = New System.Drawing.Point(0, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(3, 270)
        Me.Label9.TabIndex = 10
        '
        'OneActBut
        '
        Me.OneActBut.BackColor = System.Drawing.Color.Transparent
        Me.OneActBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OneActBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.OneActBut.FlatAppearance.BorderSize = 0
        Me.OneActBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SeaGreen
        Me.OneActBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.OneActBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OneActBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OneActBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OneActBut.Image = CType(resources.GetObject("OneActBut.Image"), System.Drawing.Image)
        Me.OneActBut.Location = New System.Drawing.Point(365, 188)
        Me.OneActBut.Name = "OneActBut"
        Me.OneActBut.Size = New System.Drawing.Size(80, 63)
        Me.OneActBut.TabIndex = 1
        Me.OneActBut.Tag = "Click to load Invoices for One accounts or Find sub groups."
        Me.OneActBut.Text = "&1 Account"
        Me.OneActBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.OneActBut.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(125, 95)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(283, 30)
        Me.Label15.TabIndex = 56
        Me.Label15.Text = "Leave blank to list All and speed up search. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or Find i" & _
            "n Name, Address, Cheque No., Phone No. "
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.SeaGreen
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label10.Location = New System.Drawing.Point(0, 273)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(571, 2)
        Me.Label10.TabIndex = 9
        '
        'orderLabel
        '
        Me.orderLabel.BackColor = System.Drawing.Color.Transparent
        Me.orderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.orderLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.orderLabel.Location = New System.Drawing.Point(28, 63)
        Me.orderLabel.Name = "orderLabel"
        Me.orderLabel.Padding = New System.Windows.Forms.Padding(0, 10, 170, 0)
        Me.orderLabel.Size = New System.Drawing.Size(516, 68)
        Me.orderLabel.TabIndex = 20
        Me.orderLabel.Tag = ""
        Me.orderLabel.Text = " Text To Find   "
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(571, 3)
        Me.Label11.TabIndex = 8
        '
        'salemanCk
        '
        Me.salemanCk.AutoSize = True
        Me.salemanCk.BackColor = System.Drawing.Color.Transparent
        Me.salemanCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.salemanCk.Location = New System.Drawing.Point(21, 142)
        Me.salemanCk.Name = "salemanCk"
        Me.salemanCk.Size = New System.Drawing.Size(222, 19)
        Me.salemanCk.TabIndex = 70
        Me.salemanCk.Tag = "Tick to find for one sales person only."
        Me.salemanCk.Text = "Staff    ( Tick to find by sales person )"
        Me.salemanCk.UseVisualStyleBackColor = False
        '
        'PayCk
        '
        Me.PayCk.AutoSize = True
        Me.PayCk.BackColor = System.Drawing.Color.Transparent
        Me.PayCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayCk.Location = New System.Drawing.Point(283, 142)
        Me.PayCk.Name = "PayCk"
        Me.PayCk.Size = New System.Drawing.Size(245, 19)
        Me.PayCk.TabIndex = 70
        Me.PayCk.Tag = "Tick to find by payment type only."
        Me.PayCk.Text = "Payment    ( Tick to find by payment type)"
        Me.PayCk.UseVisualStyleBackColor = False
        '
        'toppanel
        '
        Me.toppanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.toppanel.BackgroundImage = Global.My.Resources.Resources.butbarB3
        Me.toppanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.toppanel.Controls.Add(Me.TillBox)
        Me.toppanel.Controls.Add(Me.dayPanel)
        Me.toppanel.Controls.Add(Me.TillUpBut)
        Me.toppanel.Controls.Add(Me.topbutpanel)
        Me.toppanel.Controls.Add(Me.TillDnBut)
        Me.toppanel.Controls.Add(Me.monthDnBut)
        Me.toppanel.Controls.Add(Me.tillLabel)
        Me.toppanel.Controls.Add(Me.countLabel)
        Me.toppanel.Controls.Add(Me.MonthUpBut)
        Me.toppanel.Controls.Add(Me.toplabel)
        Me.toppanel.Controls.Add(Me.monthLabel)
        Me.toppanel.Controls.Add(Me.Label24)
        Me.toppanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toppanel.ForeColor = System.Drawing.Color.Navy
        Me.toppanel.Location = New System.Drawing.Point(0, 0)
        Me.toppanel.Name = "toppanel"
        Me.toppanel.Size = New System.Drawing.Size(1008, 50)
        Me.toppanel.TabIndex = 0
        '
        'TillBox
        '
        Me.TillBox.BackColor = System.Drawing.Color.Lavender
        Me.TillBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TillBox.ForeColor = System.Drawing.Color.Indigo
        Me.TillBox.Location = New System.Drawing.Point(54, 18)
        Me.TillBox.MaxLength = 2
        Me.TillBox.Name = "TillBox"
        Me.TillBox.Size = New System.Drawing.Size(39, 24)
        Me.TillBox.TabIndex = 71
        Me.TillBox.TabStop = False
        Me.TillBox.Tag = "Set Till number to list sales for that till on screen."
        Me.TillBox.Text = "00"
        Me.TillBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dayPanel
        '
        Me.dayPanel.BackColor = System.Drawing.Color.Transparent
        Me.dayPanel.Controls.Add(Me.dayLabel)
        Me.dayPanel.Controls.Add(Me.AllBut)
        Me.dayPanel.Controls.Add(Me.Label18)
        Me.dayPanel.Controls.Add(Me.DayUpBut)
        Me.dayPanel.Controls.Add(Me.DayDnBut)
        Me.dayPanel.Location = New System.Drawing.Point(311, 5)
        Me.dayPanel.Name = "dayPanel"
        Me.dayPanel.Size = New System.Drawing.Size(169, 43)
        Me.dayPanel.TabIndex = 73
        '
        'dayLabel
        '
        Me.dayLabel.BackColor = System.Drawing.Color.Lavender
        Me.dayLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dayLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dayLabel.ForeColor = System.Drawing.Color.Indigo
        Me.dayLabel.Location = New System.Drawing.Point(42, 14)
        Me.dayLabel.Name = "dayLabel"
        Me.dayLabel.Size = New System.Drawing.Size(39, 23)
        Me.dayLabel.TabIndex = 2
        Me.dayLabel.Tag = "Set the day you wish to see sales for or press ALL for the full month. Click the " & _
            "lable to quick set to today."
        Me.dayLabel.Text = "All"
        Me.dayLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AllBut
        '
        Me.AllBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AllBut.BackgroundImage = CType(resources.GetObject("AllBut.BackgroundImage"), System.Drawing.Image)
        Me.AllBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AllBut.FlatAppearance.BorderSize = 0
        Me.AllBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.MediumPurple
        Me.AllBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lavender
        Me.AllBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AllBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllBut.ForeColor = System.Drawing.Color.Indigo
        Me.AllBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.AllBut.Location = New System.Drawing.Point(120, 3)
        Me.AllBut.Name = "AllBut"
        Me.AllBut.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.AllBut.Size = New System.Drawing.Size(44, 34)
        Me.AllBut.TabIndex = 3
        Me.AllBut.Tag = "Set the day you wish to see sales for or press ALL for the full month. Click the " & _
            "lable to quick set to today."
        Me.AllBut.Text = "All"
        Me.AllBut.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Indigo
        Me.Label18.Location = New System.Drawing.Point(49, 2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(26, 13)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Day"
        '
        'DayUpBut
        '
        Me.DayUpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DayUpBut.BackgroundImage = CType(resources.GetObject("DayUpBut.BackgroundImage"), System.Drawing.Image)
        Me.DayUpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DayUpBut.FlatAppearance.BorderSize = 0
        Me.DayUpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.MediumPurple
        Me.DayUpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lavender
        Me.DayUpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DayUpBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.DayUpBut.Location = New System.Drawing.Point(82, 3)
        Me.DayUpBut.Name = "DayUpBut"
        Me.DayUpBut.Size = New System.Drawing.Size(38, 34)
        Me.DayUpBut.TabIndex = 1
        Me.DayUpBut.Tag = "Set the day you wish to see sales for or press ALL for the full month. Click the " & _
            "lable to quick set to today."
        Me.DayUpBut.UseVisualStyleBackColor = False
        '
        'DayDnBut
        '
        Me.DayDnBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DayDnBut.BackgroundImage = CType(resources.GetObject("DayDnBut.BackgroundImage"), System.Drawing.Image)
        Me.DayDnBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DayDnBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.DayDnBut.FlatAppearance.BorderSize = 0
        Me.DayDnBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.MediumPurple
        Me.DayDnBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lavender
        Me.DayDnBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DayDnBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.DayDnBut.Location = New System.Drawing.Point(4, 3)
        Me.DayDnBut.Name = "DayDnBut"
        Me.DayDnBut.Size = New System.Drawing.Size(38, 34)
        Me.DayDnBut.TabIndex = 0
        Me.DayDnBut.Tag = "Set the day you wish to see sales for or press ALL for the full month. Click the " & _
            "lable to quick set to today."
        Me.DayDnBut.UseVisualStyleBackColor = False
        '
        'TillUpBut
        '
        Me.TillUpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TillUpBut.BackgroundImage = CType(resources.GetObject("TillUpBut.BackgroundImage"), System.Drawing.Image)
        Me.TillUpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TillUpBut.FlatAppearance.BorderSize = 0
        Me.TillUpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.MediumPurple
        Me.TillUpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lavender
        Me.TillUpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TillUpBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.TillUpBut.Location = New System.Drawing.Point(93, 8)
        Me.TillUpBut.Name = "TillUpBut"
        Me.TillUpBut.Size = New System.Drawing.Size(38, 34)
        Me.TillUpBut.TabIndex = 1
        Me.TillUpBut.Tag = "Set Till number to list sales for that till on screen."
        Me.TillUpBut.UseVisualStyleBackColor = False
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(885, 10)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(113, 28)
        Me.topbutpanel.TabIndex = 59
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.helpBut.BackgroundImage = Global.My.Resources.Resources.buthelp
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
        Me.tmaxbut.BackgroundImage = Global.My.Resources.Resources.butmax1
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
        Me.texitbut.BackgroundImage = Global.My.Resources.Resources.butexit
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
        Me.Tminbut.BackgroundImage = Global.My.Resources.Resources.butmin1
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
        'TillDnBut
        '
        Me.TillDnBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TillDnBut.BackgroundImage = CType(resources.GetObject("TillDnBut.BackgroundImage"), System.Drawing.Image)
        Me.TillDnBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TillDnBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.TillDnBut.FlatAppearance.BorderSize = 0
        Me.TillDnBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.MediumPurple
        Me.TillDnBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lavender
        Me.TillDnBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TillDnBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.TillDnBut.Location = New System.Drawing.Point(15, 8)
        Me.TillDnBut.Name = "TillDnBut"
        Me.TillDnBut.Size = New System.Drawing.Size(38, 34)
        Me.TillDnBut.TabIndex = 0
        Me.TillDnBut.Tag = "Set Till number to list sales for that till on screen."
        Me.TillDnBut.UseVisualStyleBackColor = False
        '
        'monthDnBut
        '
        Me.monthDnBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.monthDnBut.BackgroundImage = CType(resources.GetObject("monthDnBut.BackgroundImage"), System.Drawing.Image)
        Me.monthDnBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.monthDnBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.monthDnBut.FlatAppearance.BorderSize = 0
        Me.monthDnBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.MediumPurple
        Me.monthDnBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lavender
        Me.monthDnBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.monthDnBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.monthDnBut.Location = New System.Drawing.Point(143, 8)
        Me.monthDnBut.Name = "monthDnBut"
        Me.monthDnBut.Size = New System.Drawing.Size(38, 34)
        Me.monthDnBut.TabIndex = 0
        Me.monthDnBut.Tag = "Archives are stored in month group files set the month you wish to list. Click the" & _
            " label to set to this month quick."
        Me.monthDnBut.UseVisualStyleBackColor = False
        '
        'tillLabel
        '
        Me.tillLabel.BackColor = System.Drawing.Color.Transparent
        Me.tillLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tillLabel.ForeColor = System.Drawing.Color.Indigo
        Me.tillLabel.Location = New System.Drawing.Point(53, 6)
        Me.tillLabel.Name = "tillLabel"
        Me.tillLabel.Size = New System.Drawing.Size(39, 13)
        Me.tillLabel.TabIndex = 3
        Me.tillLabel.Text = "Till"
        Me.tillLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'countLabel
        '
        Me.countLabel.BackColor = System.Drawing.Color.Transparent
        Me.countLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.countLabel.ForeColor = System.Drawing.Color.Indigo
        Me.countLabel.Location = New System.Drawing.Point(824, 16)
        Me.countLabel.Name = "countLabel"
        Me.countLabel.Size = New System.Drawing.Size(58, 20)
        Me.countLabel.TabIndex = 61
        Me.countLabel.Text = "00000"
        '
        'MonthUpBut
        '
        Me.MonthUpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MonthUpBut.BackgroundImage = CType(resources.GetObject("MonthUpBut.BackgroundImage"), System.Drawing.Image)
        Me.MonthUpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MonthUpBut.FlatAppearance.BorderSize = 0
        Me.MonthUpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.MediumPurple
        Me.MonthUpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lavender
        Me.MonthUpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MonthUpBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.MonthUpBut.Location = New System.Drawing.Point(264, 8)
        Me.MonthUpBut.Name = "MonthUpBut"
        Me.MonthUpBut.Size = New System.Drawing.Size(38, 34)
        Me.MonthUpBut.TabIndex = 1
        Me.MonthUpBut.Tag = "Archives are stored in month group files set the month you wish to list. Click the" & _
            " label to set to this month quick."
        Me.MonthUpBut.UseVisualStyleBackColor = False
        '
        'toplabel
        '
        Me.toplabel.BackColor = System.Drawing.Color.Transparent
        Me.toplabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toplabel.ForeColor = System.Drawing.Color.Indigo
        Me.toplabel.Location = New System.Drawing.Point(481, 10)
        Me.toplabel.Name = "toplabel"
        Me.toplabel.Size = New System.Drawing.Size(337, 29)
        Me.toplabel.TabIndex = 2
        Me.toplabel.Text = "Archive of Sales"
        Me.toplabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'monthLabel
        '
        Me.monthLabel.BackColor = System.Drawing.Color.Lavender
        Me.monthLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.monthLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.monthLabel.ForeColor = System.Drawing.Color.Indigo
        Me.monthLabel.Location = New System.Drawing.Point(181, 19)
        Me.monthLabel.Name = "monthLabel"
        Me.monthLabel.Size = New System.Drawing.Size(82, 23)
        Me.monthLabel.TabIndex = 2
        Me.monthLabel.Tag = "Archives are stored in month group files set the month you wish to list. Click the" & _
            " label to set to this month quick."
        Me.monthLabel.Text = "00-0000"
        Me.monthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Indigo
        Me.Label24.Location = New System.Drawing.Point(187, 7)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(62, 13)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "Month Year"
        '
        'totalPanel
        '
        Me.totalPanel.BackColor = System.Drawing.Color.Silver
        Me.totalPanel.BackgroundImage = CType(resources.GetObject("totalPanel.BackgroundImage"), System.Drawing.Image)
        Me.totalPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.totalPanel.Controls.Add(Me.Label17)
        Me.totalPanel.Controls.Add(Me.Label23)
        Me.totalPanel.Controls.Add(Me.CardLabel)
        Me.totalPanel.Controls.Add(Me.taxLabel)
        Me.totalPanel.Controls.Add(Me.Label21)
        Me.totalPanel.Controls.Add(Me.chqeLabel)
        Me.totalPanel.Controls.Add(Me.Label19)
        Me.totalPanel.Controls.Add(Me.eftposLabel)
        Me.totalPanel.Controls.Add(Me.Label16)
        Me.totalPanel.Controls.Add(Me.cashlabel)
        Me.totalPanel.Controls.Add(Me.taggedbut)
        Me.totalPanel.Controls.Add(Me.nottagbut)
        Me.totalPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.totalPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalPanel.Location = New System.Drawing.Point(0, 519)
        Me.totalPanel.Name = "totalPanel"
        Me.totalPanel.Size = New System.Drawing.Size(1008, 39)
        Me.totalPanel.TabIndex = 3
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(780, 12)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(97, 17)
        Me.Label17.TabIndex = 52
        Me.Label17.Text = "Tax Total"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(15, 10)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(54, 20)
        Me.Label23.TabIndex = 15
        Me.Label23.Tag = ""
        Me.Label23.Text = "Cards"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CardLabel
        '
        Me.CardLabel.BackColor = System.Drawing.Color.Honeydew
        Me.CardLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CardLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.CardLabel.Location = New System.Drawing.Point(70, 10)
        Me.CardLabel.Name = "CardLabel"
        Me.CardLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.CardLabel.Size = New System.Drawing.Size(90, 20)
        Me.CardLabel.TabIndex = 14
        Me.CardLabel.Tag = ""
        Me.CardLabel.Text = "0000000.00"
        Me.CardLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'taxLabel
        '
        Me.taxLabel.BackColor = System.Drawing.Color.Honeydew
        Me.taxLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.taxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taxLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.taxLabel.Location = New System.Drawing.Point(879, 12)
        Me.taxLabel.Name = "taxLabel"
        Me.taxLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.taxLabel.Size = New System.Drawing.Size(111, 17)
        Me.taxLabel.TabIndex = 49
        Me.taxLabel.Text = "0.00"
        Me.taxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(169, 10)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(62, 20)
        Me.Label21.TabIndex = 13
        Me.Label21.Tag = ""
        Me.Label21.Text = "Cheque"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chqeLabel
        '
        Me.chqeLabel.BackColor = System.Drawing.Color.Honeydew
        Me.chqeLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.chqeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chqeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.chqeLabel.Location = New System.Drawing.Point(232, 10)
        Me.chqeLabel.Name = "chqeLabel"
        Me.chqeLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.chqeLabel.Size = New System.Drawing.Size(90, 20)
        Me.chqeLabel.TabIndex = 12
        Me.chqeLabel.Tag = ""
        Me.chqeLabel.Text = "0000000.00"
        Me.chqeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(332, 10)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(54, 20)
        Me.Label19.TabIndex = 11
        Me.Label19.Tag = ""
        Me.Label19.Text = "Eftpos"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'eftposLabel
        '
        Me.eftposLabel.BackColor = System.Drawing.Color.Honeydew
        Me.eftposLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.eftposLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eftposLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.eftposLabel.Location = New System.Drawing.Point(387, 10)
        Me.eftposLabel.Name = "eftposLabel"
        Me.eftposLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.eftposLabel.Size = New System.Drawing.Size(90, 20)
        Me.eftposLabel.TabIndex = 10
        Me.eftposLabel.Tag = ""
        Me.eftposLabel.Text = "0000000.00"
        Me.eftposLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(487, 10)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 20)
        Me.Label16.TabIndex = 9
        Me.Label16.Tag = ""
        Me.Label16.Text = "Cash"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cashlabel
        '
        Me.cashlabel.BackColor = System.Drawing.Color.Honeydew
        Me.cashlabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cashlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cashlabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.cashlabel.Location = New System.Drawing.Point(542, 10)
        Me.cashlabel.Name = "cashlabel"
        Me.cashlabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cashlabel.Size = New System.Drawing.Size(90, 20)
        Me.cashlabel.TabIndex = 8
        Me.cashlabel.Tag = ""
        Me.cashlabel.Text = "0000000.00"
        Me.cashlabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'taggedbut
        '
        Me.taggedbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.taggedbut.BackgroundImage = CType(resources.GetObject("taggedbut.BackgroundImage"), System.Drawing.Image)
        Me.taggedbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.taggedbut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.taggedbut.FlatAppearance.BorderSize = 0
        Me.taggedbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SeaGreen
        Me.taggedbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.taggedbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.taggedbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taggedbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.taggedbut.Location = New System.Drawing.Point(639, 7)
        Me.taggedbut.Name = "taggedbut"
        Me.taggedbut.Size = New System.Drawing.Size(66, 26)
        Me.taggedbut.TabIndex = 0
        Me.taggedbut.Tag = "This button shows the total of all tagged transactions in the total boxes to the " & _
            "right  in yellow."
        Me.taggedbut.Text = "&Tagged"
        Me.taggedbut.UseVisualStyleBackColor = False
        '
        'nottagbut
        '
        Me.nottagbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.nottagbut.BackgroundImage = CType(resources.GetObject("nottagbut.BackgroundImage"), System.Drawing.Image)
        Me.nottagbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.nottagbut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.nottagbut.FlatAppearance.BorderSize = 0
        Me.nottagbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SeaGreen
        Me.nottagbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.nottagbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.nottagbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nottagbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.nottagbut.Location = New System.Drawing.Point(708, 7)
        Me.nottagbut.Name = "nottagbut"
        Me.nottagbut.Size = New System.Drawing.Size(66, 26)
        Me.nottagbut.TabIndex = 1
        Me.nottagbut.Tag = "This button shows the total of All listed transactions in grey to the right."
        Me.nottagbut.Text = "All arche&d"
        Me.nottagbut.UseVisualStyleBackColor = False
        '
        'archPanel
        '
        Me.archPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.archPanel.BackgroundImage = CType(resources.GetObject("archPanel.BackgroundImage"), System.Drawing.Image)
        Me.archPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.archPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.archPanel.Controls.Add(Me.staffSalesBut)
        Me.archPanel.Controls.Add(Me.Label14)
        Me.archPanel.Controls.Add(Me.CashoutLabel)
        Me.archPanel.Controls.Add(Me.OkTopBut)
        Me.archPanel.Controls.Add(Me.Label13)
        Me.archPanel.Controls.Add(Me.Label3)
        Me.archPanel.Controls.Add(Me.PartsFindBut)
        Me.archPanel.Controls.Add(Me.Label6)
        Me.archPanel.Controls.Add(Me.Label7)
        Me.archPanel.Controls.Add(Me.PaidLabel)
        Me.archPanel.Controls.Add(Me.Label5)
        Me.archPanel.Controls.Add(Me.salesbut)
        Me.archPanel.Controls.Add(Me.printBut)
        Me.archPanel.Controls.Add(Me.totLabel)
        Me.archPanel.Controls.Add(Me.showbut)
        Me.archPanel.Controls.Add(Me.NotPaidLabel)
        Me.archPanel.Controls.Add(Me.exitbut)
        Me.archPanel.Controls.Add(Me.chokbut)
        Me.archPanel.Controls.Add(Me.exitchbut)
        Me.archPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.archPanel.Location = New System.Drawing.Point(0, 558)
        Me.archPanel.Name = "archPanel"
        Me.archPanel.Size = New System.Drawing.Size(1008, 88)
        Me.archPanel.TabIndex = 1
        '
        'staffSalesBut
        '
        Me.staffSalesBut.BackColor = System.Drawing.Color.Transparent
        Me.staffSalesBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.staffSalesBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.staffSalesBut.FlatAppearance.BorderSize = 0
        Me.staffSalesBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SeaGreen
        Me.staffSalesBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.staffSalesBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.staffSalesBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.staffSalesBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.staffSalesBut.Image = CType(resources.GetObject("staffSalesBut.Image"), System.Drawing.Image)
        Me.staffSalesBut.Location = New System.Drawing.Point(201, 9)
        Me.staffSalesBut.Name = "staffSalesBut"
        Me.staffSalesBut.Size = New System.Drawing.Size(85, 68)
        Me.staffSalesBut.TabIndex = 52
        Me.staffSalesBut.Tag = "Click to print  all or selected items as listed by the way the list is sorted. "
        Me.staffSalesBut.Text = "&Print Staff Sales"
        Me.staffSalesBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.staffSalesBut.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Tomato
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(779, 43)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(97, 18)
        Me.Label14.TabIndex = 51
        Me.Label14.Text = "Cash Out"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CashoutLabel
        '
        Me.CashoutLabel.BackColor = System.Drawing.Color.Honeydew
        Me.CashoutLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CashoutLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CashoutLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.CashoutLabel.Location = New System.Drawing.Point(878, 43)
        Me.CashoutLabel.Name = "CashoutLabel"
        Me.CashoutLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.CashoutLabel.Size = New System.Drawing.Size(111, 17)
        Me.CashoutLabel.TabIndex = 50
        Me.CashoutLabel.Text = "0.00"
        Me.CashoutLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OkTopBut
        '
        Me.OkTopBut.BackColor = System.Drawing.Color.Transparent
        Me.OkTopBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OkTopBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.OkTopBut.FlatAppearance.BorderSize = 0
        Me.OkTopBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SeaGreen
        Me.OkTopBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.OkTopBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OkTopBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OkTopBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OkTopBut.Image = CType(resources.GetObject("OkTopBut.Image"), System.Drawing.Image)
        Me.OkTopBut.Location = New System.Drawing.Point(510, 9)
        Me.OkTopBut.Name = "OkTopBut"
        Me.OkTopBut.Size = New System.Drawing.Size(103, 68)
        Me.OkTopBut.TabIndex = 7
        Me.OkTopBut.Tag = "Click to Find "
        Me.OkTopBut.Text = "Find Options"
        Me.OkTopBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.OkTopBut.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.SeaGreen
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Location = New System.Drawing.Point(750, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(5, 88)
        Me.Label13.TabIndex = 48
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.SeaGreen
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(489, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(5, 88)
        Me.Label3.TabIndex = 47
        '
        'PartsFindBut
        '
        Me.PartsFindBut.BackColor = System.Drawing.Color.Transparent
        Me.PartsFindBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PartsFindBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.PartsFindBut.FlatAppearance.BorderSize = 0
        Me.PartsFindBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SeaGreen
        Me.PartsFindBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.PartsFindBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PartsFindBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartsFindBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PartsFindBut.Image = CType(resources.GetObject("PartsFindBut.Image"), System.Drawing.Image)
        Me.PartsFindBut.Location = New System.Drawing.Point(631, 9)
        Me.PartsFindBut.Name = "PartsFindBut"
        Me.PartsFindBut.Size = New System.Drawing.Size(103, 68)
        Me.PartsFindBut.TabIndex = 4
        Me.PartsFindBut.Tag = "Click to Find a part number in archives."
        Me.PartsFindBut.Text = "Find Part No."
        Me.PartsFindBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PartsFindBut.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.DimGray
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(779, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 18)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Paid Amount"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Firebrick
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(779, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 18)
        Me.Label7.TabIndex = 5
        Me.Label7.Tag = ""
        Me.Label7.Text = "On Account"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PaidLabel
        '
        Me.PaidLabel.BackColor = System.Drawing.Color.Honeydew
        Me.PaidLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PaidLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaidLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.PaidLabel.Location = New System.Drawing.Point(878, 23)
        Me.PaidLabel.Name = "PaidLabel"
        Me.PaidLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.PaidLabel.Size = New System.Drawing.Size(111, 17)
        Me.PaidLabel.TabIndex = 2
        Me.PaidLabel.Text = "0.00"
        Me.PaidLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(779, 63)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 18)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Total Income"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'salesbut
        '
        Me.salesbut.BackColor = System.Drawing.Color.Transparent
        Me.salesbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.salesbut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.salesbut.FlatAppearance.BorderSize = 0
        Me.salesbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SeaGreen
        Me.salesbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.salesbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.salesbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.salesbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.salesbut.Image = CType(resources.GetObject("salesbut.Image"), System.Drawing.Image)
        Me.salesbut.Location = New System.Drawing.Point(391, 9)
        Me.salesbut.Name = "salesbut"
        Me.salesbut.Size = New System.Drawing.Size(85, 68)
        Me.salesbut.TabIndex = 6
        Me.salesbut.Tag = "Click to show Sales History for all or selected, Listing items on the invoices.  "
        Me.salesbut.Text = "&Sales History"
        Me.salesbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.salesbut.UseVisualStyleBackColor = False
        '
        'printBut
        '
        Me.printBut.BackColor = System.Drawing.Color.Transparent
        Me.printBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.printBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.printBut.FlatAppearance.BorderSize = 0
        Me.printBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SeaGreen
        Me.printBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.printBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printBut.Image = CType(resources.GetObject("printBut.Image"), System.Drawing.Image)
        Me.printBut.Location = New System.Drawing.Point(296, 9)
        Me.printBut.Name = "printBut"
        Me.printBut.Size = New System.Drawing.Size(85, 68)
        Me.printBut.TabIndex = 5
        Me.printBut.Tag = "Click to print  all or selected items as listed by the way the list is sorted. "
        Me.printBut.Text = "&Print List"
        Me.printBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printBut.UseVisualStyleBackColor = False
        '
        'totLabel
        '
        Me.totLabel.BackColor = System.Drawing.Color.Honeydew
        Me.totLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.totLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.totLabel.Location = New System.Drawing.Point(878, 63)
        Me.totLabel.Name = "totLabel"
        Me.totLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.totLabel.Size = New System.Drawing.Size(111, 18)
        Me.totLabel.TabIndex = 0
        Me.totLabel.Text = "0.00"
        Me.totLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'showbut
        '
        Me.showbut.BackColor = System.Drawing.Color.Transparent
        Me.showbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.showbut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.showbut.FlatAppearance.BorderSize = 0
        Me.showbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SeaGreen
        Me.showbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.showbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.showbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.showbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.showbut.Image = CType(resources.GetObject("showbut.Image"), System.Drawing.Image)
        Me.showbut.Location = New System.Drawing.Point(106, 9)
        Me.showbut.Name = "showbut"
        Me.showbut.Size = New System.Drawing.Size(85, 68)
        Me.showbut.TabIndex = 3
        Me.showbut.Tag = "Click to Show the Invoice Highlighted and or Edit."
        Me.showbut.Text = "&Invoice         Show / Print"
        Me.showbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.showbut.UseVisualStyleBackColor = False
        '
        'NotPaidLabel
        '
        Me.NotPaidLabel.BackColor = System.Drawing.Color.Honeydew
        Me.NotPaidLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.NotPaidLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotPaidLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.NotPaidLabel.Location = New System.Drawing.Point(878, 3)
        Me.NotPaidLabel.Name = "NotPaidLabel"
        Me.NotPaidLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.NotPaidLabel.Size = New System.Drawing.Size(111, 17)
        Me.NotPaidLabel.TabIndex = 1
        Me.NotPaidLabel.Text = "0.00"
        Me.NotPaidLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'exitbut
        '
        Me.exitbut.BackColor = System.Drawing.Color.Transparent
        Me.exitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitbut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.exitbut.FlatAppearance.BorderSize = 0
        Me.exitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SeaGreen
        Me.exitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.exitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitbut.Image = CType(resources.GetObject("exitbut.Image"), System.Drawing.Image)
        Me.exitbut.Location = New System.Drawing.Point(11, 9)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(85, 68)
        Me.exitbut.TabIndex = 7
        Me.exitbut.Tag = "Click to exit Invoice list."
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
        Me.botpanel.BackgroundImage = Global.My.Resources.Resources.butbarB3
        Me.botpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 646)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(1008, 38)
        Me.botpanel.TabIndex = 12
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.helpbox.Location = New System.Drawing.Point(13, 10)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(985, 19)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Tag = "Example Vendor  0400000000          info@vendor.example"
        Me.helpbox.Text = "Example Vendor  0400000000 "
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'openSBarBut
        '
        Me.openSBarBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.openSBarBut.BackColor = System.Drawing.Color.Transparent
        Me.openSBarBut.FlatAppearance.BorderSize = 0
        Me.openSBarBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.openSBarBut.Image = CType(resources.GetObject("openSBarBut.Image"), System.Drawing.Image)
        Me.openSBarBut.Location = New System.Drawing.Point(955, 269)
        Me.openSBarBut.Name = "openSBarBut"
        Me.openSBarBut.Size = New System.Drawing.Size(34, 34)
        Me.openSBarBut.TabIndex = 86
        Me.openSBarBut.TabStop = False
        Me.openSBarBut.UseVisualStyleBackColor = False
        '
        'scrollPanel
        '
        Me.scrollPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(221, Byte), Integer))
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
        Me.scrollPanel.Location = New System.Drawing.Point(955, 50)
        Me.scrollPanel.Name = "scrollPanel"
        Me.scrollPanel.Size = New System.Drawing.Size(53, 469)
        Me.scrollPanel.TabIndex = 85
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
        Me.LeftBut.Location = New System.Drawing.Point(0, 257)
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
        Me.PDnBut.Location = New System.Drawing.Point(0, 310)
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
        Me.DnBut.Location = New System.Drawing.Point(0, 363)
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
        Me.PBotBut.Location = New System.Drawing.Point(0, 416)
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
        'ArcForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 684)
        Me.ControlBox = False
        Me.Controls.Add(Me.openSBarBut)
        Me.Controls.Add(Me.IvfindPanel)
        Me.Controls.Add(Me.archall)
        Me.Controls.Add(Me.scrollPanel)
        Me.Controls.Add(Me.toppanel)
        Me.Controls.Add(Me.totalPanel)
        Me.Controls.Add(Me.archPanel)
        Me.Controls.Add(Me.botpanel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(150, 150)
        Me.Name = "ArcForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.IvfindPanel.ResumeLayout(False)
        Me.IvfindPanel.PerformLayout()
        Me.toppanel.ResumeLayout(False)
        Me.toppanel.PerformLayout()
        Me.dayPanel.ResumeLayout(False)
        Me.dayPanel.PerformLayout()
        Me.topbutpanel.ResumeLayout(False)
        Me.totalPanel.ResumeLayout(False)
        Me.archPanel.ResumeLayout(False)
        Me.botpanel.ResumeLayout(False)
        Me.scrollPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
