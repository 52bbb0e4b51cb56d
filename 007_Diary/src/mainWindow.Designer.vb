Partial Class mainWindow
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mainWindow))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.mainPanel = New System.Windows.Forms.Panel()
        Me.openSBarBut = New System.Windows.Forms.Button()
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
        Me.diarylist = New System.Windows.Forms.ListView()
        Me.TimeCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.dayCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DurationCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.NameCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DescriptionCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.addressCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.findLabel = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.DoByLabel = New System.Windows.Forms.Label()
        Me.todoLabel = New System.Windows.Forms.Label()
        Me.AlarmLabel = New System.Windows.Forms.Label()
        Me.MobLabel = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.contactLabel = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PhLabel = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.actLabel = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TodoLab = New System.Windows.Forms.Label()
        Me.doBylab = New System.Windows.Forms.Label()
        Me.alarmLab = New System.Windows.Forms.Label()
        Me.listPanel = New System.Windows.Forms.Panel()
        Me.actBut = New System.Windows.Forms.Button()
        Me.undelBut = New System.Windows.Forms.Button()
        Me.copybut = New System.Windows.Forms.Button()
        Me.setupbut = New System.Windows.Forms.Button()
        Me.listContactsbut = New System.Windows.Forms.Button()
        Me.todobut = New System.Windows.Forms.Button()
        Me.findbut = New System.Windows.Forms.Button()
        Me.deletebut = New System.Windows.Forms.Button()
        Me.Addbut = New System.Windows.Forms.Button()
        Me.changebut = New System.Windows.Forms.Button()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.printbut = New System.Windows.Forms.Button()
        Me.botpanel = New System.Windows.Forms.Panel()
        Me.MemoBut = New System.Windows.Forms.Button()
        Me.phBut = New System.Windows.Forms.Button()
        Me.credBut = New System.Windows.Forms.Button()
        Me.abkbut = New System.Windows.Forms.Button()
        Me.pointbut = New System.Windows.Forms.Button()
        Me.ordbut = New System.Windows.Forms.Button()
        Me.pricebut = New System.Windows.Forms.Button()
        Me.invbut = New System.Windows.Forms.Button()
        Me.HelpLabel = New System.Windows.Forms.Label()
        Me.VScrollday = New System.Windows.Forms.VScrollBar()
        Me.VScrollYear = New System.Windows.Forms.VScrollBar()
        Me.VScrollmonth = New System.Windows.Forms.VScrollBar()
        Me.DayOpt = New System.Windows.Forms.RadioButton()
        Me.MonthOpt = New System.Windows.Forms.RadioButton()
        Me.YearOpt = New System.Windows.Forms.RadioButton()
        Me.WeekOpt = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.todaybut = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Calendar = New System.Windows.Forms.MonthCalendar()
        Me.selectOpt = New System.Windows.Forms.RadioButton()
        Me.verLable = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.saveuserBut = New System.Windows.Forms.Button()
        Me.UserChangeBut = New System.Windows.Forms.Button()
        Me.salesCombo = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.headLabel = New System.Windows.Forms.Label()
        Me.refreshBut = New System.Windows.Forms.Button()
        Me.mainPanel.SuspendLayout()
        Me.scrollPanel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.listPanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 250
        '
        'mainPanel
        '
        Me.mainPanel.BackColor = System.Drawing.Color.Khaki
        Me.mainPanel.BackgroundImage = CType(resources.GetObject("mainPanel.BackgroundImage"), System.Drawing.Image)
        Me.mainPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mainPanel.Controls.Add(Me.openSBarBut)
        Me.mainPanel.Controls.Add(Me.scrollPanel)
        Me.mainPanel.Controls.Add(Me.diarylist)
        Me.mainPanel.Controls.Add(Me.findLabel)
        Me.mainPanel.Controls.Add(Me.Panel3)
        Me.mainPanel.Controls.Add(Me.listPanel)
        Me.mainPanel.Controls.Add(Me.botpanel)
        Me.mainPanel.Controls.Add(Me.VScrollday)
        Me.mainPanel.Controls.Add(Me.VScrollYear)
        Me.mainPanel.Controls.Add(Me.VScrollmonth)
        Me.mainPanel.Controls.Add(Me.DayOpt)
        Me.mainPanel.Controls.Add(Me.MonthOpt)
        Me.mainPanel.Controls.Add(Me.YearOpt)
        Me.mainPanel.Controls.Add(Me.WeekOpt)
        Me.mainPanel.Controls.Add(Me.Panel2)
        Me.mainPanel.Controls.Add(Me.Calendar)
        Me.mainPanel.Controls.Add(Me.selectOpt)
        Me.mainPanel.Controls.Add(Me.verLable)
        Me.mainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mainPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.mainPanel.Location = New System.Drawing.Point(0, 42)
        Me.mainPanel.Name = "mainPanel"
        Me.mainPanel.Size = New System.Drawing.Size(1076, 630)
        Me.mainPanel.TabIndex = 1
        '
        'openSBarBut
        '
        Me.openSBarBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.openSBarBut.BackColor = System.Drawing.SystemColors.Control
        Me.openSBarBut.FlatAppearance.BorderSize = 0
        Me.openSBarBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.openSBarBut.Image = CType(resources.GetObject("openSBarBut.Image"), System.Drawing.Image)
        Me.openSBarBut.Location = New System.Drawing.Point(1019, 221)
        Me.openSBarBut.Name = "openSBarBut"
        Me.openSBarBut.Size = New System.Drawing.Size(33, 34)
        Me.openSBarBut.TabIndex = 88
        Me.openSBarBut.TabStop = False
        Me.openSBarBut.UseVisualStyleBackColor = False
        '
        'scrollPanel
        '
        Me.scrollPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(196, Byte), Integer))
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
        Me.scrollPanel.Location = New System.Drawing.Point(1023, 0)
        Me.scrollPanel.Name = "scrollPanel"
        Me.scrollPanel.Size = New System.Drawing.Size(53, 474)
        Me.scrollPanel.TabIndex = 87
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
        Me.LeftBut.Location = New System.Drawing.Point(0, 262)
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
        Me.PDnBut.Location = New System.Drawing.Point(0, 315)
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
        Me.DnBut.Location = New System.Drawing.Point(0, 368)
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
        Me.PBotBut.Location = New System.Drawing.Point(0, 421)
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
        'diarylist
        '
        Me.diarylist.Alignment = System.Windows.Forms.ListViewAlignment.[Default]
        Me.diarylist.AllowColumnReorder = True
        Me.diarylist.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.diarylist.AutoArrange = False
        Me.diarylist.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.diarylist.BackgroundImageTiled = True
        Me.diarylist.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.diarylist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.TimeCol, Me.dayCol, Me.DurationCol, Me.NameCol, Me.DescriptionCol, Me.addressCol})
        Me.diarylist.Cursor = System.Windows.Forms.Cursors.Default
        Me.diarylist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.diarylist.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.diarylist.FullRowSelect = True
        Me.diarylist.GridLines = True
        Me.diarylist.HideSelection = False
        Me.diarylist.Location = New System.Drawing.Point(237, 43)
        Me.diarylist.Margin = New System.Windows.Forms.Padding(0)
        Me.diarylist.Name = "diarylist"
        Me.diarylist.Size = New System.Drawing.Size(834, 430)
        Me.diarylist.TabIndex = 4
        Me.diarylist.Tag = "To highlight more than 1 Contact, hold down the [Ctrl] key and click.  Or use the" & _
    " Shift Key"
        Me.diarylist.UseCompatibleStateImageBehavior = False
        Me.diarylist.View = System.Windows.Forms.View.Details
        Me.diarylist.VirtualListSize = 24
        Me.diarylist.VirtualMode = True
        '
        'TimeCol
        '
        Me.TimeCol.Text = "*Time"
        Me.TimeCol.Width = 50
        '
        'dayCol
        '
        Me.dayCol.Text = "Day"
        Me.dayCol.Width = 90
        '
        'DurationCol
        '
        Me.DurationCol.Text = "Duration"
        Me.DurationCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DurationCol.Width = 62
        '
        'NameCol
        '
        Me.NameCol.Text = "Name"
        Me.NameCol.Width = 226
        '
        'DescriptionCol
        '
        Me.DescriptionCol.Text = "Description"
        Me.DescriptionCol.Width = 470
        '
        'addressCol
        '
        Me.addressCol.Text = "  Address"
        Me.addressCol.Width = 500
        '
        'findLabel
        '
        Me.findLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.findLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.findLabel.ForeColor = System.Drawing.Color.Black
        Me.findLabel.Location = New System.Drawing.Point(568, 43)
        Me.findLabel.Name = "findLabel"
        Me.findLabel.Size = New System.Drawing.Size(100, 17)
        Me.findLabel.TabIndex = 86
        Me.findLabel.Tag = "Text to find in list."
        Me.findLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Khaki
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.DoByLabel)
        Me.Panel3.Controls.Add(Me.todoLabel)
        Me.Panel3.Controls.Add(Me.AlarmLabel)
        Me.Panel3.Controls.Add(Me.MobLabel)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.contactLabel)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.PhLabel)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.actLabel)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.TodoLab)
        Me.Panel3.Controls.Add(Me.doBylab)
        Me.Panel3.Controls.Add(Me.alarmLab)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 474)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1076, 38)
        Me.Panel3.TabIndex = 77
        '
        'DoByLabel
        '
        Me.DoByLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DoByLabel.BackColor = System.Drawing.Color.Beige
        Me.DoByLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DoByLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DoByLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DoByLabel.Location = New System.Drawing.Point(979, 10)
        Me.DoByLabel.Name = "DoByLabel"
        Me.DoByLabel.Size = New System.Drawing.Size(86, 18)
        Me.DoByLabel.TabIndex = 13
        Me.DoByLabel.Tag = ""
        Me.DoByLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'todoLabel
        '
        Me.todoLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.todoLabel.BackColor = System.Drawing.Color.Beige
        Me.todoLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.todoLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.todoLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.todoLabel.Location = New System.Drawing.Point(899, 10)
        Me.todoLabel.Name = "todoLabel"
        Me.todoLabel.Size = New System.Drawing.Size(35, 18)
        Me.todoLabel.TabIndex = 11
        Me.todoLabel.Tag = ""
        Me.todoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AlarmLabel
        '
        Me.AlarmLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AlarmLabel.BackColor = System.Drawing.Color.Beige
        Me.AlarmLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.AlarmLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AlarmLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AlarmLabel.Location = New System.Drawing.Point(798, 10)
        Me.AlarmLabel.Name = "AlarmLabel"
        Me.AlarmLabel.Size = New System.Drawing.Size(48, 18)
        Me.AlarmLabel.TabIndex = 9
        Me.AlarmLabel.Tag = ""
        Me.AlarmLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MobLabel
        '
        Me.MobLabel.BackColor = System.Drawing.Color.Beige
        Me.MobLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MobLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MobLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MobLabel.Location = New System.Drawing.Point(278, 10)
        Me.MobLabel.Name = "MobLabel"
        Me.MobLabel.Size = New System.Drawing.Size(105, 18)
        Me.MobLabel.TabIndex = 7
        Me.MobLabel.Tag = "Double Click to Dial Number."
        Me.MobLabel.Text = "00000000000000"
        Me.MobLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(243, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 18)
        Me.Label3.TabIndex = 6
        Me.Label3.Tag = "GarroNex Software  0400000000          info@company.example"
        Me.Label3.Text = "Mob."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contactLabel
        '
        Me.contactLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.contactLabel.BackColor = System.Drawing.Color.Beige
        Me.contactLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.contactLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contactLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.contactLabel.Location = New System.Drawing.Point(447, 10)
        Me.contactLabel.Name = "contactLabel"
        Me.contactLabel.Size = New System.Drawing.Size(295, 18)
        Me.contactLabel.TabIndex = 5
        Me.contactLabel.Tag = ""
        Me.contactLabel.Text = "123456789012345678901234567890"
        Me.contactLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(396, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 18)
        Me.Label7.TabIndex = 4
        Me.Label7.Tag = "GarroNex Software  0400000000          info@company.example"
        Me.Label7.Text = "Contact"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PhLabel
        '
        Me.PhLabel.BackColor = System.Drawing.Color.Beige
        Me.PhLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PhLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PhLabel.Location = New System.Drawing.Point(126, 10)
        Me.PhLabel.Name = "PhLabel"
        Me.PhLabel.Size = New System.Drawing.Size(105, 18)
        Me.PhLabel.TabIndex = 3
        Me.PhLabel.Tag = "Double Click to Dial Number."
        Me.PhLabel.Text = "00000000000000"
        Me.PhLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(97, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 18)
        Me.Label4.TabIndex = 2
        Me.Label4.Tag = "GarroNex Software  0400000000          info@company.example"
        Me.Label4.Text = "Ph."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'actLabel
        '
        Me.actLabel.BackColor = System.Drawing.Color.Beige
        Me.actLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.actLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.actLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.actLabel.Location = New System.Drawing.Point(39, 10)
        Me.actLabel.Name = "actLabel"
        Me.actLabel.Size = New System.Drawing.Size(48, 18)
        Me.actLabel.TabIndex = 1
        Me.actLabel.Tag = ""
        Me.actLabel.Text = "Act. No."
        Me.actLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(8, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 18)
        Me.Label2.TabIndex = 0
        Me.Label2.Tag = "GarroNex Software  0400000000          info@company.example"
        Me.Label2.Text = "Act. "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TodoLab
        '
        Me.TodoLab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TodoLab.BackColor = System.Drawing.Color.Transparent
        Me.TodoLab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TodoLab.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TodoLab.Location = New System.Drawing.Point(852, 10)
        Me.TodoLab.Name = "TodoLab"
        Me.TodoLab.Size = New System.Drawing.Size(50, 18)
        Me.TodoLab.TabIndex = 10
        Me.TodoLab.Tag = "GarroNex Software  0400000000          info@company.example"
        Me.TodoLab.Text = "To Do"
        Me.TodoLab.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'doBylab
        '
        Me.doBylab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.doBylab.BackColor = System.Drawing.Color.Transparent
        Me.doBylab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.doBylab.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.doBylab.Location = New System.Drawing.Point(940, 10)
        Me.doBylab.Name = "doBylab"
        Me.doBylab.Size = New System.Drawing.Size(40, 18)
        Me.doBylab.TabIndex = 12
        Me.doBylab.Tag = "GarroNex Software  0400000000          info@company.example"
        Me.doBylab.Text = "Do By"
        Me.doBylab.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'alarmLab
        '
        Me.alarmLab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.alarmLab.BackColor = System.Drawing.Color.Transparent
        Me.alarmLab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.alarmLab.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.alarmLab.Location = New System.Drawing.Point(757, 10)
        Me.alarmLab.Name = "alarmLab"
        Me.alarmLab.Size = New System.Drawing.Size(39, 18)
        Me.alarmLab.TabIndex = 8
        Me.alarmLab.Tag = "GarroNex Software  0400000000          info@company.example"
        Me.alarmLab.Text = "Alarm "
        Me.alarmLab.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'listPanel
        '
        Me.listPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.listPanel.BackgroundImage = CType(resources.GetObject("listPanel.BackgroundImage"), System.Drawing.Image)
        Me.listPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listPanel.Controls.Add(Me.actBut)
        Me.listPanel.Controls.Add(Me.undelBut)
        Me.listPanel.Controls.Add(Me.copybut)
        Me.listPanel.Controls.Add(Me.setupbut)
        Me.listPanel.Controls.Add(Me.listContactsbut)
        Me.listPanel.Controls.Add(Me.todobut)
        Me.listPanel.Controls.Add(Me.findbut)
        Me.listPanel.Controls.Add(Me.deletebut)
        Me.listPanel.Controls.Add(Me.Addbut)
        Me.listPanel.Controls.Add(Me.changebut)
        Me.listPanel.Controls.Add(Me.exitbut)
        Me.listPanel.Controls.Add(Me.printbut)
        Me.listPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.listPanel.Location = New System.Drawing.Point(0, 512)
        Me.listPanel.Name = "listPanel"
        Me.listPanel.Size = New System.Drawing.Size(1076, 80)
        Me.listPanel.TabIndex = 22
        '
        'actBut
        '
        Me.actBut.BackColor = System.Drawing.Color.Transparent
        Me.actBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.actBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.actBut.FlatAppearance.BorderSize = 0
        Me.actBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.actBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.actBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.actBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.actBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.actBut.Image = CType(resources.GetObject("actBut.Image"), System.Drawing.Image)
        Me.actBut.Location = New System.Drawing.Point(340, 7)
        Me.actBut.Name = "actBut"
        Me.actBut.Size = New System.Drawing.Size(76, 66)
        Me.actBut.TabIndex = 4
        Me.actBut.Tag = "Click to Show or Edit the Contacts Details. "
        Me.actBut.Text = "View Contact"
        Me.actBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.actBut.UseCompatibleTextRendering = True
        Me.actBut.UseVisualStyleBackColor = False
        '
        'undelBut
        '
        Me.undelBut.BackColor = System.Drawing.Color.Transparent
        Me.undelBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.undelBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.undelBut.FlatAppearance.BorderSize = 0
        Me.undelBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.undelBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.undelBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.undelBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.undelBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.undelBut.Image = CType(resources.GetObject("undelBut.Image"), System.Drawing.Image)
        Me.undelBut.Location = New System.Drawing.Point(586, 7)
        Me.undelBut.Name = "undelBut"
        Me.undelBut.Size = New System.Drawing.Size(76, 66)
        Me.undelBut.TabIndex = 7
        Me.undelBut.Tag = "Click to Un-delete the last deleted record."
        Me.undelBut.Text = "&UnDelete"
        Me.undelBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.undelBut.UseVisualStyleBackColor = False
        '
        'copybut
        '
        Me.copybut.BackColor = System.Drawing.Color.Transparent
        Me.copybut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.copybut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.copybut.FlatAppearance.BorderSize = 0
        Me.copybut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.copybut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.copybut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.copybut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.copybut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.copybut.Image = CType(resources.GetObject("copybut.Image"), System.Drawing.Image)
        Me.copybut.Location = New System.Drawing.Point(258, 7)
        Me.copybut.Name = "copybut"
        Me.copybut.Size = New System.Drawing.Size(76, 66)
        Me.copybut.TabIndex = 3
        Me.copybut.Tag = "Click to Copy appointment."
        Me.copybut.Text = "Copy "
        Me.copybut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.copybut.UseVisualStyleBackColor = False
        '
        'setupbut
        '
        Me.setupbut.BackColor = System.Drawing.Color.Transparent
        Me.setupbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.setupbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.setupbut.FlatAppearance.BorderSize = 0
        Me.setupbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.setupbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.setupbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.setupbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.setupbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.setupbut.Image = CType(resources.GetObject("setupbut.Image"), System.Drawing.Image)
        Me.setupbut.Location = New System.Drawing.Point(914, 7)
        Me.setupbut.Name = "setupbut"
        Me.setupbut.Size = New System.Drawing.Size(76, 66)
        Me.setupbut.TabIndex = 11
        Me.setupbut.Tag = "Click to load The Setup window."
        Me.setupbut.Text = "Setup"
        Me.setupbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.setupbut.UseVisualStyleBackColor = False
        '
        'listContactsbut
        '
        Me.listContactsbut.BackColor = System.Drawing.Color.Transparent
        Me.listContactsbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listContactsbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.listContactsbut.FlatAppearance.BorderSize = 0
        Me.listContactsbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.listContactsbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.listContactsbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.listContactsbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listContactsbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listContactsbut.Image = CType(resources.GetObject("listContactsbut.Image"), System.Drawing.Image)
        Me.listContactsbut.Location = New System.Drawing.Point(832, 7)
        Me.listContactsbut.Name = "listContactsbut"
        Me.listContactsbut.Size = New System.Drawing.Size(76, 66)
        Me.listContactsbut.TabIndex = 10
        Me.listContactsbut.Tag = "Click to Show Contacts List."
        Me.listContactsbut.Text = "Contacts List Show"
        Me.listContactsbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.listContactsbut.UseCompatibleTextRendering = True
        Me.listContactsbut.UseVisualStyleBackColor = False
        '
        'todobut
        '
        Me.todobut.BackColor = System.Drawing.Color.Transparent
        Me.todobut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.todobut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.todobut.FlatAppearance.BorderSize = 0
        Me.todobut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.todobut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.todobut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.todobut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.todobut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.todobut.Image = CType(resources.GetObject("todobut.Image"), System.Drawing.Image)
        Me.todobut.Location = New System.Drawing.Point(750, 7)
        Me.todobut.Name = "todobut"
        Me.todobut.Size = New System.Drawing.Size(76, 66)
        Me.todobut.TabIndex = 9
        Me.todobut.Tag = "Click to display the To-do list of appointments."
        Me.todobut.Text = "To&Do"
        Me.todobut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.todobut.UseVisualStyleBackColor = False
        '
        'findbut
        '
        Me.findbut.BackColor = System.Drawing.Color.Transparent
        Me.findbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.findbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.findbut.FlatAppearance.BorderSize = 0
        Me.findbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.findbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.findbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.findbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.findbut.Image = CType(resources.GetObject("findbut.Image"), System.Drawing.Image)
        Me.findbut.Location = New System.Drawing.Point(422, 7)
        Me.findbut.Name = "findbut"
        Me.findbut.Size = New System.Drawing.Size(76, 66)
        Me.findbut.TabIndex = 5
        Me.findbut.Tag = "Click to find data in a record within a displayed list."
        Me.findbut.Text = "&Find"
        Me.findbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.findbut.UseVisualStyleBackColor = False
        '
        'deletebut
        '
        Me.deletebut.BackColor = System.Drawing.Color.Transparent
        Me.deletebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.deletebut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.deletebut.FlatAppearance.BorderSize = 0
        Me.deletebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.deletebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.deletebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.deletebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deletebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.deletebut.Image = CType(resources.GetObject("deletebut.Image"), System.Drawing.Image)
        Me.deletebut.Location = New System.Drawing.Point(504, 7)
        Me.deletebut.Name = "deletebut"
        Me.deletebut.Size = New System.Drawing.Size(76, 66)
        Me.deletebut.TabIndex = 6
        Me.deletebut.Tag = "Click to delete the highlighted record."
        Me.deletebut.Text = "&Delete"
        Me.deletebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.deletebut.UseVisualStyleBackColor = False
        '
        'Addbut
        '
        Me.Addbut.BackColor = System.Drawing.Color.Transparent
        Me.Addbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Addbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.Addbut.FlatAppearance.BorderSize = 0
        Me.Addbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Addbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Addbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Addbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Addbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Addbut.Image = CType(resources.GetObject("Addbut.Image"), System.Drawing.Image)
        Me.Addbut.Location = New System.Drawing.Point(94, 7)
        Me.Addbut.Name = "Addbut"
        Me.Addbut.Size = New System.Drawing.Size(76, 66)
        Me.Addbut.TabIndex = 1
        Me.Addbut.Tag = "Click to add a new appointment record."
        Me.Addbut.Text = "&Add"
        Me.Addbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Addbut.UseVisualStyleBackColor = False
        '
        'changebut
        '
        Me.changebut.BackColor = System.Drawing.Color.Transparent
        Me.changebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.changebut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.changebut.FlatAppearance.BorderSize = 0
        Me.changebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.changebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.changebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.changebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.changebut.Image = CType(resources.GetObject("changebut.Image"), System.Drawing.Image)
        Me.changebut.Location = New System.Drawing.Point(176, 7)
        Me.changebut.Name = "changebut"
        Me.changebut.Size = New System.Drawing.Size(76, 66)
        Me.changebut.TabIndex = 2
        Me.changebut.Tag = "Click to change record data for the higlighted record."
        Me.changebut.Text = "&Change"
        Me.changebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.changebut.UseVisualStyleBackColor = False
        '
        'exitbut
        '
        Me.exitbut.BackColor = System.Drawing.Color.Transparent
        Me.exitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.exitbut.FlatAppearance.BorderSize = 0
        Me.exitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.exitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.exitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitbut.Image = CType(resources.GetObject("exitbut.Image"), System.Drawing.Image)
        Me.exitbut.Location = New System.Drawing.Point(12, 7)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(76, 66)
        Me.exitbut.TabIndex = 0
        Me.exitbut.Tag = "Click to exit from the Diary program."
        Me.exitbut.Text = "E&xit"
        Me.exitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitbut.UseVisualStyleBackColor = False
        '
        'printbut
        '
        Me.printbut.BackColor = System.Drawing.Color.Transparent
        Me.printbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.printbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.printbut.FlatAppearance.BorderSize = 0
        Me.printbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.printbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.printbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printbut.Image = CType(resources.GetObject("printbut.Image"), System.Drawing.Image)
        Me.printbut.Location = New System.Drawing.Point(668, 7)
        Me.printbut.Name = "printbut"
        Me.printbut.Size = New System.Drawing.Size(76, 66)
        Me.printbut.TabIndex = 8
        Me.printbut.Tag = "Click to print the list."
        Me.printbut.Text = "&Print"
        Me.printbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printbut.UseVisualStyleBackColor = False
        '
        'botpanel
        '
        Me.botpanel.BackColor = System.Drawing.Color.Silver
        Me.botpanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botpanel.Controls.Add(Me.MemoBut)
        Me.botpanel.Controls.Add(Me.phBut)
        Me.botpanel.Controls.Add(Me.credBut)
        Me.botpanel.Controls.Add(Me.abkbut)
        Me.botpanel.Controls.Add(Me.pointbut)
        Me.botpanel.Controls.Add(Me.ordbut)
        Me.botpanel.Controls.Add(Me.pricebut)
        Me.botpanel.Controls.Add(Me.invbut)
        Me.botpanel.Controls.Add(Me.HelpLabel)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 592)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(1076, 38)
        Me.botpanel.TabIndex = 23
        '
        'MemoBut
        '
        Me.MemoBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MemoBut.BackColor = System.Drawing.Color.Transparent
        Me.MemoBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MemoBut.FlatAppearance.BorderSize = 0
        Me.MemoBut.Image = CType(resources.GetObject("MemoBut.Image"), System.Drawing.Image)
        Me.MemoBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.MemoBut.Location = New System.Drawing.Point(826, 6)
        Me.MemoBut.Name = "MemoBut"
        Me.MemoBut.Size = New System.Drawing.Size(30, 27)
        Me.MemoBut.TabIndex = 14
        Me.MemoBut.Tag = "Click to load Memo Mail "
        Me.MemoBut.UseVisualStyleBackColor = False
        '
        'phBut
        '
        Me.phBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.phBut.BackColor = System.Drawing.Color.Transparent
        Me.phBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.phBut.FlatAppearance.BorderSize = 0
        Me.phBut.Image = CType(resources.GetObject("phBut.Image"), System.Drawing.Image)
        Me.phBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.phBut.Location = New System.Drawing.Point(856, 6)
        Me.phBut.Name = "phBut"
        Me.phBut.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.phBut.Size = New System.Drawing.Size(30, 27)
        Me.phBut.TabIndex = 13
        Me.phBut.Tag = "Click to load the Phone book Module"
        Me.phBut.UseVisualStyleBackColor = False
        '
        'credBut
        '
        Me.credBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.credBut.BackColor = System.Drawing.Color.Transparent
        Me.credBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.credBut.FlatAppearance.BorderSize = 0
        Me.credBut.Image = CType(resources.GetObject("credBut.Image"), System.Drawing.Image)
        Me.credBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.credBut.Location = New System.Drawing.Point(1037, 6)
        Me.credBut.Name = "credBut"
        Me.credBut.Padding = New System.Windows.Forms.Padding(11, 0, 0, 0)
        Me.credBut.Size = New System.Drawing.Size(30, 27)
        Me.credBut.TabIndex = 12
        Me.credBut.Tag = "Click to load the Creditors module"
        Me.credBut.UseVisualStyleBackColor = False
        '
        'abkbut
        '
        Me.abkbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.abkbut.BackColor = System.Drawing.Color.Transparent
        Me.abkbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.abkbut.FlatAppearance.BorderSize = 0
        Me.abkbut.Image = CType(resources.GetObject("abkbut.Image"), System.Drawing.Image)
        Me.abkbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.abkbut.Location = New System.Drawing.Point(977, 6)
        Me.abkbut.Name = "abkbut"
        Me.abkbut.Size = New System.Drawing.Size(30, 27)
        Me.abkbut.TabIndex = 11
        Me.abkbut.Tag = "Click to load the Ledger module"
        Me.abkbut.UseVisualStyleBackColor = False
        '
        'pointbut
        '
        Me.pointbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pointbut.BackColor = System.Drawing.Color.Transparent
        Me.pointbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pointbut.FlatAppearance.BorderSize = 0
        Me.pointbut.Image = CType(resources.GetObject("pointbut.Image"), System.Drawing.Image)
        Me.pointbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.pointbut.Location = New System.Drawing.Point(1007, 6)
        Me.pointbut.Name = "pointbut"
        Me.pointbut.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.pointbut.Size = New System.Drawing.Size(30, 27)
        Me.pointbut.TabIndex = 10
        Me.pointbut.Tag = "Click to load the Point of Sale module"
        Me.pointbut.UseVisualStyleBackColor = False
        '
        'ordbut
        '
        Me.ordbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ordbut.BackColor = System.Drawing.Color.Transparent
        Me.ordbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ordbut.FlatAppearance.BorderSize = 0
        Me.ordbut.Image = CType(resources.GetObject("ordbut.Image"), System.Drawing.Image)
        Me.ordbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ordbut.Location = New System.Drawing.Point(946, 6)
        Me.ordbut.Name = "ordbut"
        Me.ordbut.Size = New System.Drawing.Size(30, 27)
        Me.ordbut.TabIndex = 9
        Me.ordbut.Tag = "Click to load the Order Book Module"
        Me.ordbut.UseVisualStyleBackColor = False
        '
        'pricebut
        '
        Me.pricebut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pricebut.BackColor = System.Drawing.Color.Transparent
        Me.pricebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pricebut.FlatAppearance.BorderSize = 0
        Me.pricebut.Image = CType(resources.GetObject("pricebut.Image"), System.Drawing.Image)
        Me.pricebut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.pricebut.Location = New System.Drawing.Point(916, 6)
        Me.pricebut.Name = "pricebut"
        Me.pricebut.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.pricebut.Size = New System.Drawing.Size(30, 27)
        Me.pricebut.TabIndex = 8
        Me.pricebut.Tag = "Click to load the Stock Price Book"
        Me.pricebut.UseVisualStyleBackColor = False
        '
        'invbut
        '
        Me.invbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.invbut.BackColor = System.Drawing.Color.Transparent
        Me.invbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.invbut.FlatAppearance.BorderSize = 0
        Me.invbut.Image = CType(resources.GetObject("invbut.Image"), System.Drawing.Image)
        Me.invbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.invbut.Location = New System.Drawing.Point(886, 6)
        Me.invbut.Name = "invbut"
        Me.invbut.Size = New System.Drawing.Size(30, 27)
        Me.invbut.TabIndex = 7
        Me.invbut.Tag = "Click to load the Invoice Module"
        Me.invbut.UseVisualStyleBackColor = False
        '
        'HelpLabel
        '
        Me.HelpLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpLabel.BackColor = System.Drawing.Color.Transparent
        Me.HelpLabel.ForeColor = System.Drawing.Color.Indigo
        Me.HelpLabel.Location = New System.Drawing.Point(13, 11)
        Me.HelpLabel.Name = "HelpLabel"
        Me.HelpLabel.Size = New System.Drawing.Size(807, 18)
        Me.HelpLabel.TabIndex = 3
        Me.HelpLabel.Tag = ""
        Me.HelpLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VScrollday
        '
        Me.VScrollday.LargeChange = 1
        Me.VScrollday.Location = New System.Drawing.Point(358, 3)
        Me.VScrollday.Maximum = 31
        Me.VScrollday.Minimum = 1
        Me.VScrollday.Name = "VScrollday"
        Me.VScrollday.Size = New System.Drawing.Size(23, 38)
        Me.VScrollday.TabIndex = 85
        Me.VScrollday.Value = 1
        '
        'VScrollYear
        '
        Me.VScrollYear.LargeChange = 1
        Me.VScrollYear.Location = New System.Drawing.Point(637, 3)
        Me.VScrollYear.Maximum = 2100
        Me.VScrollYear.Minimum = 1900
        Me.VScrollYear.Name = "VScrollYear"
        Me.VScrollYear.Size = New System.Drawing.Size(23, 38)
        Me.VScrollYear.TabIndex = 84
        Me.VScrollYear.Value = 1900
        '
        'VScrollmonth
        '
        Me.VScrollmonth.LargeChange = 1
        Me.VScrollmonth.Location = New System.Drawing.Point(498, 3)
        Me.VScrollmonth.Maximum = 12
        Me.VScrollmonth.Minimum = 1
        Me.VScrollmonth.Name = "VScrollmonth"
        Me.VScrollmonth.Size = New System.Drawing.Size(23, 38)
        Me.VScrollmonth.TabIndex = 83
        Me.VScrollmonth.Value = 1
        '
        'DayOpt
        '
        Me.DayOpt.Appearance = System.Windows.Forms.Appearance.Button
        Me.DayOpt.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.DayOpt.BackgroundImage = CType(resources.GetObject("DayOpt.BackgroundImage"), System.Drawing.Image)
        Me.DayOpt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DayOpt.Checked = True
        Me.DayOpt.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DayOpt.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DayOpt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.DayOpt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DayOpt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DayOpt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DayOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DayOpt.Location = New System.Drawing.Point(243, 3)
        Me.DayOpt.Name = "DayOpt"
        Me.DayOpt.Size = New System.Drawing.Size(120, 37)
        Me.DayOpt.TabIndex = 0
        Me.DayOpt.TabStop = True
        Me.DayOpt.Tag = "Click to Show a Days Appointments"
        Me.DayOpt.Text = "DAY"
        Me.DayOpt.UseVisualStyleBackColor = False
        '
        'MonthOpt
        '
        Me.MonthOpt.Appearance = System.Windows.Forms.Appearance.Button
        Me.MonthOpt.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.MonthOpt.BackgroundImage = CType(resources.GetObject("MonthOpt.BackgroundImage"), System.Drawing.Image)
        Me.MonthOpt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MonthOpt.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MonthOpt.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MonthOpt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.MonthOpt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.MonthOpt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MonthOpt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MonthOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MonthOpt.Location = New System.Drawing.Point(385, 5)
        Me.MonthOpt.Name = "MonthOpt"
        Me.MonthOpt.Size = New System.Drawing.Size(119, 37)
        Me.MonthOpt.TabIndex = 1
        Me.MonthOpt.Tag = "Click to Show a Months Appointments"
        Me.MonthOpt.Text = "MONTH"
        Me.MonthOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MonthOpt.UseVisualStyleBackColor = False
        '
        'YearOpt
        '
        Me.YearOpt.Appearance = System.Windows.Forms.Appearance.Button
        Me.YearOpt.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.YearOpt.BackgroundImage = CType(resources.GetObject("YearOpt.BackgroundImage"), System.Drawing.Image)
        Me.YearOpt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.YearOpt.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.YearOpt.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.YearOpt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.YearOpt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.YearOpt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.YearOpt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YearOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.YearOpt.Location = New System.Drawing.Point(525, 5)
        Me.YearOpt.Name = "YearOpt"
        Me.YearOpt.Size = New System.Drawing.Size(119, 37)
        Me.YearOpt.TabIndex = 2
        Me.YearOpt.Tag = "Click to Show a Years Appointments"
        Me.YearOpt.Text = "YEAR"
        Me.YearOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.YearOpt.UseVisualStyleBackColor = False
        '
        'WeekOpt
        '
        Me.WeekOpt.Appearance = System.Windows.Forms.Appearance.Button
        Me.WeekOpt.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.WeekOpt.BackgroundImage = CType(resources.GetObject("WeekOpt.BackgroundImage"), System.Drawing.Image)
        Me.WeekOpt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.WeekOpt.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WeekOpt.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WeekOpt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.WeekOpt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.WeekOpt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WeekOpt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WeekOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WeekOpt.Location = New System.Drawing.Point(665, 5)
        Me.WeekOpt.Name = "WeekOpt"
        Me.WeekOpt.Size = New System.Drawing.Size(138, 37)
        Me.WeekOpt.TabIndex = 3
        Me.WeekOpt.Tag = "Click to Show a Weeks Appointments"
        Me.WeekOpt.Text = "Week"
        Me.WeekOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.WeekOpt.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.todaybut)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(2, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(236, 30)
        Me.Panel2.TabIndex = 17
        '
        'todaybut
        '
        Me.todaybut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.todaybut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.todaybut.FlatAppearance.BorderSize = 0
        Me.todaybut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.todaybut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.todaybut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.todaybut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.todaybut.Location = New System.Drawing.Point(173, 2)
        Me.todaybut.Name = "todaybut"
        Me.todaybut.Size = New System.Drawing.Size(60, 26)
        Me.todaybut.TabIndex = 12
        Me.todaybut.Tag = "Click to set calendar to today's date and display today's appointments"
        Me.todaybut.Text = "&Today"
        Me.todaybut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.todaybut.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Buxton Sketch", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(5, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 26)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "GarroNex Diary"
        '
        'Calendar
        '
        Me.Calendar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Calendar.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Calendar.CalendarDimensions = New System.Drawing.Size(1, 3)
        Me.Calendar.FirstDayOfWeek = System.Windows.Forms.Day.Sunday
        Me.Calendar.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Calendar.Location = New System.Drawing.Point(7, 28)
        Me.Calendar.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.Calendar.MaxSelectionCount = 370
        Me.Calendar.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.Calendar.Name = "Calendar"
        Me.Calendar.TabIndex = 2
        Me.Calendar.TitleBackColor = System.Drawing.Color.Goldenrod
        Me.Calendar.TitleForeColor = System.Drawing.SystemColors.ControlText
        Me.Calendar.TrailingForeColor = System.Drawing.Color.DarkRed
        '
        'selectOpt
        '
        Me.selectOpt.Appearance = System.Windows.Forms.Appearance.Button
        Me.selectOpt.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.selectOpt.BackgroundImage = CType(resources.GetObject("selectOpt.BackgroundImage"), System.Drawing.Image)
        Me.selectOpt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.selectOpt.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.selectOpt.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.selectOpt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.selectOpt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.selectOpt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.selectOpt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.selectOpt.Location = New System.Drawing.Point(805, 5)
        Me.selectOpt.Name = "selectOpt"
        Me.selectOpt.Size = New System.Drawing.Size(142, 37)
        Me.selectOpt.TabIndex = 4
        Me.selectOpt.Tag = "Click to show Appointments for selected days Or  to condense one day if only one " & _
    "day is selected. "
        Me.selectOpt.Text = "Selected Dates"
        Me.selectOpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.selectOpt.UseVisualStyleBackColor = False
        '
        'verLable
        '
        Me.verLable.AutoSize = True
        Me.verLable.Location = New System.Drawing.Point(958, 19)
        Me.verLable.Name = "verLable"
        Me.verLable.Size = New System.Drawing.Size(41, 13)
        Me.verLable.TabIndex = 89
        Me.verLable.Text = "V30.04"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.BackgroundImage = My.Resources.Resources.butbarB3
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Controls.Add(Me.topbutpanel)
        Me.Panel4.Controls.Add(Me.saveuserBut)
        Me.Panel4.Controls.Add(Me.UserChangeBut)
        Me.Panel4.Controls.Add(Me.salesCombo)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.headLabel)
        Me.Panel4.Controls.Add(Me.refreshBut)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1076, 42)
        Me.Panel4.TabIndex = 76
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.Silver
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(951, 7)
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
        Me.Tminbut.Tag = "Click to minimze to windows toolbar"
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'saveuserBut
        '
        Me.saveuserBut.ForeColor = System.Drawing.Color.Indigo
        Me.saveuserBut.Location = New System.Drawing.Point(290, 8)
        Me.saveuserBut.Name = "saveuserBut"
        Me.saveuserBut.Size = New System.Drawing.Size(116, 26)
        Me.saveuserBut.TabIndex = 60
        Me.saveuserBut.Tag = "Click to set this user as the default User of this computer."
        Me.saveuserBut.Text = "Set as Default User"
        Me.saveuserBut.UseVisualStyleBackColor = True
        '
        'UserChangeBut
        '
        Me.UserChangeBut.ForeColor = System.Drawing.Color.Indigo
        Me.UserChangeBut.Location = New System.Drawing.Point(177, 8)
        Me.UserChangeBut.Name = "UserChangeBut"
        Me.UserChangeBut.Size = New System.Drawing.Size(58, 26)
        Me.UserChangeBut.TabIndex = 18
        Me.UserChangeBut.Tag = "Click to change the selected user Details."
        Me.UserChangeBut.Text = "Change"
        Me.UserChangeBut.UseVisualStyleBackColor = True
        '
        'salesCombo
        '
        Me.salesCombo.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.salesCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.salesCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.salesCombo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.salesCombo.FormattingEnabled = True
        Me.salesCombo.Location = New System.Drawing.Point(36, 9)
        Me.salesCombo.Name = "salesCombo"
        Me.salesCombo.Size = New System.Drawing.Size(138, 24)
        Me.salesCombo.TabIndex = 9
        Me.salesCombo.Tag = "Click to select a User to change or add appointments. "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Indigo
        Me.Label5.Location = New System.Drawing.Point(4, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "User:"
        '
        'headLabel
        '
        Me.headLabel.BackColor = System.Drawing.Color.Transparent
        Me.headLabel.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.headLabel.ForeColor = System.Drawing.Color.Indigo
        Me.headLabel.Location = New System.Drawing.Point(425, 0)
        Me.headLabel.Name = "headLabel"
        Me.headLabel.Size = New System.Drawing.Size(587, 42)
        Me.headLabel.TabIndex = 2
        Me.headLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'refreshBut
        '
        Me.refreshBut.ForeColor = System.Drawing.Color.Indigo
        Me.refreshBut.Location = New System.Drawing.Point(236, 8)
        Me.refreshBut.Name = "refreshBut"
        Me.refreshBut.Size = New System.Drawing.Size(53, 26)
        Me.refreshBut.TabIndex = 61
        Me.refreshBut.Tag = "Click to Refresh the selected user's diary."
        Me.refreshBut.Text = "Refresh"
        Me.refreshBut.UseVisualStyleBackColor = True
        '
        'mainWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1076, 672)
        Me.ControlBox = False
        Me.Controls.Add(Me.mainPanel)
        Me.Controls.Add(Me.Panel4)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(200, 200)
        Me.Name = "mainWindow"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Diary"
        Me.mainPanel.ResumeLayout(False)
        Me.mainPanel.PerformLayout()
        Me.scrollPanel.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.listPanel.ResumeLayout(False)
        Me.botpanel.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.topbutpanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


End Class
