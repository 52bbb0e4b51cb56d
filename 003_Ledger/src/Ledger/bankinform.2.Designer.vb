Namespace Ledger
Partial Class bankinform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(bankinform))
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
        Me.toppanel = New System.Windows.Forms.Panel()
        Me.listRecCk = New System.Windows.Forms.CheckBox()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.statedatePanel = New System.Windows.Forms.Panel()
        Me.StatementDateBox3 = New System.Windows.Forms.TextBox()
        Me.listDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.topdatePanel = New System.Windows.Forms.Panel()
        Me.dateMdnbut = New System.Windows.Forms.Button()
        Me.dateMupbut = New System.Windows.Forms.Button()
        Me.datelabel = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.toplabel = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.YearLabel = New System.Windows.Forms.Label()
        Me.totalPanel = New System.Windows.Forms.Panel()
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
        Me.changebut = New System.Windows.Forms.Button()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.listPanel = New System.Windows.Forms.Panel()
        Me.ButDnNext = New System.Windows.Forms.Button()
        Me.fileDelBut = New System.Windows.Forms.Button()
        Me.OptPanel = New System.Windows.Forms.Panel()
        Me.DaysOpt5 = New System.Windows.Forms.RadioButton()
        Me.DaysOpt4 = New System.Windows.Forms.RadioButton()
        Me.DaysOpt3 = New System.Windows.Forms.RadioButton()
        Me.DaysOpt2 = New System.Windows.Forms.RadioButton()
        Me.DaysOpt1 = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.butpanel = New System.Windows.Forms.Panel()
        Me.pricechek = New System.Windows.Forms.CheckBox()
        Me.allchek = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ShowNextChk = New System.Windows.Forms.CheckBox()
        Me.unreconcileBut = New System.Windows.Forms.Button()
        Me.reconcileBut = New System.Windows.Forms.Button()
        Me.undeletebut = New System.Windows.Forms.Button()
        Me.deletebut = New System.Windows.Forms.Button()
        Me.RecCheck = New System.Windows.Forms.CheckBox()
        Me.addbut = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.noFileLabel = New System.Windows.Forms.Label()
        Me.ButUpNext = New System.Windows.Forms.Button()
        Me.browsebut = New System.Windows.Forms.Button()
        Me.Labelamount = New System.Windows.Forms.Label()
        Me.Labelname = New System.Windows.Forms.Label()
        Me.Labeldate = New System.Windows.Forms.Label()
        Me.labelrecord = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RecLabel = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.botpanel = New System.Windows.Forms.Panel()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.sChangePanel = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lastBut = New System.Windows.Forms.Button()
        Me.nochangeDateBut = New System.Windows.Forms.Button()
        Me.firstBut = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.toppanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.statedatePanel.SuspendLayout()
        Me.topdatePanel.SuspendLayout()
        Me.totalPanel.SuspendLayout()
        Me.balPanel.SuspendLayout()
        Me.listPanel.SuspendLayout()
        Me.OptPanel.SuspendLayout()
        Me.butpanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.sChangePanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Listall
        '
        Me.Listall.Alignment = System.Windows.Forms.ListViewAlignment.[Default]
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
        Me.Listall.Size = New System.Drawing.Size(1008, 367)
        Me.Listall.TabIndex = 0
        Me.Listall.Tag = "To highlight more than 1 part, hold down the [Ctrl] key and click.    To Sort lis" &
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
        Me.datecol.Text = "D-M-Y"
        Me.datecol.Width = 64
        '
        'catCol
        '
        Me.catCol.Text = "         Category"
        Me.catCol.Width = 142
        '
        'NameCol
        '
        Me.NameCol.Text = "                     Name"
        Me.NameCol.Width = 174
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
        Me.invcol.Width = 80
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
        Me.BkCol.Text = "Bk"
        Me.BkCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.BkCol.Width = 40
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
        Me.TaxCol.Width = 70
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
        'toppanel
        '
        Me.toppanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.toppanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.toppanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.toppanel.Controls.Add(Me.listRecCk)
        Me.toppanel.Controls.Add(Me.topbutpanel)
        Me.toppanel.Controls.Add(Me.Label26)
        Me.toppanel.Controls.Add(Me.Label25)
        Me.toppanel.Controls.Add(Me.statedatePanel)
        Me.toppanel.Controls.Add(Me.topdatePanel)
        Me.toppanel.Controls.Add(Me.Label2)
        Me.toppanel.Controls.Add(Me.toplabel)
        Me.toppanel.Controls.Add(Me.Label3)
        Me.toppanel.Controls.Add(Me.YearLabel)
        Me.toppanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toppanel.Location = New System.Drawing.Point(0, 0)
        Me.toppanel.Name = "toppanel"
        Me.toppanel.Size = New System.Drawing.Size(1008, 49)
        Me.toppanel.TabIndex = 3
        '
        'listRecCk
        '
        Me.listRecCk.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.listRecCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listRecCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.listRecCk.Location = New System.Drawing.Point(316, 6)
        Me.listRecCk.Name = "listRecCk"
        Me.listRecCk.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.listRecCk.Size = New System.Drawing.Size(97, 34)
        Me.listRecCk.TabIndex = 71
        Me.listRecCk.Text = "Hide List All Reconciled"
        Me.listRecCk.UseVisualStyleBackColor = False
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(884, 10)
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
        Me.helpBut.TabIndex = 3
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
        Me.texitbut.TabIndex = 0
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
        Me.Tminbut.TabIndex = 2
        Me.Tminbut.TabStop = False
        Me.Tminbut.Tag = "Click to minimze to windows toolbar"
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.BackColor = System.Drawing.Color.Green
        Me.Label26.Location = New System.Drawing.Point(816, 13)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(8, 8)
        Me.Label26.TabIndex = 69
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.Location = New System.Drawing.Point(816, 26)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(8, 8)
        Me.Label25.TabIndex = 68
        '
        'statedatePanel
        '
        Me.statedatePanel.BackColor = System.Drawing.Color.Transparent
        Me.statedatePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.statedatePanel.Controls.Add(Me.StatementDateBox3)
        Me.statedatePanel.Controls.Add(Me.listDatePicker)
        Me.statedatePanel.Controls.Add(Me.Label1)
        Me.statedatePanel.Location = New System.Drawing.Point(204, 2)
        Me.statedatePanel.Name = "statedatePanel"
        Me.statedatePanel.Size = New System.Drawing.Size(108, 43)
        Me.statedatePanel.TabIndex = 66
        '
        'StatementDateBox3
        '
        Me.StatementDateBox3.BackColor = System.Drawing.Color.White
        Me.StatementDateBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatementDateBox3.Location = New System.Drawing.Point(2, 15)
        Me.StatementDateBox3.MaxLength = 12
        Me.StatementDateBox3.Name = "StatementDateBox3"
        Me.StatementDateBox3.ReadOnly = True
        Me.StatementDateBox3.Size = New System.Drawing.Size(83, 24)
        Me.StatementDateBox3.TabIndex = 1
        Me.StatementDateBox3.Tag = "The  Date of the current Statement."
        Me.StatementDateBox3.Text = "00/00/0000 "
        Me.StatementDateBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'listDatePicker
        '
        Me.listDatePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listDatePicker.CalendarFont = New System.Drawing.Font("Arial", 8.25!)
        Me.listDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.listDatePicker.Location = New System.Drawing.Point(80, 15)
        Me.listDatePicker.Name = "listDatePicker"
        Me.listDatePicker.Size = New System.Drawing.Size(23, 24)
        Me.listDatePicker.TabIndex = 0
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
        'topdatePanel
        '
        Me.topdatePanel.BackColor = System.Drawing.Color.Transparent
        Me.topdatePanel.Controls.Add(Me.dateMdnbut)
        Me.topdatePanel.Controls.Add(Me.dateMupbut)
        Me.topdatePanel.Controls.Add(Me.datelabel)
        Me.topdatePanel.Location = New System.Drawing.Point(9, 5)
        Me.topdatePanel.Name = "topdatePanel"
        Me.topdatePanel.Size = New System.Drawing.Size(191, 38)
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
        Me.dateMdnbut.Location = New System.Drawing.Point(0, 2)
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
        Me.dateMupbut.Location = New System.Drawing.Point(151, 2)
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
        Me.datelabel.Location = New System.Drawing.Point(39, 4)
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
        Me.Label2.Location = New System.Drawing.Point(824, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 15)
        Me.Label2.TabIndex = 64
        Me.Label2.Tag = "Income in blue    Expenses in green in list"
        Me.Label2.Text = " Expense"
        '
        'toplabel
        '
        Me.toplabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.toplabel.BackColor = System.Drawing.Color.Transparent
        Me.toplabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toplabel.ForeColor = System.Drawing.Color.Indigo
        Me.toplabel.Location = New System.Drawing.Point(399, -8)
        Me.toplabel.Name = "toplabel"
        Me.toplabel.Size = New System.Drawing.Size(411, 67)
        Me.toplabel.TabIndex = 2
        Me.toplabel.Text = "List Screen"
        Me.toplabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(827, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 15)
        Me.Label3.TabIndex = 65
        Me.Label3.Tag = "Income in blue    Expenses in green in list"
        Me.Label3.Text = "Income"
        '
        'YearLabel
        '
        Me.YearLabel.BackColor = System.Drawing.Color.Transparent
        Me.YearLabel.Font = New System.Drawing.Font("Buxton Sketch", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YearLabel.ForeColor = System.Drawing.Color.Indigo
        Me.YearLabel.Location = New System.Drawing.Point(5, 12)
        Me.YearLabel.Name = "YearLabel"
        Me.YearLabel.Size = New System.Drawing.Size(191, 28)
        Me.YearLabel.TabIndex = 70
        Me.YearLabel.Text = "Label11"
        Me.YearLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'totalPanel
        '
        Me.totalPanel.BackColor = System.Drawing.Color.Silver
        Me.totalPanel.BackgroundImage = My.Resources.Resources.butbarG1
        Me.totalPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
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
        Me.totalPanel.Location = New System.Drawing.Point(0, 416)
        Me.totalPanel.Name = "totalPanel"
        Me.totalPanel.Size = New System.Drawing.Size(1008, 39)
        Me.totalPanel.TabIndex = 7
        '
        'balPanel
        '
        Me.balPanel.BackColor = System.Drawing.Color.Transparent
        Me.balPanel.Controls.Add(Me.Label27)
        Me.balPanel.Controls.Add(Me.bankbalLabel)
        Me.balPanel.Location = New System.Drawing.Point(993, 0)
        Me.balPanel.Name = "balPanel"
        Me.balPanel.Size = New System.Drawing.Size(332, 39)
        Me.balPanel.TabIndex = 9
        Me.balPanel.Visible = False
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(202, 39)
        Me.Label27.TabIndex = 0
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
        Me.refreshBut.BackColor = System.Drawing.Color.Transparent
        Me.refreshBut.BackgroundImage = My.Resources.Resources.butbutG1
        Me.refreshBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.refreshBut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.refreshBut.FlatAppearance.BorderSize = 0
        Me.refreshBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.refreshBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.refreshBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.refreshBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refreshBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.refreshBut.Location = New System.Drawing.Point(8, 7)
        Me.refreshBut.Name = "refreshBut"
        Me.refreshBut.Size = New System.Drawing.Size(62, 26)
        Me.refreshBut.TabIndex = 2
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
        Me.changebalbut.TabIndex = 3
        Me.changebalbut.Tag = "Click to change reconciled balance for bank account"
        Me.changebalbut.Text = "    C "
        Me.changebalbut.UseVisualStyleBackColor = False
        '
        'taggedbut
        '
        Me.taggedbut.BackColor = System.Drawing.Color.Transparent
        Me.taggedbut.BackgroundImage = My.Resources.Resources.butbutG1
        Me.taggedbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.taggedbut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.taggedbut.FlatAppearance.BorderSize = 0
        Me.taggedbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.taggedbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.taggedbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.taggedbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taggedbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.taggedbut.Location = New System.Drawing.Point(367, 7)
        Me.taggedbut.Name = "taggedbut"
        Me.taggedbut.Size = New System.Drawing.Size(66, 26)
        Me.taggedbut.TabIndex = 0
        Me.taggedbut.Tag = "This button shows the total of all tagged transactions in yellow in the total box" &
    "es to the right "
        Me.taggedbut.Text = "&Tagged"
        Me.taggedbut.UseVisualStyleBackColor = False
        '
        'nottagbut
        '
        Me.nottagbut.BackColor = System.Drawing.Color.Transparent
        Me.nottagbut.BackgroundImage = My.Resources.Resources.butbutG1
        Me.nottagbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.nottagbut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.nottagbut.FlatAppearance.BorderSize = 0
        Me.nottagbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.nottagbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.nottagbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.nottagbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nottagbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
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
        Me.banktotLabel.BackColor = System.Drawing.Color.Lavender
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
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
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
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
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
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(506, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 24)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Total"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'taxLabel
        '
        Me.taxLabel.BackColor = System.Drawing.Color.Lavender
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
        Me.perLabel.BackColor = System.Drawing.Color.Lavender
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
        Me.totLabel.BackColor = System.Drawing.Color.Lavender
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
        Me.bkLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bkLabel.Location = New System.Drawing.Point(64, 8)
        Me.bkLabel.Name = "bkLabel"
        Me.bkLabel.Size = New System.Drawing.Size(166, 24)
        Me.bkLabel.TabIndex = 7
        Me.bkLabel.Text = " To Date Reconciled Total"
        Me.bkLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bkLabel.UseCompatibleTextRendering = True
        '
        'changebut
        '
        Me.changebut.BackColor = System.Drawing.Color.Transparent
        Me.changebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.changebut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.changebut.FlatAppearance.BorderSize = 0
        Me.changebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.changebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.changebut.Image = CType(resources.GetObject("changebut.Image"), System.Drawing.Image)
        Me.changebut.Location = New System.Drawing.Point(88, 29)
        Me.changebut.Name = "changebut"
        Me.changebut.Size = New System.Drawing.Size(80, 65)
        Me.changebut.TabIndex = 1
        Me.changebut.Tag = "Click to change the transaction highlighted in the list."
        Me.changebut.Text = "&Change in List"
        Me.changebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.changebut.UseVisualStyleBackColor = False
        '
        'exitbut
        '
        Me.exitbut.BackColor = System.Drawing.Color.Transparent
        Me.exitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.exitbut.FlatAppearance.BorderSize = 0
        Me.exitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitbut.Image = My.Resources.Resources.EXIT1
        Me.exitbut.Location = New System.Drawing.Point(8, 86)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(96, 65)
        Me.exitbut.TabIndex = 1
        Me.exitbut.Tag = "Click to exit transaction list."
        Me.exitbut.Text = "E&xit"
        Me.exitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitbut.UseVisualStyleBackColor = False
        '
        'listPanel
        '
        Me.listPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.listPanel.BackgroundImage = CType(resources.GetObject("listPanel.BackgroundImage"), System.Drawing.Image)
        Me.listPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listPanel.Controls.Add(Me.ButDnNext)
        Me.listPanel.Controls.Add(Me.fileDelBut)
        Me.listPanel.Controls.Add(Me.OptPanel)
        Me.listPanel.Controls.Add(Me.butpanel)
        Me.listPanel.Controls.Add(Me.noFileLabel)
        Me.listPanel.Controls.Add(Me.ButUpNext)
        Me.listPanel.Controls.Add(Me.browsebut)
        Me.listPanel.Controls.Add(Me.exitbut)
        Me.listPanel.Controls.Add(Me.Labelamount)
        Me.listPanel.Controls.Add(Me.Labelname)
        Me.listPanel.Controls.Add(Me.Labeldate)
        Me.listPanel.Controls.Add(Me.labelrecord)
        Me.listPanel.Controls.Add(Me.Label10)
        Me.listPanel.Controls.Add(Me.Label8)
        Me.listPanel.Controls.Add(Me.Label4)
        Me.listPanel.Controls.Add(Me.RecLabel)
        Me.listPanel.Controls.Add(Me.Label9)
        Me.listPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.listPanel.Location = New System.Drawing.Point(0, 455)
        Me.listPanel.Name = "listPanel"
        Me.listPanel.Size = New System.Drawing.Size(1008, 159)
        Me.listPanel.TabIndex = 1
        '
        'ButDnNext
        '
        Me.ButDnNext.BackColor = System.Drawing.Color.Transparent
        Me.ButDnNext.BackgroundImage = CType(resources.GetObject("ButDnNext.BackgroundImage"), System.Drawing.Image)
        Me.ButDnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButDnNext.Enabled = False
        Me.ButDnNext.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.ButDnNext.FlatAppearance.BorderSize = 0
        Me.ButDnNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.ButDnNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.ButDnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButDnNext.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButDnNext.Location = New System.Drawing.Point(786, 42)
        Me.ButDnNext.Name = "ButDnNext"
        Me.ButDnNext.Size = New System.Drawing.Size(38, 34)
        Me.ButDnNext.TabIndex = 5
        Me.ButDnNext.Tag = "Click to See next imported Bank Transaction."
        Me.ButDnNext.UseVisualStyleBackColor = False
        '
        'fileDelBut
        '
        Me.fileDelBut.BackColor = System.Drawing.Color.Transparent
        Me.fileDelBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.fileDelBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fileDelBut.FlatAppearance.BorderSize = 0
        Me.fileDelBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fileDelBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fileDelBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fileDelBut.Image = CType(resources.GetObject("fileDelBut.Image"), System.Drawing.Image)
        Me.fileDelBut.Location = New System.Drawing.Point(6, 42)
        Me.fileDelBut.Name = "fileDelBut"
        Me.fileDelBut.Size = New System.Drawing.Size(97, 68)
        Me.fileDelBut.TabIndex = 5
        Me.fileDelBut.Tag = "Click to delete the reconciled  Imported records from Bank Fiie."
        Me.fileDelBut.Text = "Delete Bank Statement File"
        Me.fileDelBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.fileDelBut.UseVisualStyleBackColor = False
        '
        'OptPanel
        '
        Me.OptPanel.BackColor = System.Drawing.Color.Transparent
        Me.OptPanel.Controls.Add(Me.DaysOpt5)
        Me.OptPanel.Controls.Add(Me.DaysOpt4)
        Me.OptPanel.Controls.Add(Me.DaysOpt3)
        Me.OptPanel.Controls.Add(Me.DaysOpt2)
        Me.OptPanel.Controls.Add(Me.DaysOpt1)
        Me.OptPanel.Controls.Add(Me.Label11)
        Me.OptPanel.Location = New System.Drawing.Point(840, 5)
        Me.OptPanel.Name = "OptPanel"
        Me.OptPanel.Size = New System.Drawing.Size(178, 151)
        Me.OptPanel.TabIndex = 3
        Me.OptPanel.Tag = "Sets the number of days before and after the bank transaction date to find matche" &
    "s in value. "
        '
        'DaysOpt5
        '
        Me.DaysOpt5.AutoSize = True
        Me.DaysOpt5.BackColor = System.Drawing.Color.Transparent
        Me.DaysOpt5.Checked = True
        Me.DaysOpt5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DaysOpt5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DaysOpt5.Location = New System.Drawing.Point(5, 120)
        Me.DaysOpt5.Name = "DaysOpt5"
        Me.DaysOpt5.Size = New System.Drawing.Size(112, 20)
        Me.DaysOpt5.TabIndex = 4
        Me.DaysOpt5.TabStop = True
        Me.DaysOpt5.Text = "Within All Year"
        Me.DaysOpt5.UseVisualStyleBackColor = False
        '
        'DaysOpt4
        '
        Me.DaysOpt4.AutoSize = True
        Me.DaysOpt4.BackColor = System.Drawing.Color.Transparent
        Me.DaysOpt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DaysOpt4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DaysOpt4.Location = New System.Drawing.Point(5, 96)
        Me.DaysOpt4.Name = "DaysOpt4"
        Me.DaysOpt4.Size = New System.Drawing.Size(114, 20)
        Me.DaysOpt4.TabIndex = 3
        Me.DaysOpt4.Text = "Within 60 Days"
        Me.DaysOpt4.UseVisualStyleBackColor = False
        '
        'DaysOpt3
        '
        Me.DaysOpt3.AutoSize = True
        Me.DaysOpt3.BackColor = System.Drawing.Color.Transparent
        Me.DaysOpt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DaysOpt3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DaysOpt3.Location = New System.Drawing.Point(5, 72)
        Me.DaysOpt3.Name = "DaysOpt3"
        Me.DaysOpt3.Size = New System.Drawing.Size(114, 20)
        Me.DaysOpt3.TabIndex = 2
        Me.DaysOpt3.Text = "Within 30 Days"
        Me.DaysOpt3.UseVisualStyleBackColor = False
        '
        'DaysOpt2
        '
        Me.DaysOpt2.AutoSize = True
        Me.DaysOpt2.BackColor = System.Drawing.Color.Transparent
        Me.DaysOpt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DaysOpt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DaysOpt2.Location = New System.Drawing.Point(5, 48)
        Me.DaysOpt2.Name = "DaysOpt2"
        Me.DaysOpt2.Size = New System.Drawing.Size(114, 20)
        Me.DaysOpt2.TabIndex = 1
        Me.DaysOpt2.Text = "Within 14 Days"
        Me.DaysOpt2.UseVisualStyleBackColor = False
        '
        'DaysOpt1
        '
        Me.DaysOpt1.AutoSize = True
        Me.DaysOpt1.BackColor = System.Drawing.Color.Transparent
        Me.DaysOpt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DaysOpt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DaysOpt1.Location = New System.Drawing.Point(5, 24)
        Me.DaysOpt1.Name = "DaysOpt1"
        Me.DaysOpt1.Size = New System.Drawing.Size(107, 20)
        Me.DaysOpt1.TabIndex = 0
        Me.DaysOpt1.Text = "Within 7 Days"
        Me.DaysOpt1.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(3, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(143, 15)
        Me.Label11.TabIndex = 5
        Me.Label11.Tag = ""
        Me.Label11.Text = "Show only Before & After "
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.UseMnemonic = False
        '
        'butpanel
        '
        Me.butpanel.BackColor = System.Drawing.Color.Transparent
        Me.butpanel.Controls.Add(Me.pricechek)
        Me.butpanel.Controls.Add(Me.allchek)
        Me.butpanel.Controls.Add(Me.Panel2)
        Me.butpanel.Controls.Add(Me.Panel1)
        Me.butpanel.Controls.Add(Me.ShowNextChk)
        Me.butpanel.Controls.Add(Me.unreconcileBut)
        Me.butpanel.Controls.Add(Me.reconcileBut)
        Me.butpanel.Controls.Add(Me.undeletebut)
        Me.butpanel.Controls.Add(Me.deletebut)
        Me.butpanel.Controls.Add(Me.RecCheck)
        Me.butpanel.Controls.Add(Me.changebut)
        Me.butpanel.Controls.Add(Me.addbut)
        Me.butpanel.Controls.Add(Me.Label12)
        Me.butpanel.Location = New System.Drawing.Point(107, 57)
        Me.butpanel.Name = "butpanel"
        Me.butpanel.Size = New System.Drawing.Size(732, 98)
        Me.butpanel.TabIndex = 2
        '
        'pricechek
        '
        Me.pricechek.AutoSize = True
        Me.pricechek.Checked = True
        Me.pricechek.CheckState = System.Windows.Forms.CheckState.Checked
        Me.pricechek.Location = New System.Drawing.Point(593, 52)
        Me.pricechek.Name = "pricechek"
        Me.pricechek.Size = New System.Drawing.Size(127, 17)
        Me.pricechek.TabIndex = 14
        Me.pricechek.Tag = "Click to see transactions  by [ All OR Price ] within the  Days Options selected." &
    ""
        Me.pricechek.Text = "Show Price Matching"
        Me.pricechek.UseVisualStyleBackColor = True
        '
        'allchek
        '
        Me.allchek.AutoSize = True
        Me.allchek.Location = New System.Drawing.Point(593, 29)
        Me.allchek.Name = "allchek"
        Me.allchek.Size = New System.Drawing.Size(128, 17)
        Me.allchek.TabIndex = 13
        Me.allchek.Tag = "Click to see transactions  by [ All OR Price ] within the  Days Options selected." &
    ""
        Me.allchek.Text = "Show All Trainactions"
        Me.allchek.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Location = New System.Drawing.Point(577, 23)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(5, 73)
        Me.Panel2.TabIndex = 11
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Location = New System.Drawing.Point(361, 23)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(5, 73)
        Me.Panel1.TabIndex = 10
        '
        'ShowNextChk
        '
        Me.ShowNextChk.AutoSize = True
        Me.ShowNextChk.BackColor = System.Drawing.Color.Transparent
        Me.ShowNextChk.Checked = True
        Me.ShowNextChk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowNextChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowNextChk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ShowNextChk.Location = New System.Drawing.Point(443, 1)
        Me.ShowNextChk.Name = "ShowNextChk"
        Me.ShowNextChk.Size = New System.Drawing.Size(226, 20)
        Me.ShowNextChk.TabIndex = 9
        Me.ShowNextChk.Tag = "Auto Shows next Transaction in box after  Reconciling."
        Me.ShowNextChk.Text = "Auto Show Next when Reconciled"
        Me.ShowNextChk.UseVisualStyleBackColor = False
        '
        'unreconcileBut
        '
        Me.unreconcileBut.BackColor = System.Drawing.Color.Transparent
        Me.unreconcileBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.unreconcileBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.unreconcileBut.FlatAppearance.BorderSize = 0
        Me.unreconcileBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.unreconcileBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.unreconcileBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.unreconcileBut.Image = CType(resources.GetObject("unreconcileBut.Image"), System.Drawing.Image)
        Me.unreconcileBut.Location = New System.Drawing.Point(383, 29)
        Me.unreconcileBut.Name = "unreconcileBut"
        Me.unreconcileBut.Size = New System.Drawing.Size(85, 65)
        Me.unreconcileBut.TabIndex = 6
        Me.unreconcileBut.Tag = "Click to un-reconcile all highlighted transactions within the list."
        Me.unreconcileBut.Text = "U&n-reconcile"
        Me.unreconcileBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.unreconcileBut.UseCompatibleTextRendering = True
        Me.unreconcileBut.UseVisualStyleBackColor = False
        '
        'reconcileBut
        '
        Me.reconcileBut.BackColor = System.Drawing.Color.Transparent
        Me.reconcileBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.reconcileBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.reconcileBut.FlatAppearance.BorderSize = 0
        Me.reconcileBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.reconcileBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reconcileBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.reconcileBut.Image = CType(resources.GetObject("reconcileBut.Image"), System.Drawing.Image)
        Me.reconcileBut.Location = New System.Drawing.Point(474, 29)
        Me.reconcileBut.Name = "reconcileBut"
        Me.reconcileBut.Size = New System.Drawing.Size(85, 65)
        Me.reconcileBut.TabIndex = 7
        Me.reconcileBut.Tag = "Click to reconcile all highlighted transactions within the list."
        Me.reconcileBut.Text = "&Reconcile"
        Me.reconcileBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.reconcileBut.UseVisualStyleBackColor = False
        '
        'undeletebut
        '
        Me.undeletebut.BackColor = System.Drawing.Color.Transparent
        Me.undeletebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.undeletebut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.undeletebut.FlatAppearance.BorderSize = 0
        Me.undeletebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.undeletebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.undeletebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.undeletebut.Image = CType(resources.GetObject("undeletebut.Image"), System.Drawing.Image)
        Me.undeletebut.Location = New System.Drawing.Point(260, 29)
        Me.undeletebut.Name = "undeletebut"
        Me.undeletebut.Size = New System.Drawing.Size(80, 65)
        Me.undeletebut.TabIndex = 4
        Me.undeletebut.Tag = "Click to undelete last deleted transaction Before closing the Screen or it will b" &
    "e lost. "
        Me.undeletebut.Text = "&Undelete"
        Me.undeletebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.undeletebut.UseVisualStyleBackColor = False
        '
        'deletebut
        '
        Me.deletebut.BackColor = System.Drawing.Color.Transparent
        Me.deletebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.deletebut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.deletebut.FlatAppearance.BorderSize = 0
        Me.deletebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.deletebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deletebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.deletebut.Image = CType(resources.GetObject("deletebut.Image"), System.Drawing.Image)
        Me.deletebut.Location = New System.Drawing.Point(174, 29)
        Me.deletebut.Name = "deletebut"
        Me.deletebut.Size = New System.Drawing.Size(80, 65)
        Me.deletebut.TabIndex = 3
        Me.deletebut.Tag = "Click to delete the highlighted transaction off the computer, not just the list."
        Me.deletebut.Text = "&Delete in List"
        Me.deletebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.deletebut.UseVisualStyleBackColor = False
        '
        'RecCheck
        '
        Me.RecCheck.AutoSize = True
        Me.RecCheck.BackColor = System.Drawing.Color.Transparent
        Me.RecCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecCheck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RecCheck.Location = New System.Drawing.Point(20, 1)
        Me.RecCheck.Name = "RecCheck"
        Me.RecCheck.Size = New System.Drawing.Size(307, 20)
        Me.RecCheck.TabIndex = 8
        Me.RecCheck.Tag = "Shows Reconciled Transactions in bank Import boxes. [ Normally unticked unless un" &
    "reconciling ]"
        Me.RecCheck.Text = "Show Banks Transactions Already Reconciled."
        Me.RecCheck.UseVisualStyleBackColor = False
        '
        'addbut
        '
        Me.addbut.BackColor = System.Drawing.Color.Transparent
        Me.addbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.addbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.addbut.FlatAppearance.BorderSize = 0
        Me.addbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.addbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.addbut.Image = CType(resources.GetObject("addbut.Image"), System.Drawing.Image)
        Me.addbut.Location = New System.Drawing.Point(2, 29)
        Me.addbut.Name = "addbut"
        Me.addbut.Size = New System.Drawing.Size(80, 65)
        Me.addbut.TabIndex = 0
        Me.addbut.Tag = "Click to add a new transaction to the computer, it may not add to the list unless " &
    "it falls within the list find criteria."
        Me.addbut.Text = "&Add to List"
        Me.addbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.addbut.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Image = CType(resources.GetObject("Label12.Image"), System.Drawing.Image)
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label12.Location = New System.Drawing.Point(594, 57)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(136, 45)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "As Per Days Option"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'noFileLabel
        '
        Me.noFileLabel.AutoSize = True
        Me.noFileLabel.BackColor = System.Drawing.Color.White
        Me.noFileLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noFileLabel.ForeColor = System.Drawing.Color.Red
        Me.noFileLabel.Location = New System.Drawing.Point(338, 36)
        Me.noFileLabel.Name = "noFileLabel"
        Me.noFileLabel.Size = New System.Drawing.Size(293, 13)
        Me.noFileLabel.TabIndex = 11
        Me.noFileLabel.Text = "********** FILE NOT FOUND  OR LOADED *********"
        '
        'ButUpNext
        '
        Me.ButUpNext.BackColor = System.Drawing.Color.Transparent
        Me.ButUpNext.BackgroundImage = CType(resources.GetObject("ButUpNext.BackgroundImage"), System.Drawing.Image)
        Me.ButUpNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButUpNext.Enabled = False
        Me.ButUpNext.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.ButUpNext.FlatAppearance.BorderSize = 0
        Me.ButUpNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.ButUpNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.ButUpNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButUpNext.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButUpNext.Location = New System.Drawing.Point(786, 9)
        Me.ButUpNext.Name = "ButUpNext"
        Me.ButUpNext.Size = New System.Drawing.Size(38, 34)
        Me.ButUpNext.TabIndex = 4
        Me.ButUpNext.Tag = "Click to See Previous imported Bank Transaction."
        Me.ButUpNext.UseVisualStyleBackColor = False
        '
        'browsebut
        '
        Me.browsebut.BackColor = System.Drawing.Color.Transparent
        Me.browsebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.browsebut.Enabled = False
        Me.browsebut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.browsebut.FlatAppearance.BorderSize = 0
        Me.browsebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.browsebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.browsebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.browsebut.Image = CType(resources.GetObject("browsebut.Image"), System.Drawing.Image)
        Me.browsebut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.browsebut.Location = New System.Drawing.Point(7, 6)
        Me.browsebut.Name = "browsebut"
        Me.browsebut.Size = New System.Drawing.Size(97, 68)
        Me.browsebut.TabIndex = 0
        Me.browsebut.Tag = "Click to Import from a web bank to reconcile transactions."
        Me.browsebut.Text = "Load Bank Statement File"
        Me.browsebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.browsebut.UseCompatibleTextRendering = True
        Me.browsebut.UseVisualStyleBackColor = False
        '
        'Labelamount
        '
        Me.Labelamount.BackColor = System.Drawing.Color.White
        Me.Labelamount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelamount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelamount.Location = New System.Drawing.Point(684, 29)
        Me.Labelamount.Name = "Labelamount"
        Me.Labelamount.Size = New System.Drawing.Size(92, 24)
        Me.Labelamount.TabIndex = 15
        Me.Labelamount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Labelname
        '
        Me.Labelname.BackColor = System.Drawing.Color.White
        Me.Labelname.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labelname.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelname.Location = New System.Drawing.Point(306, 29)
        Me.Labelname.Name = "Labelname"
        Me.Labelname.Size = New System.Drawing.Size(372, 24)
        Me.Labelname.TabIndex = 10
        Me.Labelname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Labeldate
        '
        Me.Labeldate.BackColor = System.Drawing.Color.White
        Me.Labeldate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Labeldate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labeldate.Location = New System.Drawing.Point(208, 29)
        Me.Labeldate.Name = "Labeldate"
        Me.Labeldate.Size = New System.Drawing.Size(92, 24)
        Me.Labeldate.TabIndex = 9
        Me.Labeldate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labelrecord
        '
        Me.labelrecord.BackColor = System.Drawing.Color.White
        Me.labelrecord.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelrecord.HideSelection = False
        Me.labelrecord.Location = New System.Drawing.Point(110, 29)
        Me.labelrecord.MaxLength = 200
        Me.labelrecord.Name = "labelrecord"
        Me.labelrecord.ReadOnly = True
        Me.labelrecord.Size = New System.Drawing.Size(92, 24)
        Me.labelrecord.TabIndex = 7
        Me.labelrecord.Tag = "Enter the Path and name of the csv file to be Imported."
        Me.labelrecord.Text = " "
        Me.labelrecord.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.labelrecord.WordWrap = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(700, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 24)
        Me.Label10.TabIndex = 14
        Me.Label10.Tag = ""
        Me.Label10.Text = "Amount"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(232, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 24)
        Me.Label8.TabIndex = 8
        Me.Label8.Tag = ""
        Me.Label8.Text = "Date"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(116, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 24)
        Me.Label4.TabIndex = 6
        Me.Label4.Tag = ""
        Me.Label4.Text = "Record No."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RecLabel
        '
        Me.RecLabel.BackColor = System.Drawing.Color.Transparent
        Me.RecLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecLabel.ForeColor = System.Drawing.Color.Magenta
        Me.RecLabel.Location = New System.Drawing.Point(530, 6)
        Me.RecLabel.Name = "RecLabel"
        Me.RecLabel.Size = New System.Drawing.Size(137, 24)
        Me.RecLabel.TabIndex = 13
        Me.RecLabel.Tag = ""
        Me.RecLabel.Text = "RECONCILED "
        Me.RecLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RecLabel.Visible = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(396, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(137, 24)
        Me.Label9.TabIndex = 12
        Me.Label9.Tag = ""
        Me.Label9.Text = "Name / Description"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'botpanel
        '
        Me.botpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.botpanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 614)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(1008, 38)
        Me.botpanel.TabIndex = 13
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
        Me.helpbox.Size = New System.Drawing.Size(981, 16)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Tag = "GarroNex Software  0491570156          info@garronex.example"
        Me.helpbox.Text = "GarroNex Software  0491570156 "
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sChangePanel
        '
        Me.sChangePanel.BackColor = System.Drawing.Color.LightGray
        Me.sChangePanel.Controls.Add(Me.Label23)
        Me.sChangePanel.Controls.Add(Me.lastBut)
        Me.sChangePanel.Controls.Add(Me.nochangeDateBut)
        Me.sChangePanel.Controls.Add(Me.firstBut)
        Me.sChangePanel.Controls.Add(Me.Label19)
        Me.sChangePanel.Controls.Add(Me.Label20)
        Me.sChangePanel.Controls.Add(Me.Label21)
        Me.sChangePanel.Controls.Add(Me.Label22)
        Me.sChangePanel.Location = New System.Drawing.Point(332, 119)
        Me.sChangePanel.Name = "sChangePanel"
        Me.sChangePanel.Size = New System.Drawing.Size(344, 273)
        Me.sChangePanel.TabIndex = 2
        Me.sChangePanel.Visible = False
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(11, 14)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(323, 25)
        Me.Label23.TabIndex = 48
        Me.Label23.Text = "Set Statement Date for Imported File "
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lastBut
        '
        Me.lastBut.BackColor = System.Drawing.Color.Transparent
        Me.lastBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lastBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.lastBut.FlatAppearance.BorderSize = 0
        Me.lastBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.lastBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lastBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lastBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastBut.ForeColor = System.Drawing.Color.Black
        Me.lastBut.Image = CType(resources.GetObject("lastBut.Image"), System.Drawing.Image)
        Me.lastBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lastBut.Location = New System.Drawing.Point(39, 120)
        Me.lastBut.Name = "lastBut"
        Me.lastBut.Size = New System.Drawing.Size(281, 50)
        Me.lastBut.TabIndex = 1
        Me.lastBut.Tag = "Click to Change Statement Date to the Last date in Bank import file"
        Me.lastBut.Text = "Set  Statement Date to Last in Bank file"
        Me.lastBut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lastBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.lastBut.UseVisualStyleBackColor = False
        '
        'nochangeDateBut
        '
        Me.nochangeDateBut.BackColor = System.Drawing.Color.Transparent
        Me.nochangeDateBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.nochangeDateBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.nochangeDateBut.FlatAppearance.BorderSize = 0
        Me.nochangeDateBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.nochangeDateBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.nochangeDateBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.nochangeDateBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nochangeDateBut.ForeColor = System.Drawing.Color.Black
        Me.nochangeDateBut.Image = CType(resources.GetObject("nochangeDateBut.Image"), System.Drawing.Image)
        Me.nochangeDateBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.nochangeDateBut.Location = New System.Drawing.Point(39, 182)
        Me.nochangeDateBut.Name = "nochangeDateBut"
        Me.nochangeDateBut.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.nochangeDateBut.Size = New System.Drawing.Size(281, 50)
        Me.nochangeDateBut.TabIndex = 2
        Me.nochangeDateBut.Tag = "Click to keep Statement Date showing above. [ no change ]"
        Me.nochangeDateBut.Text = "  &Keep Current Statement Date"
        Me.nochangeDateBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.nochangeDateBut.UseVisualStyleBackColor = False
        '
        'firstBut
        '
        Me.firstBut.BackColor = System.Drawing.Color.Transparent
        Me.firstBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.firstBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.firstBut.FlatAppearance.BorderSize = 0
        Me.firstBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.firstBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.firstBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.firstBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.firstBut.ForeColor = System.Drawing.Color.Black
        Me.firstBut.Image = CType(resources.GetObject("firstBut.Image"), System.Drawing.Image)
        Me.firstBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.firstBut.Location = New System.Drawing.Point(39, 59)
        Me.firstBut.Name = "firstBut"
        Me.firstBut.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.firstBut.Size = New System.Drawing.Size(281, 50)
        Me.firstBut.TabIndex = 0
        Me.firstBut.Tag = "Click to Change Statement Date to the First date in Bank import file"
        Me.firstBut.Text = "Set Statement Date to First in Bank file"
        Me.firstBut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.firstBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.firstBut.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.DarkGray
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label19.Location = New System.Drawing.Point(341, 2)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(3, 268)
        Me.Label19.TabIndex = 11
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label20.Location = New System.Drawing.Point(0, 2)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(3, 268)
        Me.Label20.TabIndex = 14
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.DarkGray
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label21.Location = New System.Drawing.Point(0, 270)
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
        'bankinform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 652)
        Me.ControlBox = False
        Me.Controls.Add(Me.sChangePanel)
        Me.Controls.Add(Me.Listall)
        Me.Controls.Add(Me.totalPanel)
        Me.Controls.Add(Me.listPanel)
        Me.Controls.Add(Me.toppanel)
        Me.Controls.Add(Me.botpanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "bankinform"
        Me.Text = "bankinform"
        Me.toppanel.ResumeLayout(False)
        Me.toppanel.PerformLayout()
        Me.topbutpanel.ResumeLayout(False)
        Me.statedatePanel.ResumeLayout(False)
        Me.statedatePanel.PerformLayout()
        Me.topdatePanel.ResumeLayout(False)
        Me.totalPanel.ResumeLayout(False)
        Me.balPanel.ResumeLayout(False)
        Me.listPanel.ResumeLayout(False)
        Me.listPanel.PerformLayout()
        Me.OptPanel.ResumeLayout(False)
        Me.OptPanel.PerformLayout()
        Me.butpanel.ResumeLayout(False)
        Me.butpanel.PerformLayout()
        Me.botpanel.ResumeLayout(False)
        Me.sChangePanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
