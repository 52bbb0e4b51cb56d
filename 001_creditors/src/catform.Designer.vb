Partial Class catform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(catform))
        Me.listpanel = New System.Windows.Forms.Panel()
        Me.scrollPanel = New System.Windows.Forms.Panel()
        Me.PDnBut = New System.Windows.Forms.Button()
        Me.PUpBut = New System.Windows.Forms.Button()
        Me.DnBut = New System.Windows.Forms.Button()
        Me.upBut = New System.Windows.Forms.Button()
        Me.PBotBut = New System.Windows.Forms.Button()
        Me.PTopBut = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pntcodebut = New System.Windows.Forms.Button()
        Me.selectbut = New System.Windows.Forms.Button()
        Me.changebut = New System.Windows.Forms.Button()
        Me.allincbut = New System.Windows.Forms.Button()
        Me.allexpbut = New System.Windows.Forms.Button()
        Me.allbut = New System.Windows.Forms.Button()
        Me.catlist = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.exitBut = New System.Windows.Forms.Button()
        Me.listincbut = New System.Windows.Forms.Button()
        Me.listexpbut = New System.Windows.Forms.Button()
        Me.notePanel = New System.Windows.Forms.Panel()
        Me.notetoplabel = New System.Windows.Forms.Label()
        Me.notelabel = New System.Windows.Forms.Label()
        Me.catsortCk = New System.Windows.Forms.CheckBox()
        Me.changePanel = New System.Windows.Forms.Panel()
        Me.askpersBox = New System.Windows.Forms.ComboBox()
        Me.asktaxBox = New System.Windows.Forms.ComboBox()
        Me.defbankBox = New System.Windows.Forms.TextBox()
        Me.codePanel = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.dot1 = New System.Windows.Forms.RadioButton()
        Me.dot5 = New System.Windows.Forms.RadioButton()
        Me.dot2 = New System.Windows.Forms.RadioButton()
        Me.dot4 = New System.Windows.Forms.RadioButton()
        Me.dot3 = New System.Windows.Forms.RadioButton()
        Me.chokprvbut = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.wizPanel = New System.Windows.Forms.Panel()
        Me.basck7 = New System.Windows.Forms.CheckBox()
        Me.basck6 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.basck1 = New System.Windows.Forms.CheckBox()
        Me.basck2 = New System.Windows.Forms.CheckBox()
        Me.Buildbut = New System.Windows.Forms.Button()
        Me.basck3 = New System.Windows.Forms.CheckBox()
        Me.basck5 = New System.Windows.Forms.CheckBox()
        Me.basck4 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.perbox = New System.Windows.Forms.TextBox()
        Me.catnamebox = New System.Windows.Forms.TextBox()
        Me.wizzck = New System.Windows.Forms.CheckBox()
        Me.gstbox4 = New System.Windows.Forms.TextBox()
        Me.chnextbut = New System.Windows.Forms.Button()
        Me.gstbox1 = New System.Windows.Forms.TextBox()
        Me.chokbut = New System.Windows.Forms.Button()
        Me.exitchbut = New System.Windows.Forms.Button()
        Me.gstbox2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gstbox3 = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tExitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.catLabel = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.botpanel = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.listpanel.SuspendLayout
        Me.scrollPanel.SuspendLayout
        Me.Panel2.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.notePanel.SuspendLayout
        Me.changePanel.SuspendLayout
        Me.codePanel.SuspendLayout
        Me.wizPanel.SuspendLayout
        Me.Panel3.SuspendLayout
        Me.topbutpanel.SuspendLayout
        Me.botpanel.SuspendLayout
        Me.SuspendLayout
        '
        'listpanel
        '
        Me.listpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241,Byte),Integer), CType(CType(221,Byte),Integer), CType(CType(158,Byte),Integer))
        Me.listpanel.BackgroundImage = CType(resources.GetObject("listpanel.BackgroundImage"),System.Drawing.Image)
        Me.listpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listpanel.Controls.Add(Me.scrollPanel)
        Me.listpanel.Controls.Add(Me.Panel2)
        Me.listpanel.Controls.Add(Me.pntcodebut)
        Me.listpanel.Controls.Add(Me.selectbut)
        Me.listpanel.Controls.Add(Me.changebut)
        Me.listpanel.Controls.Add(Me.allincbut)
        Me.listpanel.Controls.Add(Me.allexpbut)
        Me.listpanel.Controls.Add(Me.allbut)
        Me.listpanel.Controls.Add(Me.catlist)
        Me.listpanel.Controls.Add(Me.exitBut)
        Me.listpanel.Controls.Add(Me.listincbut)
        Me.listpanel.Controls.Add(Me.listexpbut)
        Me.listpanel.Controls.Add(Me.notePanel)
        Me.listpanel.Controls.Add(Me.catsortCk)
        Me.listpanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.listpanel.Location = New System.Drawing.Point(0, 0)
        Me.listpanel.Name = "listpanel"
        Me.listpanel.Size = New System.Drawing.Size(464, 578)
        Me.listpanel.TabIndex = 4
        '
        'scrollPanel
        '
        Me.scrollPanel.BackColor = System.Drawing.Color.Transparent
        Me.scrollPanel.Controls.Add(Me.PDnBut)
        Me.scrollPanel.Controls.Add(Me.PUpBut)
        Me.scrollPanel.Controls.Add(Me.DnBut)
        Me.scrollPanel.Controls.Add(Me.upBut)
        Me.scrollPanel.Controls.Add(Me.PBotBut)
        Me.scrollPanel.Controls.Add(Me.PTopBut)
        Me.scrollPanel.Location = New System.Drawing.Point(292, 74)
        Me.scrollPanel.Name = "scrollPanel"
        Me.scrollPanel.Size = New System.Drawing.Size(53, 428)
        Me.scrollPanel.TabIndex = 76
        '
        'PDnBut
        '
        Me.PDnBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PDnBut.Image = CType(resources.GetObject("PDnBut.Image"),System.Drawing.Image)
        Me.PDnBut.Location = New System.Drawing.Point(0, 269)
        Me.PDnBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PDnBut.Name = "PDnBut"
        Me.PDnBut.Size = New System.Drawing.Size(53, 53)
        Me.PDnBut.TabIndex = 8
        Me.PDnBut.TabStop = false
        Me.PDnBut.UseVisualStyleBackColor = true
        '
        'PUpBut
        '
        Me.PUpBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.PUpBut.Image = CType(resources.GetObject("PUpBut.Image"),System.Drawing.Image)
        Me.PUpBut.Location = New System.Drawing.Point(0, 106)
        Me.PUpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PUpBut.Name = "PUpBut"
        Me.PUpBut.Size = New System.Drawing.Size(53, 53)
        Me.PUpBut.TabIndex = 7
        Me.PUpBut.TabStop = false
        Me.PUpBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PUpBut.UseVisualStyleBackColor = true
        '
        'DnBut
        '
        Me.DnBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DnBut.Image = CType(resources.GetObject("DnBut.Image"),System.Drawing.Image)
        Me.DnBut.Location = New System.Drawing.Point(0, 322)
        Me.DnBut.Margin = New System.Windows.Forms.Padding(0)
        Me.DnBut.Name = "DnBut"
        Me.DnBut.Size = New System.Drawing.Size(53, 53)
        Me.DnBut.TabIndex = 5
        Me.DnBut.TabStop = false
        Me.DnBut.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.DnBut.UseVisualStyleBackColor = true
        '
        'upBut
        '
        Me.upBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.upBut.Image = CType(resources.GetObject("upBut.Image"),System.Drawing.Image)
        Me.upBut.Location = New System.Drawing.Point(0, 53)
        Me.upBut.Margin = New System.Windows.Forms.Padding(0)
        Me.upBut.Name = "upBut"
        Me.upBut.Size = New System.Drawing.Size(53, 53)
        Me.upBut.TabIndex = 2
        Me.upBut.TabStop = false
        Me.upBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.upBut.UseVisualStyleBackColor = true
        '
        'PBotBut
        '
        Me.PBotBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PBotBut.Image = CType(resources.GetObject("PBotBut.Image"),System.Drawing.Image)
        Me.PBotBut.Location = New System.Drawing.Point(0, 375)
        Me.PBotBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PBotBut.Name = "PBotBut"
        Me.PBotBut.Size = New System.Drawing.Size(53, 53)
        Me.PBotBut.TabIndex = 1
        Me.PBotBut.TabStop = false
        Me.PBotBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PBotBut.UseVisualStyleBackColor = true
        '
        'PTopBut
        '
        Me.PTopBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.PTopBut.Image = CType(resources.GetObject("PTopBut.Image"),System.Drawing.Image)
        Me.PTopBut.Location = New System.Drawing.Point(0, 0)
        Me.PTopBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PTopBut.Name = "PTopBut"
        Me.PTopBut.Size = New System.Drawing.Size(53, 53)
        Me.PTopBut.TabIndex = 0
        Me.PTopBut.TabStop = false
        Me.PTopBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PTopBut.UseVisualStyleBackColor = true
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Panel2.BackgroundImage = My.Resources.Resources.butbarB3
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(464, 42)
        Me.Panel2.TabIndex = 23
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Location = New System.Drawing.Point(368, 7)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(85, 28)
        Me.Panel1.TabIndex = 22
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Button3.BackgroundImage = My.Resources.Resources.buthelp
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(1, 0)
        Me.Button3.Margin = New System.Windows.Forms.Padding(0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(28, 28)
        Me.Button3.TabIndex = 23
        Me.Button3.TabStop = false
        Me.Button3.Tag = "Click to show help files on this from."
        Me.Button3.UseVisualStyleBackColor = false
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Red
        Me.Button1.BackgroundImage = My.Resources.Resources.butexit
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(57, 0)
        Me.Button1.Margin = New System.Windows.Forms.Padding(0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(28, 28)
        Me.Button1.TabIndex = 19
        Me.Button1.Tag = "Exit and return to last form."
        Me.Button1.Text = "              X"
        Me.Button1.UseVisualStyleBackColor = false
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.Color.Blue
        Me.Button2.BackgroundImage = My.Resources.Resources.butmin1
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(29, 0)
        Me.Button2.Margin = New System.Windows.Forms.Padding(0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(28, 28)
        Me.Button2.TabIndex = 20
        Me.Button2.Tag = "Minimize form to the tool bar."
        Me.Button2.UseVisualStyleBackColor = false
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 18!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Indigo
        Me.Label1.Location = New System.Drawing.Point(1, 6)
        Me.Label1.MaximumSize = New System.Drawing.Size(419, 558)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(401, 27)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "                    Select Category"
        '
        'pntcodebut
        '
        Me.pntcodebut.BackColor = System.Drawing.Color.Transparent
        Me.pntcodebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pntcodebut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(183,Byte),Integer), CType(CType(92,Byte),Integer))
        Me.pntcodebut.FlatAppearance.BorderSize = 0
        Me.pntcodebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.pntcodebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(237,Byte),Integer), CType(CType(202,Byte),Integer))
        Me.pntcodebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pntcodebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.pntcodebut.Image = CType(resources.GetObject("pntcodebut.Image"),System.Drawing.Image)
        Me.pntcodebut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.pntcodebut.Location = New System.Drawing.Point(353, 213)
        Me.pntcodebut.Name = "pntcodebut"
        Me.pntcodebut.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.pntcodebut.Size = New System.Drawing.Size(100, 60)
        Me.pntcodebut.TabIndex = 5
        Me.pntcodebut.Tag = "Press to print a list of all categories with codes."
        Me.pntcodebut.Text = "&Print Codes"
        Me.pntcodebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.pntcodebut.UseVisualStyleBackColor = false
        Me.pntcodebut.Visible = false
        '
        'selectbut
        '
        Me.selectbut.BackColor = System.Drawing.Color.Transparent
        Me.selectbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.selectbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(183,Byte),Integer), CType(CType(92,Byte),Integer))
        Me.selectbut.FlatAppearance.BorderSize = 0
        Me.selectbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.selectbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(237,Byte),Integer), CType(CType(202,Byte),Integer))
        Me.selectbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.selectbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.selectbut.Image = My.Resources.Resources.TICK
        Me.selectbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.selectbut.Location = New System.Drawing.Point(353, 391)
        Me.selectbut.Name = "selectbut"
        Me.selectbut.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.selectbut.Size = New System.Drawing.Size(100, 60)
        Me.selectbut.TabIndex = 1
        Me.selectbut.Tag = "Highlight category , then click to accept."
        Me.selectbut.Text = "Select &Ok"
        Me.selectbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.selectbut.UseVisualStyleBackColor = false
        '
        'changebut
        '
        Me.changebut.BackColor = System.Drawing.Color.Transparent
        Me.changebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.changebut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(183,Byte),Integer), CType(CType(92,Byte),Integer))
        Me.changebut.FlatAppearance.BorderSize = 0
        Me.changebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.changebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(237,Byte),Integer), CType(CType(202,Byte),Integer))
        Me.changebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.changebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.changebut.Image = CType(resources.GetObject("changebut.Image"),System.Drawing.Image)
        Me.changebut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.changebut.Location = New System.Drawing.Point(353, 323)
        Me.changebut.Name = "changebut"
        Me.changebut.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.changebut.Size = New System.Drawing.Size(100, 60)
        Me.changebut.TabIndex = 2
        Me.changebut.Tag = "Highlight category, Then click to change name."
        Me.changebut.Text = "Edit &Category"
        Me.changebut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.changebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.changebut.UseVisualStyleBackColor = false
        '
        'allincbut
        '
        Me.allincbut.BackColor = System.Drawing.Color.Transparent
        Me.allincbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.allincbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(183,Byte),Integer), CType(CType(92,Byte),Integer))
        Me.allincbut.FlatAppearance.BorderSize = 0
        Me.allincbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.allincbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(237,Byte),Integer), CType(CType(202,Byte),Integer))
        Me.allincbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.allincbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.allincbut.Image = CType(resources.GetObject("allincbut.Image"),System.Drawing.Image)
        Me.allincbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.allincbut.Location = New System.Drawing.Point(353, 255)
        Me.allincbut.Name = "allincbut"
        Me.allincbut.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.allincbut.Size = New System.Drawing.Size(100, 60)
        Me.allincbut.TabIndex = 3
        Me.allincbut.Tag = "Select all Income Categories to Search in."
        Me.allincbut.Text = "ALL I&ncome"
        Me.allincbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.allincbut.UseVisualStyleBackColor = false
        Me.allincbut.Visible = false
        '
        'allexpbut
        '
        Me.allexpbut.BackColor = System.Drawing.Color.Transparent
        Me.allexpbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.allexpbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(183,Byte),Integer), CType(CType(92,Byte),Integer))
        Me.allexpbut.FlatAppearance.BorderSize = 0
        Me.allexpbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.allexpbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(237,Byte),Integer), CType(CType(202,Byte),Integer))
        Me.allexpbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.allexpbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.allexpbut.Image = CType(resources.GetObject("allexpbut.Image"),System.Drawing.Image)
        Me.allexpbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.allexpbut.Location = New System.Drawing.Point(353, 187)
        Me.allexpbut.Name = "allexpbut"
        Me.allexpbut.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.allexpbut.Size = New System.Drawing.Size(100, 60)
        Me.allexpbut.TabIndex = 4
        Me.allexpbut.Tag = "Select all Expense Categories to Search in."
        Me.allexpbut.Text = "ALL Expense&s"
        Me.allexpbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.allexpbut.UseVisualStyleBackColor = false
        Me.allexpbut.Visible = false
        '
        'allbut
        '
        Me.allbut.BackColor = System.Drawing.Color.Transparent
        Me.allbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.allbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(183,Byte),Integer), CType(CType(92,Byte),Integer))
        Me.allbut.FlatAppearance.BorderSize = 0
        Me.allbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.allbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(237,Byte),Integer), CType(CType(202,Byte),Integer))
        Me.allbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.allbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.allbut.Image = CType(resources.GetObject("allbut.Image"),System.Drawing.Image)
        Me.allbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.allbut.Location = New System.Drawing.Point(353, 119)
        Me.allbut.Name = "allbut"
        Me.allbut.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.allbut.Size = New System.Drawing.Size(100, 60)
        Me.allbut.TabIndex = 6
        Me.allbut.Tag = "List data from all categories"
        Me.allbut.Text = "&ALL  Categorys"
        Me.allbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.allbut.UseVisualStyleBackColor = false
        Me.allbut.Visible = false
        '
        'catlist
        '
        Me.catlist.BackColor = System.Drawing.SystemColors.Control
        Me.catlist.BackgroundImageTiled = true
        Me.catlist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.catlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.catlist.ForeColor = System.Drawing.Color.Black
        Me.catlist.FullRowSelect = true
        Me.catlist.HideSelection = false
        Me.catlist.Location = New System.Drawing.Point(12, 74)
        Me.catlist.Name = "catlist"
        Me.catlist.ShowGroups = false
        Me.catlist.Size = New System.Drawing.Size(280, 428)
        Me.catlist.TabIndex = 0
        Me.catlist.UseCompatibleStateImageBehavior = false
        Me.catlist.View = System.Windows.Forms.View.Details
        Me.catlist.VirtualListSize = 150
        Me.catlist.VirtualMode = true
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = " No."
        Me.ColumnHeader1.Width = 40
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = " No."
        Me.ColumnHeader2.Width = 240
        '
        'exitBut
        '
        Me.exitBut.BackColor = System.Drawing.Color.Transparent
        Me.exitBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(183,Byte),Integer), CType(CType(92,Byte),Integer))
        Me.exitBut.FlatAppearance.BorderSize = 0
        Me.exitBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.exitBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(237,Byte),Integer), CType(CType(202,Byte),Integer))
        Me.exitBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.exitBut.Image = CType(resources.GetObject("exitBut.Image"),System.Drawing.Image)
        Me.exitBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.exitBut.Location = New System.Drawing.Point(353, 51)
        Me.exitBut.Name = "exitBut"
        Me.exitBut.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.exitBut.Size = New System.Drawing.Size(100, 60)
        Me.exitBut.TabIndex = 7
        Me.exitBut.Tag = "Exit back to where you came from"
        Me.exitBut.Text = "E&xit"
        Me.exitBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitBut.UseVisualStyleBackColor = false
        Me.exitBut.Visible = false
        '
        'listincbut
        '
        Me.listincbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.listincbut.Font = New System.Drawing.Font("Times New Roman", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.listincbut.ForeColor = System.Drawing.Color.MediumBlue
        Me.listincbut.Location = New System.Drawing.Point(126, 46)
        Me.listincbut.Name = "listincbut"
        Me.listincbut.Size = New System.Drawing.Size(115, 34)
        Me.listincbut.TabIndex = 8
        Me.listincbut.Tag = "Click to list Income Categories."
        Me.listincbut.Text = "&Income"
        Me.listincbut.UseVisualStyleBackColor = false
        '
        'listexpbut
        '
        Me.listexpbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(215,Byte),Integer), CType(CType(238,Byte),Integer), CType(CType(187,Byte),Integer))
        Me.listexpbut.FlatAppearance.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.listexpbut.Font = New System.Drawing.Font("Times New Roman", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.listexpbut.ForeColor = System.Drawing.Color.Green
        Me.listexpbut.Location = New System.Drawing.Point(12, 46)
        Me.listexpbut.Name = "listexpbut"
        Me.listexpbut.Size = New System.Drawing.Size(115, 34)
        Me.listexpbut.TabIndex = 9
        Me.listexpbut.Tag = "Click to list Expense Categories."
        Me.listexpbut.Text = "&Expenses"
        Me.listexpbut.UseVisualStyleBackColor = false
        '
        'notePanel
        '
        Me.notePanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(237,Byte),Integer), CType(CType(202,Byte),Integer))
        Me.notePanel.Controls.Add(Me.notetoplabel)
        Me.notePanel.Controls.Add(Me.notelabel)
        Me.notePanel.Location = New System.Drawing.Point(11, 515)
        Me.notePanel.Name = "notePanel"
        Me.notePanel.Size = New System.Drawing.Size(442, 46)
        Me.notePanel.TabIndex = 24
        '
        'notetoplabel
        '
        Me.notetoplabel.AutoSize = true
        Me.notetoplabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.notetoplabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.notetoplabel.Location = New System.Drawing.Point(12, 2)
        Me.notetoplabel.Name = "notetoplabel"
        Me.notetoplabel.Size = New System.Drawing.Size(79, 13)
        Me.notetoplabel.TabIndex = 1
        Me.notetoplabel.Text = "Last Entered"
        '
        'notelabel
        '
        Me.notelabel.BackColor = System.Drawing.Color.Transparent
        Me.notelabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.notelabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.notelabel.Location = New System.Drawing.Point(14, 19)
        Me.notelabel.Name = "notelabel"
        Me.notelabel.Size = New System.Drawing.Size(413, 25)
        Me.notelabel.TabIndex = 0
        '
        'catsortCk
        '
        Me.catsortCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.catsortCk.Location = New System.Drawing.Point(244, 45)
        Me.catsortCk.Name = "catsortCk"
        Me.catsortCk.Size = New System.Drawing.Size(118, 35)
        Me.catsortCk.TabIndex = 26
        Me.catsortCk.Text = "Name Sort Default"
        Me.catsortCk.UseVisualStyleBackColor = true
        '
        'changePanel
        '
        Me.changePanel.BackColor = System.Drawing.Color.Transparent
        Me.changePanel.BackgroundImage = CType(resources.GetObject("changePanel.BackgroundImage"),System.Drawing.Image)
        Me.changePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.changePanel.Controls.Add(Me.askpersBox)
        Me.changePanel.Controls.Add(Me.asktaxBox)
        Me.changePanel.Controls.Add(Me.defbankBox)
        Me.changePanel.Controls.Add(Me.codePanel)
        Me.changePanel.Controls.Add(Me.chokprvbut)
        Me.changePanel.Controls.Add(Me.Label5)
        Me.changePanel.Controls.Add(Me.wizPanel)
        Me.changePanel.Controls.Add(Me.Label7)
        Me.changePanel.Controls.Add(Me.perbox)
        Me.changePanel.Controls.Add(Me.catnamebox)
        Me.changePanel.Controls.Add(Me.wizzck)
        Me.changePanel.Controls.Add(Me.gstbox4)
        Me.changePanel.Controls.Add(Me.chnextbut)
        Me.changePanel.Controls.Add(Me.gstbox1)
        Me.changePanel.Controls.Add(Me.chokbut)
        Me.changePanel.Controls.Add(Me.exitchbut)
        Me.changePanel.Controls.Add(Me.gstbox2)
        Me.changePanel.Controls.Add(Me.Label2)
        Me.changePanel.Controls.Add(Me.gstbox3)
        Me.changePanel.Controls.Add(Me.Panel3)
        Me.changePanel.Controls.Add(Me.Label10)
        Me.changePanel.Controls.Add(Me.Label4)
        Me.changePanel.Controls.Add(Me.Label11)
        Me.changePanel.Controls.Add(Me.Label12)
        Me.changePanel.Enabled = false
        Me.changePanel.ForeColor = System.Drawing.Color.RoyalBlue
        Me.changePanel.Location = New System.Drawing.Point(470, 0)
        Me.changePanel.Name = "changePanel"
        Me.changePanel.Size = New System.Drawing.Size(464, 578)
        Me.changePanel.TabIndex = 5
        Me.changePanel.Tag = "Edit Category Panel."
        Me.changePanel.Visible = false
        '
        'askpersBox
        '
        Me.askpersBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.askpersBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.askpersBox.FormattingEnabled = true
        Me.askpersBox.Items.AddRange(New Object() {"0 - Calc personal", "1 - Full personal", "2 - No personal"})
        Me.askpersBox.Location = New System.Drawing.Point(292, 166)
        Me.askpersBox.Name = "askpersBox"
        Me.askpersBox.Size = New System.Drawing.Size(139, 24)
        Me.askpersBox.TabIndex = 256
        '
        'asktaxBox
        '
        Me.asktaxBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.asktaxBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.asktaxBox.FormattingEnabled = true
        Me.asktaxBox.Items.AddRange(New Object() {"0 - Calc GST", "1 - Full GST", "2 - No GST"})
        Me.asktaxBox.Location = New System.Drawing.Point(292, 137)
        Me.asktaxBox.Name = "asktaxBox"
        Me.asktaxBox.Size = New System.Drawing.Size(139, 24)
        Me.asktaxBox.TabIndex = 255
        '
        'defbankBox
        '
        Me.defbankBox.BackColor = System.Drawing.Color.White
        Me.defbankBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.defbankBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.defbankBox.Location = New System.Drawing.Point(386, 80)
        Me.defbankBox.MaxLength = 2
        Me.defbankBox.Name = "defbankBox"
        Me.defbankBox.Size = New System.Drawing.Size(43, 22)
        Me.defbankBox.TabIndex = 1
        Me.defbankBox.Tag = "Type in the default bank number 1-40 or 0 = no default."
        Me.defbankBox.Text = "0"
        Me.defbankBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'codePanel
        '
        Me.codePanel.BackColor = System.Drawing.Color.Transparent
        Me.codePanel.Controls.Add(Me.Label9)
        Me.codePanel.Controls.Add(Me.dot1)
        Me.codePanel.Controls.Add(Me.dot5)
        Me.codePanel.Controls.Add(Me.dot2)
        Me.codePanel.Controls.Add(Me.dot4)
        Me.codePanel.Controls.Add(Me.dot3)
        Me.codePanel.Location = New System.Drawing.Point(9, 193)
        Me.codePanel.Name = "codePanel"
        Me.codePanel.Size = New System.Drawing.Size(436, 127)
        Me.codePanel.TabIndex = 3
        Me.codePanel.Tag = "Select Group Code for category according to category definition"
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(17, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(358, 15)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Select the Category Group  applicable to this category. "
        '
        'dot1
        '
        Me.dot1.AutoSize = true
        Me.dot1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dot1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.dot1.Location = New System.Drawing.Point(13, 22)
        Me.dot1.Name = "dot1"
        Me.dot1.Size = New System.Drawing.Size(69, 19)
        Me.dot1.TabIndex = 0
        Me.dot1.Text = "&General"
        '
        'dot5
        '
        Me.dot5.AutoSize = true
        Me.dot5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dot5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.dot5.Location = New System.Drawing.Point(13, 102)
        Me.dot5.Name = "dot5"
        Me.dot5.Size = New System.Drawing.Size(58, 19)
        Me.dot5.TabIndex = 4
        Me.dot5.Text = "&Taxes"
        '
        'dot2
        '
        Me.dot2.AutoSize = true
        Me.dot2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dot2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.dot2.Location = New System.Drawing.Point(13, 42)
        Me.dot2.Name = "dot2"
        Me.dot2.Size = New System.Drawing.Size(56, 19)
        Me.dot2.TabIndex = 1
        Me.dot2.Text = "&Sales"
        '
        'dot4
        '
        Me.dot4.AutoSize = true
        Me.dot4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dot4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.dot4.Location = New System.Drawing.Point(13, 82)
        Me.dot4.Name = "dot4"
        Me.dot4.Size = New System.Drawing.Size(57, 19)
        Me.dot4.TabIndex = 3
        Me.dot4.Text = "&Misc. "
        '
        'dot3
        '
        Me.dot3.AutoSize = true
        Me.dot3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dot3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.dot3.Location = New System.Drawing.Point(13, 62)
        Me.dot3.Name = "dot3"
        Me.dot3.Size = New System.Drawing.Size(63, 19)
        Me.dot3.TabIndex = 2
        Me.dot3.Text = "&Capital"
        '
        'chokprvbut
        '
        Me.chokprvbut.BackColor = System.Drawing.Color.Transparent
        Me.chokprvbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.chokprvbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(183,Byte),Integer), CType(CType(92,Byte),Integer))
        Me.chokprvbut.FlatAppearance.BorderSize = 0
        Me.chokprvbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.chokprvbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(237,Byte),Integer), CType(CType(202,Byte),Integer))
        Me.chokprvbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chokprvbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.chokprvbut.Image = CType(resources.GetObject("chokprvbut.Image"),System.Drawing.Image)
        Me.chokprvbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chokprvbut.Location = New System.Drawing.Point(140, 507)
        Me.chokprvbut.Name = "chokprvbut"
        Me.chokprvbut.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.chokprvbut.Size = New System.Drawing.Size(84, 58)
        Me.chokprvbut.TabIndex = 8
        Me.chokprvbut.Tag = "Press to save changes and edit the Previous Category."
        Me.chokprvbut.Text = "Ok  &Previous"
        Me.chokprvbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.chokprvbut.UseVisualStyleBackColor = false
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label5.Location = New System.Drawing.Point(363, 110)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 20)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "%"
        '
        'wizPanel
        '
        Me.wizPanel.BackColor = System.Drawing.Color.Transparent
        Me.wizPanel.Controls.Add(Me.basck7)
        Me.wizPanel.Controls.Add(Me.basck6)
        Me.wizPanel.Controls.Add(Me.Label6)
        Me.wizPanel.Controls.Add(Me.basck1)
        Me.wizPanel.Controls.Add(Me.basck2)
        Me.wizPanel.Controls.Add(Me.Buildbut)
        Me.wizPanel.Controls.Add(Me.basck3)
        Me.wizPanel.Controls.Add(Me.basck5)
        Me.wizPanel.Controls.Add(Me.basck4)
        Me.wizPanel.Controls.Add(Me.Label8)
        Me.wizPanel.Location = New System.Drawing.Point(9, 322)
        Me.wizPanel.Name = "wizPanel"
        Me.wizPanel.Size = New System.Drawing.Size(445, 150)
        Me.wizPanel.TabIndex = 4
        Me.wizPanel.Tag = "Tick the option boxes if the statement is true on all five boxes, then click bui"& _ 
            "ld. "
        Me.wizPanel.Visible = false
        '
        'basck7
        '
        Me.basck7.AutoSize = true
        Me.basck7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.basck7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.basck7.Location = New System.Drawing.Point(229, 130)
        Me.basck7.Name = "basck7"
        Me.basck7.Size = New System.Drawing.Size(178, 19)
        Me.basck7.TabIndex = 6
        Me.basck7.Text = "&7 This Category is Pure GST"
        '
        'basck6
        '
        Me.basck6.AutoSize = true
        Me.basck6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.basck6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.basck6.Location = New System.Drawing.Point(13, 130)
        Me.basck6.Name = "basck6"
        Me.basck6.Size = New System.Drawing.Size(208, 19)
        Me.basck6.TabIndex = 5
        Me.basck6.Text = "&6 This Category is for fuel Rebate."
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(8, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(431, 15)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "BAS Codes Wizard. ( Tick options if TRUE then click [Build Codes])"
        '
        'basck1
        '
        Me.basck1.AutoSize = true
        Me.basck1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.basck1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.basck1.Location = New System.Drawing.Point(13, 24)
        Me.basck1.Name = "basck1"
        Me.basck1.Size = New System.Drawing.Size(271, 19)
        Me.basck1.TabIndex = 0
        Me.basck1.Text = "&1 This Category does not go on the BAS form."
        '
        'basck2
        '
        Me.basck2.AutoSize = true
        Me.basck2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.basck2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.basck2.Location = New System.Drawing.Point(13, 45)
        Me.basck2.Name = "basck2"
        Me.basck2.Size = New System.Drawing.Size(263, 19)
        Me.basck2.TabIndex = 1
        Me.basck2.Text = "&2 This Category is for Employee Net Wages."
        '
        'Buildbut
        '
        Me.Buildbut.BackColor = System.Drawing.Color.Transparent
        Me.Buildbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Buildbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(183,Byte),Integer), CType(CType(92,Byte),Integer))
        Me.Buildbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Buildbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(237,Byte),Integer), CType(CType(202,Byte),Integer))
        Me.Buildbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Buildbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Buildbut.Image = CType(resources.GetObject("Buildbut.Image"),System.Drawing.Image)
        Me.Buildbut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Buildbut.Location = New System.Drawing.Point(324, 72)
        Me.Buildbut.Name = "Buildbut"
        Me.Buildbut.Size = New System.Drawing.Size(88, 48)
        Me.Buildbut.TabIndex = 7
        Me.Buildbut.Tag = "Press this button to enter codes as per selected options."
        Me.Buildbut.Text = "&Build Codes"
        Me.Buildbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Buildbut.UseVisualStyleBackColor = false
        '
        'basck3
        '
        Me.basck3.AutoSize = true
        Me.basck3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.basck3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.basck3.Location = New System.Drawing.Point(13, 66)
        Me.basck3.Name = "basck3"
        Me.basck3.Size = New System.Drawing.Size(256, 19)
        Me.basck3.TabIndex = 2
        Me.basck3.Text = "&3 This Category is for employee PAYG Tax."
        '
        'basck5
        '
        Me.basck5.AutoSize = true
        Me.basck5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.basck5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.basck5.Location = New System.Drawing.Point(13, 108)
        Me.basck5.Name = "basck5"
        Me.basck5.Size = New System.Drawing.Size(294, 19)
        Me.basck5.TabIndex = 4
        Me.basck5.Text = "&5 This Category can have some Personal content."
        '
        'basck4
        '
        Me.basck4.AutoSize = true
        Me.basck4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.basck4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.basck4.Location = New System.Drawing.Point(13, 87)
        Me.basck4.Name = "basck4"
        Me.basck4.Size = New System.Drawing.Size(286, 19)
        Me.basck4.TabIndex = 3
        Me.basck4.Text = "&4 This Category never has GST on Transactions."
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(308, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(125, 61)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "This Wizard is only a guide so please check codes."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label7.Location = New System.Drawing.Point(38, 476)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 30)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Enter the categories"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"BAS Tax Codes"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'perbox
        '
        Me.perbox.BackColor = System.Drawing.Color.White
        Me.perbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.perbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.perbox.Location = New System.Drawing.Point(387, 108)
        Me.perbox.MaxLength = 6
        Me.perbox.Name = "perbox"
        Me.perbox.Size = New System.Drawing.Size(43, 22)
        Me.perbox.TabIndex = 2
        Me.perbox.Tag = "Type in the percentage of personal use."
        Me.perbox.Text = "100"
        Me.perbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'catnamebox
        '
        Me.catnamebox.BackColor = System.Drawing.Color.White
        Me.catnamebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.catnamebox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.catnamebox.Location = New System.Drawing.Point(142, 52)
        Me.catnamebox.MaxLength = 25
        Me.catnamebox.Name = "catnamebox"
        Me.catnamebox.Size = New System.Drawing.Size(273, 22)
        Me.catnamebox.TabIndex = 0
        Me.catnamebox.Tag = "Type in name of Category"
        '
        'wizzck
        '
        Me.wizzck.AutoSize = true
        Me.wizzck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.wizzck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.wizzck.Location = New System.Drawing.Point(174, 448)
        Me.wizzck.Name = "wizzck"
        Me.wizzck.Size = New System.Drawing.Size(213, 20)
        Me.wizzck.TabIndex = 25
        Me.wizzck.Tag = "Tick this option to use the wizard to help input the BAS codes"
        Me.wizzck.Text = "Use Wizard to input BAS codes"
        Me.wizzck.UseVisualStyleBackColor = true
        '
        'gstbox4
        '
        Me.gstbox4.BackColor = System.Drawing.Color.White
        Me.gstbox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.gstbox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.gstbox4.Location = New System.Drawing.Point(348, 480)
        Me.gstbox4.MaxLength = 4
        Me.gstbox4.Name = "gstbox4"
        Me.gstbox4.Size = New System.Drawing.Size(43, 22)
        Me.gstbox4.TabIndex = 9
        Me.gstbox4.Tag = "Enter the G-codes G1, G11 etc or use the Wizard above "
        '
        'chnextbut
        '
        Me.chnextbut.BackColor = System.Drawing.Color.Transparent
        Me.chnextbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.chnextbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(183,Byte),Integer), CType(CType(92,Byte),Integer))
        Me.chnextbut.FlatAppearance.BorderSize = 0
        Me.chnextbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.chnextbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(237,Byte),Integer), CType(CType(202,Byte),Integer))
        Me.chnextbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chnextbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.chnextbut.Image = CType(resources.GetObject("chnextbut.Image"),System.Drawing.Image)
        Me.chnextbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chnextbut.Location = New System.Drawing.Point(235, 507)
        Me.chnextbut.Name = "chnextbut"
        Me.chnextbut.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.chnextbut.Size = New System.Drawing.Size(84, 58)
        Me.chnextbut.TabIndex = 7
        Me.chnextbut.Tag = "Press to save changes and edit the next Category."
        Me.chnextbut.Text = "Ok  &Next"
        Me.chnextbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.chnextbut.UseVisualStyleBackColor = false
        '
        'gstbox1
        '
        Me.gstbox1.BackColor = System.Drawing.Color.White
        Me.gstbox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.gstbox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.gstbox1.Location = New System.Drawing.Point(159, 480)
        Me.gstbox1.MaxLength = 4
        Me.gstbox1.Name = "gstbox1"
        Me.gstbox1.Size = New System.Drawing.Size(43, 22)
        Me.gstbox1.TabIndex = 6
        Me.gstbox1.Tag = "Enter the G-codes G1, G11 etc or use the Wizard above "
        '
        'chokbut
        '
        Me.chokbut.BackColor = System.Drawing.Color.Transparent
        Me.chokbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.chokbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(183,Byte),Integer), CType(CType(92,Byte),Integer))
        Me.chokbut.FlatAppearance.BorderSize = 0
        Me.chokbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.chokbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(237,Byte),Integer), CType(CType(202,Byte),Integer))
        Me.chokbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chokbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.chokbut.Image = CType(resources.GetObject("chokbut.Image"),System.Drawing.Image)
        Me.chokbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chokbut.Location = New System.Drawing.Point(330, 507)
        Me.chokbut.Name = "chokbut"
        Me.chokbut.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.chokbut.Size = New System.Drawing.Size(84, 58)
        Me.chokbut.TabIndex = 6
        Me.chokbut.Tag = "Press to save changes and return."
        Me.chokbut.Text = "&Ok"
        Me.chokbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.chokbut.UseVisualStyleBackColor = false
        '
        'exitchbut
        '
        Me.exitchbut.BackColor = System.Drawing.Color.Transparent
        Me.exitchbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitchbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222,Byte),Integer), CType(CType(183,Byte),Integer), CType(CType(92,Byte),Integer))
        Me.exitchbut.FlatAppearance.BorderSize = 0
        Me.exitchbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.exitchbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(237,Byte),Integer), CType(CType(202,Byte),Integer))
        Me.exitchbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitchbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.exitchbut.Image = CType(resources.GetObject("exitchbut.Image"),System.Drawing.Image)
        Me.exitchbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.exitchbut.Location = New System.Drawing.Point(45, 507)
        Me.exitchbut.Name = "exitchbut"
        Me.exitchbut.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.exitchbut.Size = New System.Drawing.Size(84, 58)
        Me.exitchbut.TabIndex = 9
        Me.exitchbut.Tag = "Press to exit without saveing changes to the Category."
        Me.exitchbut.Text = "E&xit"
        Me.exitchbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitchbut.UseVisualStyleBackColor = false
        '
        'gstbox2
        '
        Me.gstbox2.BackColor = System.Drawing.Color.White
        Me.gstbox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.gstbox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.gstbox2.Location = New System.Drawing.Point(222, 480)
        Me.gstbox2.MaxLength = 4
        Me.gstbox2.Name = "gstbox2"
        Me.gstbox2.Size = New System.Drawing.Size(43, 22)
        Me.gstbox2.TabIndex = 7
        Me.gstbox2.Tag = "Enter the G-codes G1, G11 etc or use the Wizard above "
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label2.Location = New System.Drawing.Point(21, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Type Category Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gstbox3
        '
        Me.gstbox3.BackColor = System.Drawing.Color.White
        Me.gstbox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.gstbox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.gstbox3.Location = New System.Drawing.Point(285, 480)
        Me.gstbox3.MaxLength = 4
        Me.gstbox3.Name = "gstbox3"
        Me.gstbox3.Size = New System.Drawing.Size(43, 22)
        Me.gstbox3.TabIndex = 8
        Me.gstbox3.Tag = "Enter the G-codes G1, G11 etc or use the Wizard above "
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gray
        Me.Panel3.BackgroundImage = My.Resources.Resources.butbarB3
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.topbutpanel)
        Me.Panel3.Controls.Add(Me.catLabel)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(464, 42)
        Me.Panel3.TabIndex = 22
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.LightGray
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tExitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(369, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(85, 28)
        Me.topbutpanel.TabIndex = 21
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.helpBut.BackgroundImage = My.Resources.Resources.buthelp
        Me.helpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.helpBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.helpBut.FlatAppearance.BorderSize = 0
        Me.helpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.helpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.helpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.helpBut.ForeColor = System.Drawing.Color.White
        Me.helpBut.Location = New System.Drawing.Point(1, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 23
        Me.helpBut.TabStop = false
        Me.helpBut.Tag = "Click to show help files on this from."
        Me.helpBut.UseVisualStyleBackColor = false
        '
        'tExitbut
        '
        Me.tExitbut.BackColor = System.Drawing.Color.Red
        Me.tExitbut.BackgroundImage = My.Resources.Resources.butexit
        Me.tExitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tExitbut.Dock = System.Windows.Forms.DockStyle.Right
        Me.tExitbut.FlatAppearance.BorderSize = 0
        Me.tExitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.tExitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.tExitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tExitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.tExitbut.ForeColor = System.Drawing.Color.White
        Me.tExitbut.Location = New System.Drawing.Point(57, 0)
        Me.tExitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.tExitbut.Name = "tExitbut"
        Me.tExitbut.Size = New System.Drawing.Size(28, 28)
        Me.tExitbut.TabIndex = 19
        Me.tExitbut.Tag = "Exit and return to last form."
        Me.tExitbut.Text = "          X"
        Me.tExitbut.UseVisualStyleBackColor = false
        '
        'Tminbut
        '
        Me.Tminbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.BackgroundImage = My.Resources.Resources.butmin1
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Tminbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(29, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 20
        Me.Tminbut.Tag = "Minimize form to the tool bar."
        Me.Tminbut.UseVisualStyleBackColor = false
        '
        'catLabel
        '
        Me.catLabel.BackColor = System.Drawing.Color.Lavender
        Me.catLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.catLabel.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.catLabel.ForeColor = System.Drawing.Color.Black
        Me.catLabel.Location = New System.Drawing.Point(19, 8)
        Me.catLabel.Name = "catLabel"
        Me.catLabel.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.catLabel.Size = New System.Drawing.Size(58, 25)
        Me.catLabel.TabIndex = 18
        Me.catLabel.Text = "0"
        Me.catLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 18!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(0, 4)
        Me.Label3.MaximumSize = New System.Drawing.Size(419, 558)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(413, 33)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "                   Change Category"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label10.Location = New System.Drawing.Point(21, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(370, 31)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Input Bank Number for this Category. ( Default is Changeable )"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"1 to 40  or   "& _ 
            "0= no default."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label4.Location = New System.Drawing.Point(21, 108)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(351, 23)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Input Percentage of Personal Use in this category. ( 0 = none.)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label11.Location = New System.Drawing.Point(21, 137)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(273, 23)
        Me.Label11.TabIndex = 257
        Me.Label11.Text = "Select how GST is to be Applied.    (Default is 0)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label12.Location = New System.Drawing.Point(21, 166)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(273, 23)
        Me.Label12.TabIndex = 258
        Me.Label12.Text = "Select how Personal is to be Applied. (Default 0)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'botpanel
        '
        Me.botpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.botpanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botpanel.Controls.Add(Me.Label16)
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 578)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(464, 38)
        Me.botpanel.TabIndex = 10
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(464, 1)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Label16"
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.Location = New System.Drawing.Point(13, 11)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(440, 17)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Text = "Sample Vendor  00 0000 0000 "
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'catform
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(464, 616)
        Me.ControlBox = false
        Me.Controls.Add(Me.changePanel)
        Me.Controls.Add(Me.listpanel)
        Me.Controls.Add(Me.botpanel)
        Me.ForeColor = System.Drawing.Color.Olive
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.KeyPreview = true
        Me.MaximumSize = New System.Drawing.Size(480, 650)
        Me.MinimizeBox = false
        Me.MinimumSize = New System.Drawing.Size(480, 650)
        Me.Name = "catform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " "
        Me.TopMost = true
        Me.listpanel.ResumeLayout(false)
        Me.scrollPanel.ResumeLayout(false)
        Me.Panel2.ResumeLayout(false)
        Me.Panel1.ResumeLayout(false)
        Me.notePanel.ResumeLayout(false)
        Me.notePanel.PerformLayout
        Me.changePanel.ResumeLayout(false)
        Me.changePanel.PerformLayout
        Me.codePanel.ResumeLayout(false)
        Me.codePanel.PerformLayout
        Me.wizPanel.ResumeLayout(false)
        Me.wizPanel.PerformLayout
        Me.Panel3.ResumeLayout(false)
        Me.topbutpanel.ResumeLayout(false)
        Me.botpanel.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub

End Class
