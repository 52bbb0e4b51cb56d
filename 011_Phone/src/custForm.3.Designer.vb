Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PhLabel = New System.Windows.Forms.Label()
        Me.PhBox = New System.Windows.Forms.Label()
        Me.mobLabel = New System.Windows.Forms.Label()
        Me.spareLabel = New System.Windows.Forms.Label()
        Me.CodeLabel = New System.Windows.Forms.Label()
        Me.sparebox = New System.Windows.Forms.Label()
        Me.mobbox = New System.Windows.Forms.Label()
        Me.totalPanel = New System.Windows.Forms.Panel()
        Me.codebox = New System.Windows.Forms.Label()
        Me.findPanel = New System.Windows.Forms.Panel()
        Me.findOkBut = New System.Windows.Forms.Button()
        Me.FindExitBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.toplabel = New System.Windows.Forms.Label()
        Me.changebut = New System.Windows.Forms.Button()
        Me.deletebut = New System.Windows.Forms.Button()
        Me.stickerbut = New System.Windows.Forms.Button()
        Me.addbut = New System.Windows.Forms.Button()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.listPanel = New System.Windows.Forms.Panel()
        Me.letterbut = New System.Windows.Forms.Button()
        Me.findBut = New System.Windows.Forms.Button()
        Me.Emailbut = New System.Windows.Forms.Button()
        Me.printBut = New System.Windows.Forms.Button()
        Me.toppanel = New System.Windows.Forms.Panel()
        Me.botpanel = New System.Windows.Forms.Panel()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.FaxLabel = New System.Windows.Forms.Label()
        Me.FaxBox = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.findLabel = New System.Windows.Forms.Label()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.DocBut = New System.Windows.Forms.Button()
        Me.MemoLabel = New System.Windows.Forms.Label()
        Me.custlist = New System.Windows.Forms.ListView()
        Me.custnumcol = New System.Windows.Forms.ColumnHeader()
        Me.Namecol = New System.Windows.Forms.ColumnHeader()
        Me.ContactCol = New System.Windows.Forms.ColumnHeader()
        Me.Add1Col = New System.Windows.Forms.ColumnHeader()
        Me.Add2Col = New System.Windows.Forms.ColumnHeader()
        Me.Emailcol = New System.Windows.Forms.ColumnHeader()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.findTextBox = New System.Windows.Forms.TextBox()
        Me.MobCk = New System.Windows.Forms.CheckBox()
        Me.CodeCk = New System.Windows.Forms.CheckBox()
        Me.SpareCk = New System.Windows.Forms.CheckBox()
        Me.ContactCk = New System.Windows.Forms.CheckBox()
        Me.PhCk = New System.Windows.Forms.CheckBox()
        Me.PostCk = New System.Windows.Forms.CheckBox()
        Me.cityCk = New System.Windows.Forms.CheckBox()
        Me.AddCk = New System.Windows.Forms.CheckBox()
        Me.NameCk = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.findLetBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FirstCk = New System.Windows.Forms.CheckBox()
        Me.findsavebut = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.EmailCk = New System.Windows.Forms.CheckBox()
        Me.SubFindBut = New System.Windows.Forms.Button()
        Me.BalCol = New System.Windows.Forms.ColumnHeader()
        Me.notePanel = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Ratecol = New System.Windows.Forms.ColumnHeader()
        Me.termCol = New System.Windows.Forms.ColumnHeader()
        Me.araynumCol = New System.Windows.Forms.ColumnHeader()
        Me.LastInvBut = New System.Windows.Forms.Button()
        Me.selectAllBut = New System.Windows.Forms.Button()
        Me.newIvPanel = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.newcustBut = New System.Windows.Forms.Button()
        Me.ExitNewBut = New System.Windows.Forms.Button()
        Me.NewsuppBut = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LHeadLabel = New System.Windows.Forms.Label()
        Me.suppOpt = New System.Windows.Forms.RadioButton()
        Me.custOpt = New System.Windows.Forms.RadioButton()
        Me.allOpt = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.withAddCk = New System.Windows.Forms.CheckBox()
        Me.emCk = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.letterPanel = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.partfindPanel = New System.Windows.Forms.Panel()
        Me.PrefixpartfindBox = New System.Windows.Forms.TextBox()
        Me.partfindbox = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.findpartOkBut = New System.Windows.Forms.Button()
        Me.partfindexitbut = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.LoadingLabel = New System.Windows.Forms.Label()
        Me.setupBut = New System.Windows.Forms.Button()
        Me.credBut = New System.Windows.Forms.Button()
        Me.abkbut = New System.Windows.Forms.Button()
        Me.pointbut = New System.Windows.Forms.Button()
        Me.ordbut = New System.Windows.Forms.Button()
        Me.pricebut = New System.Windows.Forms.Button()
        Me.invbut = New System.Windows.Forms.Button()
        Me.invcol = New System.Windows.Forms.ColumnHeader()
        Me.paidck = New System.Windows.Forms.CheckBox()
        Me.memoBut = New System.Windows.Forms.Button()
        Me.finduntickBut = New System.Windows.Forms.Button()
        Me.findtickBut = New System.Windows.Forms.Button()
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
        Me.refreshBut = New System.Windows.Forms.Button()
        Me.recentsBut = New System.Windows.Forms.Button()
        Me.recentsList = New System.Windows.Forms.ComboBox()
        Me.recentcBut = New System.Windows.Forms.Button()
        Me.recentcList = New System.Windows.Forms.ComboBox()
        Me.DeactivateCK = New System.Windows.Forms.CheckBox()
        Me.HideCk = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.otherCk = New System.Windows.Forms.CheckBox()
        Me.noteCk = New System.Windows.Forms.CheckBox()
        Me.letterPrnBut = New System.Windows.Forms.Button()
        Me.saveBut = New System.Windows.Forms.Button()
        Me.lettExitBut = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LettTopPosBox = New System.Windows.Forms.TextBox()
        Me.greetnameBox = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.greetwordBox = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lettLeftPosBox = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.greetCk = New System.Windows.Forms.CheckBox()
        Me.landscapeCk = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.greetingPanel = New System.Windows.Forms.Panel()
        Me.fontTextBox = New System.Windows.Forms.Label()
        Me.fontbut = New System.Windows.Forms.Button()
        Me.pointPanel = New System.Windows.Forms.Panel()
        Me.PerdollarBox = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.PointsOverBox = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.showpointsCk = New System.Windows.Forms.CheckBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PointMessBox = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.addIconpic = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ImExportBut = New System.Windows.Forms.Button()
        Me.PartfindBut = New System.Windows.Forms.Button()
        Me.exportPanel = New System.Windows.Forms.Panel()
        Me.headck = New System.Windows.Forms.CheckBox()
        Me.TabOpt = New System.Windows.Forms.RadioButton()
        Me.commaOpt = New System.Windows.Forms.RadioButton()
        Me.browseBut = New System.Windows.Forms.Button()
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
        Me.Label39 = New System.Windows.Forms.Label()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.toppanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.totalPanel.SuspendLayout()
        Me.listPanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.findPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.partfindPanel.SuspendLayout()
        Me.newIvPanel.SuspendLayout()
        Me.letterPanel.SuspendLayout()
        Me.greetingPanel.SuspendLayout()
        Me.pointPanel.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.exportPanel.SuspendLayout()
        Me.notePanel.SuspendLayout()
        Me.scrollPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'PhLabel
        '
        Me.PhLabel.AutoSize = True
        Me.PhLabel.BackColor = System.Drawing.Color.Transparent
        Me.PhLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PhLabel.Location = New System.Drawing.Point(4, 11)
        Me.PhLabel.Name = "PhLabel"
        Me.PhLabel.Size = New System.Drawing.Size(28, 15)
        Me.PhLabel.TabIndex = 7
        Me.PhLabel.Text = " Ph."
        Me.PhLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PhBox
        '
        Me.PhBox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.PhBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PhBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PhBox.Location = New System.Drawing.Point(35, 9)
        Me.PhBox.Name = "PhBox"
        Me.PhBox.Size = New System.Drawing.Size(110, 20)
        Me.PhBox.TabIndex = 6
        Me.PhBox.Tag = "Click to send Number to Clipboard. / Double Click to Dial Number."
        Me.PhBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobLabel
        '
        Me.mobLabel.AutoSize = True
        Me.mobLabel.BackColor = System.Drawing.Color.Transparent
        Me.mobLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.mobLabel.Location = New System.Drawing.Point(301, 11)
        Me.mobLabel.Name = "mobLabel"
        Me.mobLabel.Size = New System.Drawing.Size(32, 15)
        Me.mobLabel.TabIndex = 5
        Me.mobLabel.Tag = ""
        Me.mobLabel.Text = "Mob"
        Me.mobLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'spareLabel
        '
        Me.spareLabel.BackColor = System.Drawing.Color.Transparent
        Me.spareLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spareLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spareLabel.Location = New System.Drawing.Point(455, 11)
        Me.spareLabel.Name = "spareLabel"
        Me.spareLabel.Size = New System.Drawing.Size(106, 15)
        Me.spareLabel.TabIndex = 4
        Me.spareLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CodeLabel
        '
        Me.CodeLabel.BackColor = System.Drawing.Color.Transparent
        Me.CodeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CodeLabel.Location = New System.Drawing.Point(731, 11)
        Me.CodeLabel.Name = "CodeLabel"
        Me.CodeLabel.Size = New System.Drawing.Size(110, 15)
        Me.CodeLabel.TabIndex = 3
        Me.CodeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sparebox
        '
        Me.sparebox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.sparebox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.sparebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sparebox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sparebox.Location = New System.Drawing.Point(568, 9)
        Me.sparebox.Name = "sparebox"
        Me.sparebox.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.sparebox.Size = New System.Drawing.Size(153, 20)
        Me.sparebox.TabIndex = 2
        Me.sparebox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobbox
        '
        Me.mobbox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.mobbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.mobbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.mobbox.Location = New System.Drawing.Point(336, 9)
        Me.mobbox.Name = "mobbox"
        Me.mobbox.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.mobbox.Size = New System.Drawing.Size(110, 20)
        Me.mobbox.TabIndex = 1
        Me.mobbox.Tag = " Click to send Number to Clipboard. / Double Click to Dial Number."
        Me.mobbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'totalPanel
        '
        Me.totalPanel.Controls.Add(Me.PhLabel)
        Me.totalPanel.Controls.Add(Me.PhBox)
        Me.totalPanel.Controls.Add(Me.FaxLabel)
        Me.totalPanel.Controls.Add(Me.FaxBox)
        Me.totalPanel.Controls.Add(Me.mobLabel)
        Me.totalPanel.Controls.Add(Me.mobbox)
        Me.totalPanel.Controls.Add(Me.CodeLabel)
        Me.totalPanel.Controls.Add(Me.codebox)
        Me.totalPanel.Controls.Add(Me.spareLabel)
        Me.totalPanel.Controls.Add(Me.sparebox)
        Me.totalPanel.BackColor = System.Drawing.Color.Silver
        Me.totalPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.totalPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.totalPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalPanel.Location = New System.Drawing.Point(0, 552)
        Me.totalPanel.Name = "totalPanel"
        Me.totalPanel.Size = New System.Drawing.Size(1013, 37)
        Me.totalPanel.TabIndex = 17
        '
        'codebox
        '
        Me.codebox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.codebox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.codebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.codebox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.codebox.Location = New System.Drawing.Point(847, 9)
        Me.codebox.Name = "codebox"
        Me.codebox.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.codebox.Size = New System.Drawing.Size(153, 20)
        Me.codebox.TabIndex = 0
        Me.codebox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'findPanel
        '
        Me.findPanel.Controls.Add(Me.HideCk)
        Me.findPanel.Controls.Add(Me.SubFindBut)
        Me.findPanel.Controls.Add(Me.GroupBox1)
        Me.findPanel.Controls.Add(Me.findTextBox)
        Me.findPanel.Controls.Add(Me.Label2)
        Me.findPanel.Controls.Add(Me.findLetBox)
        Me.findPanel.Controls.Add(Me.Label3)
        Me.findPanel.Controls.Add(Me.findOkBut)
        Me.findPanel.Controls.Add(Me.FindExitBut)
        Me.findPanel.Controls.Add(Me.Label5)
        Me.findPanel.Controls.Add(Me.Label4)
        Me.findPanel.Controls.Add(Me.Label6)
        Me.findPanel.Controls.Add(Me.Label7)
        Me.findPanel.Controls.Add(Me.Panel2)
        Me.findPanel.Controls.Add(Me.Label13)
        Me.findPanel.Controls.Add(Me.withAddCk)
        Me.findPanel.Controls.Add(Me.emCk)
        Me.findPanel.Controls.Add(Me.Label33)
        Me.findPanel.Controls.Add(Me.Label34)
        Me.findPanel.BackColor = System.Drawing.Color.LightGray
        Me.findPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.findPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.findPanel.Location = New System.Drawing.Point(276, 157)
        Me.findPanel.Name = "findPanel"
        Me.findPanel.Size = New System.Drawing.Size(459, 400)
        Me.findPanel.TabIndex = 19
        Me.findPanel.Visible = False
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
        Me.findOkBut.Location = New System.Drawing.Point(162, 191)
        Me.findOkBut.Name = "findOkBut"
        Me.findOkBut.Size = New System.Drawing.Size(66, 63)
        Me.findOkBut.TabIndex = 2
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
        Me.FindExitBut.Location = New System.Drawing.Point(16, 191)
        Me.FindExitBut.Name = "FindExitBut"
        Me.FindExitBut.Size = New System.Drawing.Size(66, 63)
        Me.FindExitBut.TabIndex = 4
        Me.FindExitBut.Tag = "Click to exit screen"
        Me.FindExitBut.Text = " E&xit"
        Me.FindExitBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.FindExitBut.UseVisualStyleBackColor = False
        '
        'tmaxbut
        '
        Me.tmaxbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tmaxbut.BackColor = System.Drawing.Color.Blue
        Me.tmaxbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tmaxbut.FlatAppearance.BorderSize = 0
        Me.tmaxbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.tmaxbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tmaxbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tmaxbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmaxbut.ForeColor = System.Drawing.Color.White
        Me.tmaxbut.Location = New System.Drawing.Point(59, 0)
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
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.Dock = System.Windows.Forms.DockStyle.Right
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(87, 0)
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
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Tminbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(31, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 2
        Me.Tminbut.Tag = "Click to minimze to windows toolbar"
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'topbutpanel
        '
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topbutpanel.Location = New System.Drawing.Point(887, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(115, 28)
        Me.topbutpanel.TabIndex = 59
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.helpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.helpBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.helpBut.FlatAppearance.BorderSize = 0
        Me.helpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.helpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.helpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpBut.ForeColor = System.Drawing.Color.White
        Me.helpBut.Location = New System.Drawing.Point(3, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 3
        Me.helpBut.Tag = "Click to bring up help files"
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'helpbox
        '
        Me.helpbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.Location = New System.Drawing.Point(593, 10)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(408, 19)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Tag = "Sample Software  0400000000          info@samplesoft.example"
        Me.helpbox.Text = ""
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'toplabel
        '
        Me.toplabel.BackColor = System.Drawing.Color.Transparent
        Me.toplabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.toplabel.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toplabel.ForeColor = System.Drawing.Color.Indigo
        Me.toplabel.Location = New System.Drawing.Point(0, 0)
        Me.toplabel.Name = "toplabel"
        Me.toplabel.Size = New System.Drawing.Size(1013, 42)
        Me.toplabel.TabIndex = 2
        Me.toplabel.Text = "List Screen"
        Me.toplabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'changebut
        '
        Me.changebut.BackColor = System.Drawing.Color.LightGray
        Me.changebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.changebut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.changebut.FlatAppearance.BorderSize = 0
        Me.changebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.changebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.changebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.changebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.changebut.Location = New System.Drawing.Point(148, 6)
        Me.changebut.Name = "changebut"
        Me.changebut.Size = New System.Drawing.Size(68, 68)
        Me.changebut.TabIndex = 3
        Me.changebut.Tag = "Change"
        Me.changebut.Text = "&Change"
        Me.changebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.changebut.UseVisualStyleBackColor = False
        '
        'deletebut
        '
        Me.deletebut.BackColor = System.Drawing.Color.LightGray
        Me.deletebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.deletebut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.deletebut.FlatAppearance.BorderSize = 0
        Me.deletebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.deletebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.deletebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.deletebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deletebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.deletebut.Location = New System.Drawing.Point(219, 6)
        Me.deletebut.Name = "deletebut"
        Me.deletebut.Size = New System.Drawing.Size(68, 68)
        Me.deletebut.TabIndex = 7
        Me.deletebut.Tag = "Delete"
        Me.deletebut.Text = "&Delete"
        Me.deletebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.deletebut.UseVisualStyleBackColor = False
        '
        'stickerbut
        '
        Me.stickerbut.Location = New System.Drawing.Point(503, 6)
        Me.stickerbut.Size = New System.Drawing.Size(68, 68)
        Me.stickerbut.Text = "&Stickers"
        Me.stickerbut.Tag = "Stickers"
        Me.stickerbut.BackColor = System.Drawing.Color.LightGray
        Me.stickerbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.stickerbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stickerbut.Name = "stickerbut"
        '
        'addbut
        '
        Me.addbut.BackColor = System.Drawing.Color.LightGray
        Me.addbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.addbut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.addbut.FlatAppearance.BorderSize = 0
        Me.addbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.addbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.addbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.addbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.addbut.Location = New System.Drawing.Point(77, 6)
        Me.addbut.Name = "addbut"
        Me.addbut.Size = New System.Drawing.Size(68, 68)
        Me.addbut.TabIndex = 2
        Me.addbut.Tag = "Add"
        Me.addbut.Text = "&Add"
        Me.addbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.addbut.UseVisualStyleBackColor = False
        '
        'exitbut
        '
        Me.exitbut.BackColor = System.Drawing.Color.LightGray
        Me.exitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitbut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.exitbut.FlatAppearance.BorderSize = 0
        Me.exitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.exitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.exitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitbut.Location = New System.Drawing.Point(6, 6)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(68, 68)
        Me.exitbut.TabIndex = 0
        Me.exitbut.Tag = "Exit"
        Me.exitbut.Text = "E&xit"
        Me.exitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitbut.UseVisualStyleBackColor = False
        '
        'listPanel
        '
        Me.listPanel.Controls.Add(Me.exitbut)
        Me.listPanel.Controls.Add(Me.addbut)
        Me.listPanel.Controls.Add(Me.changebut)
        Me.listPanel.Controls.Add(Me.deletebut)
        Me.listPanel.Controls.Add(Me.findBut)
        Me.listPanel.Controls.Add(Me.PartfindBut)
        Me.listPanel.Controls.Add(Me.printBut)
        Me.listPanel.Controls.Add(Me.stickerbut)
        Me.listPanel.Controls.Add(Me.letterbut)
        Me.listPanel.Controls.Add(Me.Emailbut)
        Me.listPanel.Controls.Add(Me.DocBut)
        Me.listPanel.Controls.Add(Me.selectAllBut)
        Me.listPanel.Controls.Add(Me.LastInvBut)
        Me.listPanel.Controls.Add(Me.ImExportBut)
        Me.listPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.listPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.listPanel.Location = New System.Drawing.Point(0, 589)
        Me.listPanel.Name = "listPanel"
        Me.listPanel.Size = New System.Drawing.Size(1013, 80)
        Me.listPanel.TabIndex = 1
        Me.listPanel.Visible = False
        '
        'letterbut
        '
        Me.letterbut.Location = New System.Drawing.Point(574, 6)
        Me.letterbut.Size = New System.Drawing.Size(68, 68)
        Me.letterbut.Text = "&Letters"
        Me.letterbut.Tag = "Letters"
        Me.letterbut.BackColor = System.Drawing.Color.LightGray
        Me.letterbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.letterbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.letterbut.Name = "letterbut"
        '
        'findBut
        '
        Me.findBut.BackColor = System.Drawing.Color.LightGray
        Me.findBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.findBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.findBut.FlatAppearance.BorderSize = 0
        Me.findBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.findBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.findBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.findBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.findBut.Location = New System.Drawing.Point(290, 6)
        Me.findBut.Name = "findBut"
        Me.findBut.Size = New System.Drawing.Size(68, 68)
        Me.findBut.TabIndex = 6
        Me.findBut.Tag = "Find"
        Me.findBut.Text = "&Find"
        Me.findBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.findBut.UseVisualStyleBackColor = False
        '
        'Emailbut
        '
        Me.Emailbut.BackColor = System.Drawing.Color.LightGray
        Me.Emailbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Emailbut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.Emailbut.FlatAppearance.BorderSize = 0
        Me.Emailbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.Emailbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Emailbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Emailbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Emailbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Emailbut.Location = New System.Drawing.Point(645, 6)
        Me.Emailbut.Name = "Emailbut"
        Me.Emailbut.Size = New System.Drawing.Size(68, 68)
        Me.Emailbut.TabIndex = 9
        Me.Emailbut.Tag = "Email"
        Me.Emailbut.Text = "&Email"
        Me.Emailbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Emailbut.UseVisualStyleBackColor = False
        '
        'printBut
        '
        Me.printBut.BackColor = System.Drawing.Color.LightGray
        Me.printBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.printBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.printBut.FlatAppearance.BorderSize = 0
        Me.printBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.printBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.printBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printBut.Location = New System.Drawing.Point(432, 6)
        Me.printBut.Name = "printBut"
        Me.printBut.Size = New System.Drawing.Size(68, 68)
        Me.printBut.TabIndex = 4
        Me.printBut.Tag = "Print List"
        Me.printBut.Text = "&Print List"
        Me.printBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printBut.UseVisualStyleBackColor = False
        '
        'toppanel
        '
        Me.toppanel.Controls.Add(Me.topbutpanel)
        Me.toppanel.Controls.Add(Me.DeactivateCK)
        Me.toppanel.Controls.Add(Me.findLabel)
        Me.toppanel.Controls.Add(Me.CountLabel)
        Me.toppanel.Controls.Add(Me.recentcBut)
        Me.toppanel.Controls.Add(Me.recentcList)
        Me.toppanel.Controls.Add(Me.recentsBut)
        Me.toppanel.Controls.Add(Me.recentsList)
        Me.toppanel.Controls.Add(Me.LHeadLabel)
        Me.toppanel.Controls.Add(Me.addIconpic)
        Me.toppanel.Controls.Add(Me.PictureBox1)
        Me.toppanel.Controls.Add(Me.toplabel)
        Me.toppanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.toppanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.toppanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toppanel.Location = New System.Drawing.Point(0, 0)
        Me.toppanel.Name = "toppanel"
        Me.toppanel.Size = New System.Drawing.Size(1013, 42)
        Me.toppanel.TabIndex = 14
        '
        'botpanel
        '
        Me.botpanel.Controls.Add(Me.refreshBut)
        Me.botpanel.Controls.Add(Me.MemoLabel)
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.botpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 669)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(1013, 38)
        Me.botpanel.TabIndex = 21
        '
        'FaxLabel
        '
        Me.FaxLabel.AutoSize = True
        Me.FaxLabel.BackColor = System.Drawing.Color.Transparent
        Me.FaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FaxLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FaxLabel.Location = New System.Drawing.Point(153, 11)
        Me.FaxLabel.Name = "FaxLabel"
        Me.FaxLabel.Size = New System.Drawing.Size(27, 15)
        Me.FaxLabel.TabIndex = 9
        Me.FaxLabel.Tag = ""
        Me.FaxLabel.Text = "Fax"
        Me.FaxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FaxBox
        '
        Me.FaxBox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.FaxBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FaxBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FaxBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FaxBox.Location = New System.Drawing.Point(183, 9)
        Me.FaxBox.Name = "FaxBox"
        Me.FaxBox.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.FaxBox.Size = New System.Drawing.Size(110, 20)
        Me.FaxBox.TabIndex = 8
        Me.FaxBox.Tag = "Click to send Number to Clipboard."
        Me.FaxBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'findLabel
        '
        Me.findLabel.BackColor = System.Drawing.Color.Lavender
        Me.findLabel.ForeColor = System.Drawing.Color.Indigo
        Me.findLabel.Location = New System.Drawing.Point(60, 12)
        Me.findLabel.Name = "findLabel"
        Me.findLabel.Size = New System.Drawing.Size(100, 18)
        Me.findLabel.TabIndex = 61
        Me.findLabel.Tag = "Text to find in list."
        Me.findLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CountLabel
        '
        Me.CountLabel.BackColor = System.Drawing.Color.Lavender
        Me.CountLabel.ForeColor = System.Drawing.Color.Indigo
        Me.CountLabel.Location = New System.Drawing.Point(10, 12)
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.Size = New System.Drawing.Size(45, 18)
        Me.CountLabel.TabIndex = 60
        Me.CountLabel.Tag = "Number of Suppliers listed."
        Me.CountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DocBut
        '
        Me.DocBut.BackColor = System.Drawing.Color.LightGray
        Me.DocBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DocBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.DocBut.FlatAppearance.BorderSize = 0
        Me.DocBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.DocBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.DocBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DocBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DocBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DocBut.Location = New System.Drawing.Point(716, 6)
        Me.DocBut.Name = "DocBut"
        Me.DocBut.Size = New System.Drawing.Size(68, 68)
        Me.DocBut.TabIndex = 11
        Me.DocBut.Tag = "Documents"
        Me.DocBut.Text = "Doc&uments"
        Me.DocBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.DocBut.UseVisualStyleBackColor = False
        '
        'MemoLabel
        '
        Me.MemoLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MemoLabel.BackColor = System.Drawing.Color.Lavender
        Me.MemoLabel.ForeColor = System.Drawing.Color.Indigo
        Me.MemoLabel.Location = New System.Drawing.Point(64, 10)
        Me.MemoLabel.Name = "MemoLabel"
        Me.MemoLabel.Size = New System.Drawing.Size(525, 19)
        Me.MemoLabel.TabIndex = 3
        Me.MemoLabel.Tag = ""
        Me.MemoLabel.Text = "Memo:"
        Me.MemoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'custlist
        '
        Me.custlist.Alignment = System.Windows.Forms.ListViewAlignment.[Default]
        Me.custlist.AllowColumnReorder = True
        Me.custlist.AutoArrange = False
        Me.custlist.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.custlist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.custlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.custlist.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.custlist.FullRowSelect = True
        Me.custlist.GridLines = True
        Me.custlist.HideSelection = False
        Me.custlist.Location = New System.Drawing.Point(0, 42)
        Me.custlist.Margin = New System.Windows.Forms.Padding(0)
        Me.custlist.Name = "custlist"
        Me.custlist.Size = New System.Drawing.Size(960, 510)
        Me.custlist.TabIndex = 0
        Me.custlist.Tag = "To highlight more than 1 part, hold down the [Ctrl] key and click.  "
        Me.custlist.UseCompatibleStateImageBehavior = False
        Me.custlist.View = System.Windows.Forms.View.Details
        Me.custlist.VirtualMode = True
        Me.custlist.MultiSelect = True
        Me.custlist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.custnumcol, Me.Namecol, Me.ContactCol, Me.Add1Col, Me.Add2Col, Me.Emailcol, Me.BalCol, Me.Ratecol, Me.termCol, Me.araynumCol, Me.invcol})
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.finduntickBut)
        Me.GroupBox1.Controls.Add(Me.findtickBut)
        Me.GroupBox1.Controls.Add(Me.EmailCk)
        Me.GroupBox1.Controls.Add(Me.findsavebut)
        Me.GroupBox1.Controls.Add(Me.FirstCk)
        Me.GroupBox1.Controls.Add(Me.MobCk)
        Me.GroupBox1.Controls.Add(Me.CodeCk)
        Me.GroupBox1.Controls.Add(Me.SpareCk)
        Me.GroupBox1.Controls.Add(Me.ContactCk)
        Me.GroupBox1.Controls.Add(Me.PhCk)
        Me.GroupBox1.Controls.Add(Me.PostCk)
        Me.GroupBox1.Controls.Add(Me.cityCk)
        Me.GroupBox1.Controls.Add(Me.AddCk)
        Me.GroupBox1.Controls.Add(Me.NameCk)
        Me.GroupBox1.Controls.Add(Me.noteCk)
        Me.GroupBox1.Controls.Add(Me.otherCk)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(242, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(202, 282)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search only in fields selected."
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
        'CodeCk
        '
        Me.CodeCk.AutoSize = True
        Me.CodeCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeCk.Location = New System.Drawing.Point(11, 176)
        Me.CodeCk.Name = "CodeCk"
        Me.CodeCk.Size = New System.Drawing.Size(65, 19)
        Me.CodeCk.TabIndex = 8
        Me.CodeCk.TabStop = False
        Me.CodeCk.Tag = "Select the field to search in."
        Me.CodeCk.Text = "&8 Code"
        Me.CodeCk.UseVisualStyleBackColor = True
        '
        'SpareCk
        '
        Me.SpareCk.AutoSize = True
        Me.SpareCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpareCk.Location = New System.Drawing.Point(11, 156)
        Me.SpareCk.Name = "SpareCk"
        Me.SpareCk.Size = New System.Drawing.Size(69, 19)
        Me.SpareCk.TabIndex = 7
        Me.SpareCk.TabStop = False
        Me.SpareCk.Tag = "Select the field to search in."
        Me.SpareCk.Text = "&7 Spare"
        Me.SpareCk.UseVisualStyleBackColor = True
        '
        'ContactCk
        '
        Me.ContactCk.AutoSize = True
        Me.ContactCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContactCk.Location = New System.Drawing.Point(11, 136)
        Me.ContactCk.Name = "ContactCk"
        Me.ContactCk.Size = New System.Drawing.Size(114, 19)
        Me.ContactCk.TabIndex = 6
        Me.ContactCk.TabStop = False
        Me.ContactCk.Tag = "Select the field to search in."
        Me.ContactCk.Text = "&6 Contact Name"
        Me.ContactCk.UseVisualStyleBackColor = True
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
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(211, 54)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Type text to find in list."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'findLetBox
        '
        Me.findLetBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.findLetBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findLetBox.Location = New System.Drawing.Point(28, 122)
        Me.findLetBox.Name = "findLetBox"
        Me.findLetBox.Size = New System.Drawing.Size(191, 26)
        Me.findLetBox.TabIndex = 1
        Me.findLetBox.Tag = "Enter letters [ABC] ect. to show names starting with the first letter only"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(211, 69)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Find names starting with the 1st. letter. [ABC] or [Blank] = all. "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        'findsavebut
        '
        Me.findsavebut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.findsavebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.findsavebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.findsavebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findsavebut.Location = New System.Drawing.Point(139, 23)
        Me.findsavebut.Name = "findsavebut"
        Me.findsavebut.Size = New System.Drawing.Size(57, 36)
        Me.findsavebut.TabIndex = 11
        Me.findsavebut.TabStop = False
        Me.findsavebut.Tag = "Click to save the setups on this panel."
        Me.findsavebut.Text = "&Save"
        Me.findsavebut.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Location = New System.Drawing.Point(0, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(3, 395)
        Me.Label7.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.DarkGray
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label6.Location = New System.Drawing.Point(0, 397)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(457, 3)
        Me.Label6.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(457, 3)
        Me.Label5.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.DarkGray
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Location = New System.Drawing.Point(454, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(3, 395)
        Me.Label4.TabIndex = 7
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
        Me.SubFindBut.Location = New System.Drawing.Point(89, 191)
        Me.SubFindBut.Name = "SubFindBut"
        Me.SubFindBut.Size = New System.Drawing.Size(66, 63)
        Me.SubFindBut.TabIndex = 3
        Me.SubFindBut.Tag = "Click to find in the current list only."
        Me.SubFindBut.Text = "&List Find"
        Me.SubFindBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.SubFindBut.UseVisualStyleBackColor = False
        '
        'notePanel
        '
        Me.notePanel.Controls.Add(Me.Label16)
        Me.notePanel.BackColor = System.Drawing.Color.LawnGreen
        Me.notePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.notePanel.Location = New System.Drawing.Point(312, 227)
        Me.notePanel.Name = "notePanel"
        Me.notePanel.Size = New System.Drawing.Size(312, 100)
        Me.notePanel.TabIndex = 74
        Me.notePanel.Visible = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(58, 35)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(219, 33)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = " Email Working"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LastInvBut
        '
        Me.LastInvBut.Location = New System.Drawing.Point(858, 6)
        Me.LastInvBut.Size = New System.Drawing.Size(68, 68)
        Me.LastInvBut.Text = "Last &Inv."
        Me.LastInvBut.Tag = "Last Inv."
        Me.LastInvBut.BackColor = System.Drawing.Color.LightGray
        Me.LastInvBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LastInvBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastInvBut.Name = "LastInvBut"
        '
        'selectAllBut
        '
        Me.selectAllBut.Location = New System.Drawing.Point(787, 6)
        Me.selectAllBut.Size = New System.Drawing.Size(68, 68)
        Me.selectAllBut.Text = "Select A&ll"
        Me.selectAllBut.Tag = "Select All"
        Me.selectAllBut.BackColor = System.Drawing.Color.LightGray
        Me.selectAllBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.selectAllBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectAllBut.Name = "selectAllBut"
        '
        'newIvPanel
        '
        Me.newIvPanel.Controls.Add(Me.Label1)
        Me.newIvPanel.Controls.Add(Me.Label8)
        Me.newIvPanel.Controls.Add(Me.Label9)
        Me.newIvPanel.Controls.Add(Me.Label10)
        Me.newIvPanel.Controls.Add(Me.Label11)
        Me.newIvPanel.Controls.Add(Me.newcustBut)
        Me.newIvPanel.Controls.Add(Me.NewsuppBut)
        Me.newIvPanel.Controls.Add(Me.ExitNewBut)
        Me.newIvPanel.Location = New System.Drawing.Point(260, 140)
        Me.newIvPanel.Size = New System.Drawing.Size(420, 200)
        Me.newIvPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.newIvPanel.BackColor = System.Drawing.Color.LightGray
        Me.newIvPanel.Visible = False
        Me.newIvPanel.Name = "newIvPanel"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 40)
        Me.Label8.Size = New System.Drawing.Size(400, 20)
        Me.Label8.Text = "Choose the list the new name goes into."
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Name = "Label8"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(20, 150)
        Me.Label9.Size = New System.Drawing.Size(80, 18)
        Me.Label9.Text = "Customer"
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Name = "Label9"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(170, 150)
        Me.Label10.Size = New System.Drawing.Size(80, 18)
        Me.Label10.Text = "Supplier"
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Name = "Label10"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(320, 150)
        Me.Label11.Size = New System.Drawing.Size(80, 18)
        Me.Label11.Text = "Cancel"
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Name = "Label11"
        '
        'newcustBut
        '
        Me.newcustBut.Location = New System.Drawing.Point(20, 70)
        Me.newcustBut.Size = New System.Drawing.Size(80, 75)
        Me.newcustBut.Text = "&Customer"
        Me.newcustBut.BackColor = System.Drawing.Color.LightGray
        Me.newcustBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.newcustBut.Name = "newcustBut"
        '
        'ExitNewBut
        '
        Me.ExitNewBut.Location = New System.Drawing.Point(320, 70)
        Me.ExitNewBut.Size = New System.Drawing.Size(80, 75)
        Me.ExitNewBut.Text = "E&xit"
        Me.ExitNewBut.BackColor = System.Drawing.Color.LightGray
        Me.ExitNewBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitNewBut.Name = "ExitNewBut"
        '
        'NewsuppBut
        '
        Me.NewsuppBut.Location = New System.Drawing.Point(170, 70)
        Me.NewsuppBut.Size = New System.Drawing.Size(80, 75)
        Me.NewsuppBut.Text = "&Supplier"
        Me.NewsuppBut.BackColor = System.Drawing.Color.LightGray
        Me.NewsuppBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewsuppBut.Name = "NewsuppBut"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Size = New System.Drawing.Size(400, 22)
        Me.Label1.Text = "Add a new contact"
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Name = "Label1"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.setupBut)
        Me.Panel1.Controls.Add(Me.invbut)
        Me.Panel1.Controls.Add(Me.credBut)
        Me.Panel1.Controls.Add(Me.ordbut)
        Me.Panel1.Controls.Add(Me.abkbut)
        Me.Panel1.Controls.Add(Me.pointbut)
        Me.Panel1.Controls.Add(Me.pricebut)
        Me.Panel1.Controls.Add(Me.memoBut)
        Me.Panel1.Size = New System.Drawing.Size(84, 400)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Name = "Panel1"
        '
        'LHeadLabel
        '
        Me.LHeadLabel.Location = New System.Drawing.Point(240, 12)
        Me.LHeadLabel.Size = New System.Drawing.Size(170, 18)
        Me.LHeadLabel.BackColor = System.Drawing.Color.Transparent
        Me.LHeadLabel.Name = "LHeadLabel"
        '
        'suppOpt
        '
        Me.suppOpt.Location = New System.Drawing.Point(260, 4)
        Me.suppOpt.Size = New System.Drawing.Size(100, 20)
        Me.suppOpt.Text = "Suppliers"
        Me.suppOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suppOpt.Name = "suppOpt"
        '
        'custOpt
        '
        Me.custOpt.Location = New System.Drawing.Point(140, 4)
        Me.custOpt.Size = New System.Drawing.Size(100, 20)
        Me.custOpt.Text = "Customers"
        Me.custOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.custOpt.Name = "custOpt"
        '
        'allOpt
        '
        Me.allOpt.Location = New System.Drawing.Point(60, 4)
        Me.allOpt.Size = New System.Drawing.Size(60, 20)
        Me.allOpt.Text = "All"
        Me.allOpt.Checked = True
        Me.allOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.allOpt.Name = "allOpt"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.allOpt)
        Me.Panel2.Controls.Add(Me.custOpt)
        Me.Panel2.Controls.Add(Me.suppOpt)
        Me.Panel2.Location = New System.Drawing.Point(17, 306)
        Me.Panel2.Size = New System.Drawing.Size(425, 30)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Name = "Panel2"
        '
        'withAddCk
        '
        Me.withAddCk.Location = New System.Drawing.Point(80, 344)
        Me.withAddCk.Size = New System.Drawing.Size(150, 20)
        Me.withAddCk.Text = "Without E-mail"
        Me.withAddCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.withAddCk.Tag = "Only contacts without an e-mail address"
        Me.withAddCk.Name = "withAddCk"
        '
        'emCk
        '
        Me.emCk.Location = New System.Drawing.Point(240, 344)
        Me.emCk.Size = New System.Drawing.Size(150, 20)
        Me.emCk.Text = "With E-mail"
        Me.emCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emCk.Tag = "Only contacts with an e-mail address"
        Me.emCk.Name = "emCk"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(17, 346)
        Me.Label13.Size = New System.Drawing.Size(60, 18)
        Me.Label13.Text = "E-mail:"
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Name = "Label13"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(4, 6)
        Me.Label12.Size = New System.Drawing.Size(50, 18)
        Me.Label12.Text = "Show:"
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Name = "Label12"
        '
        'letterPanel
        '
        Me.letterPanel.Controls.Add(Me.Label14)
        Me.letterPanel.Controls.Add(Me.Label15)
        Me.letterPanel.Controls.Add(Me.fontTextBox)
        Me.letterPanel.Controls.Add(Me.fontbut)
        Me.letterPanel.Controls.Add(Me.landscapeCk)
        Me.letterPanel.Controls.Add(Me.Label17)
        Me.letterPanel.Controls.Add(Me.LettTopPosBox)
        Me.letterPanel.Controls.Add(Me.Label18)
        Me.letterPanel.Controls.Add(Me.lettLeftPosBox)
        Me.letterPanel.Controls.Add(Me.Label19)
        Me.letterPanel.Controls.Add(Me.greetingPanel)
        Me.letterPanel.Controls.Add(Me.pointPanel)
        Me.letterPanel.Controls.Add(Me.Label24)
        Me.letterPanel.Controls.Add(Me.Panel4)
        Me.letterPanel.Location = New System.Drawing.Point(260, 100)
        Me.letterPanel.Size = New System.Drawing.Size(520, 430)
        Me.letterPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.letterPanel.BackColor = System.Drawing.Color.LightGray
        Me.letterPanel.Visible = False
        Me.letterPanel.Name = "letterPanel"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(10, 8)
        Me.Label14.Size = New System.Drawing.Size(490, 22)
        Me.Label14.Text = "Letters to the selected contacts"
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Name = "Label14"
        '
        'partfindPanel
        '
        Me.partfindPanel.Controls.Add(Me.Label27)
        Me.partfindPanel.Controls.Add(Me.Label28)
        Me.partfindPanel.Controls.Add(Me.partfindbox)
        Me.partfindPanel.Controls.Add(Me.Label29)
        Me.partfindPanel.Controls.Add(Me.PrefixpartfindBox)
        Me.partfindPanel.Controls.Add(Me.Label30)
        Me.partfindPanel.Controls.Add(Me.paidck)
        Me.partfindPanel.Controls.Add(Me.Label31)
        Me.partfindPanel.Controls.Add(Me.Label32)
        Me.partfindPanel.Controls.Add(Me.partfindexitbut)
        Me.partfindPanel.Controls.Add(Me.findpartOkBut)
        Me.partfindPanel.Location = New System.Drawing.Point(330, 243)
        Me.partfindPanel.Size = New System.Drawing.Size(380, 250)
        Me.partfindPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.partfindPanel.BackColor = System.Drawing.Color.LightGray
        Me.partfindPanel.Visible = False
        Me.partfindPanel.Name = "partfindPanel"
        '
        'PrefixpartfindBox
        '
        Me.PrefixpartfindBox.Location = New System.Drawing.Point(140, 70)
        Me.PrefixpartfindBox.Size = New System.Drawing.Size(220, 23)
        Me.PrefixpartfindBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrefixpartfindBox.Name = "PrefixpartfindBox"
        '
        'partfindbox
        '
        Me.partfindbox.Location = New System.Drawing.Point(140, 38)
        Me.partfindbox.Size = New System.Drawing.Size(220, 23)
        Me.partfindbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.partfindbox.Name = "partfindbox"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(10, 10)
        Me.Label27.Size = New System.Drawing.Size(360, 20)
        Me.Label27.Text = "Customers who bought an item"
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Name = "Label27"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(10, 40)
        Me.Label28.Size = New System.Drawing.Size(120, 20)
        Me.Label28.Text = "Item text"
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Name = "Label28"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(10, 72)
        Me.Label29.Size = New System.Drawing.Size(120, 20)
        Me.Label29.Text = "Book prefixes"
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Name = "Label29"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(10, 100)
        Me.Label30.Size = New System.Drawing.Size(350, 20)
        Me.Label30.Text = "Book prefixes as in the invoice setup."
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Name = "Label30"
        '
        'findpartOkBut
        '
        Me.findpartOkBut.Location = New System.Drawing.Point(290, 180)
        Me.findpartOkBut.Size = New System.Drawing.Size(70, 60)
        Me.findpartOkBut.Text = "&Find"
        Me.findpartOkBut.BackColor = System.Drawing.Color.LightGray
        Me.findpartOkBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findpartOkBut.Name = "findpartOkBut"
        '
        'partfindexitbut
        '
        Me.partfindexitbut.Location = New System.Drawing.Point(10, 180)
        Me.partfindexitbut.Size = New System.Drawing.Size(70, 60)
        Me.partfindexitbut.Text = "E&xit"
        Me.partfindexitbut.BackColor = System.Drawing.Color.LightGray
        Me.partfindexitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.partfindexitbut.Name = "partfindexitbut"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(10, 170)
        Me.Label32.Size = New System.Drawing.Size(350, 2)
        Me.Label32.Text = ""
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Name = "Label32"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(10, 150)
        Me.Label31.Size = New System.Drawing.Size(350, 20)
        Me.Label31.Text = ""
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Name = "Label31"
        '
        'LoadingLabel
        '
        Me.LoadingLabel.Location = New System.Drawing.Point(380, 300)
        Me.LoadingLabel.Size = New System.Drawing.Size(260, 30)
        Me.LoadingLabel.Text = "Loading..."
        Me.LoadingLabel.Visible = False
        Me.LoadingLabel.BackColor = System.Drawing.Color.LightYellow
        Me.LoadingLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadingLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LoadingLabel.Name = "LoadingLabel"
        '
        'setupBut
        '
        Me.setupBut.Location = New System.Drawing.Point(4, 6)
        Me.setupBut.Size = New System.Drawing.Size(76, 42)
        Me.setupBut.Text = "Setups"
        Me.setupBut.Tag = "Opens Setups"
        Me.setupBut.BackColor = System.Drawing.Color.Gainsboro
        Me.setupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.setupBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.setupBut.Name = "setupBut"
        '
        'credBut
        '
        Me.credBut.Location = New System.Drawing.Point(4, 98)
        Me.credBut.Size = New System.Drawing.Size(76, 42)
        Me.credBut.Text = "Creditors"
        Me.credBut.Tag = "Opens Creditors"
        Me.credBut.BackColor = System.Drawing.Color.Gainsboro
        Me.credBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.credBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.credBut.Name = "credBut"
        '
        'abkbut
        '
        Me.abkbut.Location = New System.Drawing.Point(4, 190)
        Me.abkbut.Size = New System.Drawing.Size(76, 42)
        Me.abkbut.Text = "Cash Book"
        Me.abkbut.Tag = "Opens Cash Book"
        Me.abkbut.BackColor = System.Drawing.Color.Gainsboro
        Me.abkbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.abkbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abkbut.Name = "abkbut"
        '
        'pointbut
        '
        Me.pointbut.Location = New System.Drawing.Point(4, 236)
        Me.pointbut.Size = New System.Drawing.Size(76, 42)
        Me.pointbut.Text = "Point of Sale"
        Me.pointbut.Tag = "Opens Point of Sale"
        Me.pointbut.BackColor = System.Drawing.Color.Gainsboro
        Me.pointbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pointbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pointbut.Name = "pointbut"
        '
        'ordbut
        '
        Me.ordbut.Location = New System.Drawing.Point(4, 144)
        Me.ordbut.Size = New System.Drawing.Size(76, 42)
        Me.ordbut.Text = "Orders"
        Me.ordbut.Tag = "Opens Orders"
        Me.ordbut.BackColor = System.Drawing.Color.Gainsboro
        Me.ordbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ordbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ordbut.Name = "ordbut"
        '
        'pricebut
        '
        Me.pricebut.Location = New System.Drawing.Point(4, 282)
        Me.pricebut.Size = New System.Drawing.Size(76, 42)
        Me.pricebut.Text = "Stock"
        Me.pricebut.Tag = "Opens Stock"
        Me.pricebut.BackColor = System.Drawing.Color.Gainsboro
        Me.pricebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pricebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pricebut.Name = "pricebut"
        '
        'invbut
        '
        Me.invbut.Location = New System.Drawing.Point(4, 52)
        Me.invbut.Size = New System.Drawing.Size(76, 42)
        Me.invbut.Text = "Invoices"
        Me.invbut.Tag = "Opens Invoices"
        Me.invbut.BackColor = System.Drawing.Color.Gainsboro
        Me.invbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.invbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invbut.Name = "invbut"
        '
        'paidck
        '
        Me.paidck.Location = New System.Drawing.Point(140, 125)
        Me.paidck.Size = New System.Drawing.Size(200, 20)
        Me.paidck.Text = "Paid invoices only"
        Me.paidck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paidck.Name = "paidck"
        '
        'memoBut
        '
        Me.memoBut.Location = New System.Drawing.Point(4, 328)
        Me.memoBut.Size = New System.Drawing.Size(76, 42)
        Me.memoBut.Text = "Memos"
        Me.memoBut.Tag = "Opens Memos"
        Me.memoBut.BackColor = System.Drawing.Color.Gainsboro
        Me.memoBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.memoBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memoBut.Name = "memoBut"
        '
        'finduntickBut
        '
        Me.finduntickBut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.finduntickBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.finduntickBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.finduntickBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.finduntickBut.Location = New System.Drawing.Point(139, 108)
        Me.finduntickBut.Name = "finduntickBut"
        Me.finduntickBut.Size = New System.Drawing.Size(57, 36)
        Me.finduntickBut.TabIndex = 13
        Me.finduntickBut.TabStop = False
        Me.finduntickBut.Tag = "Click to untick all the options on this panel."
        Me.finduntickBut.Text = "&Untick"
        Me.finduntickBut.UseVisualStyleBackColor = True
        '
        'findtickBut
        '
        Me.findtickBut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.findtickBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.findtickBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.findtickBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findtickBut.Location = New System.Drawing.Point(139, 66)
        Me.findtickBut.Name = "findtickBut"
        Me.findtickBut.Size = New System.Drawing.Size(57, 36)
        Me.findtickBut.TabIndex = 12
        Me.findtickBut.TabStop = False
        Me.findtickBut.Tag = "Click to tick all the options on this panel."
        Me.findtickBut.Text = "&Tick All"
        Me.findtickBut.UseVisualStyleBackColor = True
        '
        'openSBarBut
        '
        Me.openSBarBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.openSBarBut.BackColor = System.Drawing.Color.Transparent
        Me.openSBarBut.FlatAppearance.BorderSize = 0
        Me.openSBarBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.openSBarBut.Location = New System.Drawing.Point(953, 268)
        Me.openSBarBut.Name = "openSBarBut"
        Me.openSBarBut.Size = New System.Drawing.Size(34, 34)
        Me.openSBarBut.TabIndex = 78
        Me.openSBarBut.TabStop = False
        Me.openSBarBut.UseVisualStyleBackColor = False
        '
        'scrollPanel
        '
        Me.scrollPanel.Controls.Add(Me.openBut)
        Me.scrollPanel.Controls.Add(Me.LeftBut)
        Me.scrollPanel.Controls.Add(Me.PDnBut)
        Me.scrollPanel.Controls.Add(Me.DnBut)
        Me.scrollPanel.Controls.Add(Me.RighBut)
        Me.scrollPanel.Controls.Add(Me.PUpBut)
        Me.scrollPanel.Controls.Add(Me.upBut)
        Me.scrollPanel.Controls.Add(Me.PBotBut)
        Me.scrollPanel.Controls.Add(Me.PTopBut)
        Me.scrollPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.scrollPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.scrollPanel.Location = New System.Drawing.Point(960, 42)
        Me.scrollPanel.Name = "scrollPanel"
        Me.scrollPanel.Size = New System.Drawing.Size(53, 510)
        Me.scrollPanel.TabIndex = 77
        Me.scrollPanel.Visible = False
        '
        'openBut
        '
        Me.openBut.Dock = System.Windows.Forms.DockStyle.Top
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
        Me.LeftBut.Location = New System.Drawing.Point(0, 298)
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
        Me.PDnBut.Location = New System.Drawing.Point(0, 351)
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
        Me.DnBut.Location = New System.Drawing.Point(0, 404)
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
        Me.PBotBut.Location = New System.Drawing.Point(0, 457)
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
        Me.PTopBut.Location = New System.Drawing.Point(0, 0)
        Me.PTopBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PTopBut.Name = "PTopBut"
        Me.PTopBut.Size = New System.Drawing.Size(53, 53)
        Me.PTopBut.TabIndex = 0
        Me.PTopBut.TabStop = False
        Me.PTopBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PTopBut.UseVisualStyleBackColor = True
        '
        'refreshBut
        '
        Me.refreshBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.refreshBut.BackColor = System.Drawing.Color.Transparent
        Me.refreshBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refreshBut.ForeColor = System.Drawing.Color.Indigo
        Me.refreshBut.Location = New System.Drawing.Point(4, 6)
        Me.refreshBut.Name = "refreshBut"
        Me.refreshBut.Size = New System.Drawing.Size(58, 27)
        Me.refreshBut.TabIndex = 82
        Me.refreshBut.Tag = "Click this button to Refresh the list with any changes you have made."
        Me.refreshBut.Text = "Refresh"
        Me.refreshBut.UseVisualStyleBackColor = False
        '
        'recentsBut
        '
        Me.recentsBut.Location = New System.Drawing.Point(200, 5)
        Me.recentsBut.Size = New System.Drawing.Size(35, 32)
        Me.recentsBut.Text = "S"
        Me.recentsBut.Tag = "Recent suppliers"
        Me.recentsBut.Name = "recentsBut"
        '
        'recentsList
        '
        Me.recentsList.Location = New System.Drawing.Point(200, 10)
        Me.recentsList.Size = New System.Drawing.Size(20, 23)
        Me.recentsList.DropDownWidth = 260
        Me.recentsList.Name = "recentsList"
        '
        'recentcBut
        '
        Me.recentcBut.Location = New System.Drawing.Point(163, 5)
        Me.recentcBut.Size = New System.Drawing.Size(35, 32)
        Me.recentcBut.Text = "C"
        Me.recentcBut.Tag = "Recent customers"
        Me.recentcBut.Name = "recentcBut"
        '
        'recentcList
        '
        Me.recentcList.Location = New System.Drawing.Point(163, 10)
        Me.recentcList.Size = New System.Drawing.Size(20, 23)
        Me.recentcList.DropDownWidth = 260
        Me.recentcList.Name = "recentcList"
        '
        'DeactivateCK
        '
        Me.DeactivateCK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DeactivateCK.AutoSize = True
        Me.DeactivateCK.BackColor = System.Drawing.Color.Magenta
        Me.DeactivateCK.Checked = True
        Me.DeactivateCK.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DeactivateCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeactivateCK.ForeColor = System.Drawing.Color.Indigo
        Me.DeactivateCK.Location = New System.Drawing.Point(750, 12)
        Me.DeactivateCK.Name = "DeactivateCK"
        Me.DeactivateCK.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.DeactivateCK.Size = New System.Drawing.Size(137, 19)
        Me.DeactivateCK.TabIndex = 84
        Me.DeactivateCK.Tag = "This option Hides or Shows Suppliers who are deactivated."
        Me.DeactivateCK.Text = "Hide Deactivated"
        Me.DeactivateCK.UseVisualStyleBackColor = False
        '
        'HideCk
        '
        Me.HideCk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HideCk.AutoSize = True
        Me.HideCk.BackColor = System.Drawing.Color.Magenta
        Me.HideCk.Checked = True
        Me.HideCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.HideCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HideCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.HideCk.Location = New System.Drawing.Point(28, 160)
        Me.HideCk.Name = "HideCk"
        Me.HideCk.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.HideCk.Size = New System.Drawing.Size(137, 19)
        Me.HideCk.TabIndex = 84
        Me.HideCk.Tag = "This option Hides or Shows Suppliers who are deactivated."
        Me.HideCk.Text = "Hide Deactivated"
        Me.HideCk.UseVisualStyleBackColor = False
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(17, 370)
        Me.Label33.Size = New System.Drawing.Size(420, 18)
        Me.Label33.Text = "Deactivated contacts are hidden while Hide Deactivated is ticked."
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Name = "Label33"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(17, 270)
        Me.Label34.Size = New System.Drawing.Size(210, 18)
        Me.Label34.Text = ""
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Name = "Label34"
        '
        'otherCk
        '
        Me.otherCk.Location = New System.Drawing.Point(11, 256)
        Me.otherCk.Size = New System.Drawing.Size(120, 19)
        Me.otherCk.Text = "&Other addresses"
        Me.otherCk.Tag = "Find in the second address and contacts"
        Me.otherCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.otherCk.Name = "otherCk"
        '
        'noteCk
        '
        Me.noteCk.Location = New System.Drawing.Point(11, 236)
        Me.noteCk.Size = New System.Drawing.Size(80, 19)
        Me.noteCk.Text = "&Notes"
        Me.noteCk.Tag = "Find in the notes"
        Me.noteCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noteCk.Name = "noteCk"
        '
        'letterPrnBut
        '
        Me.letterPrnBut.Location = New System.Drawing.Point(410, 0)
        Me.letterPrnBut.Size = New System.Drawing.Size(80, 66)
        Me.letterPrnBut.Text = "&Print"
        Me.letterPrnBut.BackColor = System.Drawing.Color.LightGray
        Me.letterPrnBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.letterPrnBut.Tag = "Print a letter for each selected contact"
        Me.letterPrnBut.Name = "letterPrnBut"
        '
        'saveBut
        '
        Me.saveBut.Location = New System.Drawing.Point(200, 0)
        Me.saveBut.Size = New System.Drawing.Size(80, 66)
        Me.saveBut.Text = "&Save"
        Me.saveBut.BackColor = System.Drawing.Color.LightGray
        Me.saveBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.saveBut.Tag = "Save these letter settings"
        Me.saveBut.Name = "saveBut"
        '
        'lettExitBut
        '
        Me.lettExitBut.Location = New System.Drawing.Point(0, 0)
        Me.lettExitBut.Size = New System.Drawing.Size(80, 66)
        Me.lettExitBut.Text = "E&xit"
        Me.lettExitBut.BackColor = System.Drawing.Color.LightGray
        Me.lettExitBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lettExitBut.Name = "lettExitBut"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(10, 40)
        Me.Label15.Size = New System.Drawing.Size(80, 20)
        Me.Label15.Text = "Font"
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Name = "Label15"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(10, 100)
        Me.Label17.Size = New System.Drawing.Size(80, 20)
        Me.Label17.Text = "Top"
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Name = "Label17"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(170, 100)
        Me.Label18.Size = New System.Drawing.Size(80, 20)
        Me.Label18.Text = "Left"
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(330, 100)
        Me.Label19.Size = New System.Drawing.Size(180, 20)
        Me.Label19.Text = "(positions in 1/100 inch)"
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Name = "Label19"
        '
        'LettTopPosBox
        '
        Me.LettTopPosBox.Location = New System.Drawing.Point(95, 98)
        Me.LettTopPosBox.Size = New System.Drawing.Size(60, 23)
        Me.LettTopPosBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettTopPosBox.Tag = "Lines down from the top of the page"
        Me.LettTopPosBox.Name = "LettTopPosBox"
        '
        'greetnameBox
        '
        Me.greetnameBox.Location = New System.Drawing.Point(325, 32)
        Me.greetnameBox.Size = New System.Drawing.Size(160, 23)
        Me.greetnameBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.greetnameBox.Tag = "Used when the first name is blank"
        Me.greetnameBox.Name = "greetnameBox"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(6, 62)
        Me.Label22.Size = New System.Drawing.Size(480, 20)
        Me.Label22.Text = "The first name is used, or the blank name when there is none."
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Name = "Label22"
        '
        'greetwordBox
        '
        Me.greetwordBox.Location = New System.Drawing.Point(90, 32)
        Me.greetwordBox.Size = New System.Drawing.Size(120, 23)
        Me.greetwordBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.greetwordBox.Tag = "e.g. Dear"
        Me.greetwordBox.Name = "greetwordBox"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(220, 34)
        Me.Label21.Size = New System.Drawing.Size(100, 20)
        Me.Label21.Text = "Blank name"
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Name = "Label21"
        '
        'lettLeftPosBox
        '
        Me.lettLeftPosBox.Location = New System.Drawing.Point(255, 98)
        Me.lettLeftPosBox.Size = New System.Drawing.Size(60, 23)
        Me.lettLeftPosBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lettLeftPosBox.Tag = "Offset from the left of the page"
        Me.lettLeftPosBox.Name = "lettLeftPosBox"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(6, 34)
        Me.Label20.Size = New System.Drawing.Size(80, 20)
        Me.Label20.Text = "Word"
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Name = "Label20"
        '
        'greetCk
        '
        Me.greetCk.Location = New System.Drawing.Point(6, 6)
        Me.greetCk.Size = New System.Drawing.Size(200, 20)
        Me.greetCk.Text = "Greeting line"
        Me.greetCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.greetCk.Tag = "Print a greeting line"
        Me.greetCk.Name = "greetCk"
        '
        'landscapeCk
        '
        Me.landscapeCk.Location = New System.Drawing.Point(95, 70)
        Me.landscapeCk.Size = New System.Drawing.Size(150, 20)
        Me.landscapeCk.Text = "Landscape"
        Me.landscapeCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.landscapeCk.Tag = "Print the letters landscape"
        Me.landscapeCk.Name = "landscapeCk"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.lettExitBut)
        Me.Panel4.Controls.Add(Me.saveBut)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.letterPrnBut)
        Me.Panel4.Location = New System.Drawing.Point(10, 352)
        Me.Panel4.Size = New System.Drawing.Size(495, 68)
        Me.Panel4.Name = "Panel4"
        '
        'greetingPanel
        '
        Me.greetingPanel.Controls.Add(Me.greetCk)
        Me.greetingPanel.Controls.Add(Me.Label20)
        Me.greetingPanel.Controls.Add(Me.greetwordBox)
        Me.greetingPanel.Controls.Add(Me.Label21)
        Me.greetingPanel.Controls.Add(Me.greetnameBox)
        Me.greetingPanel.Controls.Add(Me.Label22)
        Me.greetingPanel.Location = New System.Drawing.Point(10, 130)
        Me.greetingPanel.Size = New System.Drawing.Size(495, 90)
        Me.greetingPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.greetingPanel.Name = "greetingPanel"
        '
        'fontTextBox
        '
        Me.fontTextBox.Location = New System.Drawing.Point(95, 38)
        Me.fontTextBox.Size = New System.Drawing.Size(300, 24)
        Me.fontTextBox.Text = "Arial"
        Me.fontTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fontTextBox.BackColor = System.Drawing.Color.White
        Me.fontTextBox.Name = "fontTextBox"
        '
        'fontbut
        '
        Me.fontbut.Location = New System.Drawing.Point(405, 36)
        Me.fontbut.Size = New System.Drawing.Size(100, 28)
        Me.fontbut.Text = "&Font"
        Me.fontbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fontbut.Tag = "Choose the letter font"
        Me.fontbut.Name = "fontbut"
        '
        'pointPanel
        '
        Me.pointPanel.Controls.Add(Me.showpointsCk)
        Me.pointPanel.Controls.Add(Me.Label25)
        Me.pointPanel.Controls.Add(Me.PointsOverBox)
        Me.pointPanel.Controls.Add(Me.Label23)
        Me.pointPanel.Controls.Add(Me.PerdollarBox)
        Me.pointPanel.Controls.Add(Me.Label26)
        Me.pointPanel.Controls.Add(Me.PointMessBox)
        Me.pointPanel.Location = New System.Drawing.Point(10, 228)
        Me.pointPanel.Size = New System.Drawing.Size(495, 110)
        Me.pointPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pointPanel.Name = "pointPanel"
        '
        'PerdollarBox
        '
        Me.PerdollarBox.Location = New System.Drawing.Point(345, 32)
        Me.PerdollarBox.Size = New System.Drawing.Size(80, 23)
        Me.PerdollarBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PerdollarBox.Tag = "Points worth one dollar"
        Me.PerdollarBox.Name = "PerdollarBox"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(220, 34)
        Me.Label23.Size = New System.Drawing.Size(120, 20)
        Me.Label23.Text = "Points per $"
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Name = "Label23"
        '
        'PointsOverBox
        '
        Me.PointsOverBox.Location = New System.Drawing.Point(130, 32)
        Me.PointsOverBox.Size = New System.Drawing.Size(80, 23)
        Me.PointsOverBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PointsOverBox.Tag = "Only contacts with at least these points"
        Me.PointsOverBox.Name = "PointsOverBox"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(6, 34)
        Me.Label25.Size = New System.Drawing.Size(120, 20)
        Me.Label25.Text = "Points over"
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Name = "Label25"
        '
        'showpointsCk
        '
        Me.showpointsCk.Location = New System.Drawing.Point(6, 6)
        Me.showpointsCk.Size = New System.Drawing.Size(200, 20)
        Me.showpointsCk.Text = "Points message"
        Me.showpointsCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.showpointsCk.Tag = "Print the points message"
        Me.showpointsCk.Name = "showpointsCk"
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(290, 0)
        Me.Panel5.Size = New System.Drawing.Size(2, 66)
        Me.Panel5.Name = "Panel5"
        '
        'PointMessBox
        '
        Me.PointMessBox.Location = New System.Drawing.Point(90, 62)
        Me.PointMessBox.Size = New System.Drawing.Size(395, 23)
        Me.PointMessBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PointMessBox.Tag = "Printed before the points and their value"
        Me.PointMessBox.Name = "PointMessBox"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(6, 64)
        Me.Label26.Size = New System.Drawing.Size(80, 20)
        Me.Label26.Text = "Message"
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Name = "Label26"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(10, 345)
        Me.Label24.Size = New System.Drawing.Size(495, 2)
        Me.Label24.Text = ""
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Name = "Label24"
        '
        'addIconpic
        '
        Me.addIconpic.Location = New System.Drawing.Point(640, 5)
        Me.addIconpic.Size = New System.Drawing.Size(32, 32)
        Me.addIconpic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.addIconpic.Name = "addIconpic"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(675, 5)
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.Name = "PictureBox1"
        '
        'ImExportBut
        '
        Me.ImExportBut.Location = New System.Drawing.Point(929, 6)
        Me.ImExportBut.Size = New System.Drawing.Size(68, 68)
        Me.ImExportBut.Text = "Imp/Exp&ort"
        Me.ImExportBut.Tag = "Imp/Export"
        Me.ImExportBut.BackColor = System.Drawing.Color.LightGray
        Me.ImExportBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ImExportBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImExportBut.Name = "ImExportBut"
        '
        'PartfindBut
        '
        Me.PartfindBut.Location = New System.Drawing.Point(361, 6)
        Me.PartfindBut.Size = New System.Drawing.Size(68, 68)
        Me.PartfindBut.Text = "&Item Find"
        Me.PartfindBut.Tag = "Item Find"
        Me.PartfindBut.BackColor = System.Drawing.Color.LightGray
        Me.PartfindBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PartfindBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartfindBut.Name = "PartfindBut"
        '
        'exportPanel
        '
        Me.exportPanel.Controls.Add(Me.Label39)
        Me.exportPanel.Controls.Add(Me.Label40)
        Me.exportPanel.Controls.Add(Me.filebox)
        Me.exportPanel.Controls.Add(Me.browseBut)
        Me.exportPanel.Controls.Add(Me.headck)
        Me.exportPanel.Controls.Add(Me.Label41)
        Me.exportPanel.Controls.Add(Me.TabOpt)
        Me.exportPanel.Controls.Add(Me.commaOpt)
        Me.exportPanel.Controls.Add(Me.Label42)
        Me.exportPanel.Controls.Add(Me.Label43)
        Me.exportPanel.Controls.Add(Me.Label44)
        Me.exportPanel.Controls.Add(Me.Label45)
        Me.exportPanel.Controls.Add(Me.Label46)
        Me.exportPanel.Controls.Add(Me.importExitBut)
        Me.exportPanel.Controls.Add(Me.doExportBut)
        Me.exportPanel.Location = New System.Drawing.Point(260, 150)
        Me.exportPanel.Size = New System.Drawing.Size(480, 260)
        Me.exportPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.exportPanel.BackColor = System.Drawing.Color.LightGray
        Me.exportPanel.Visible = False
        Me.exportPanel.Name = "exportPanel"
        '
        'headck
        '
        Me.headck.Location = New System.Drawing.Point(75, 74)
        Me.headck.Size = New System.Drawing.Size(200, 20)
        Me.headck.Text = "Header line"
        Me.headck.Checked = True
        Me.headck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.headck.Tag = "First line holds the field names"
        Me.headck.Name = "headck"
        '
        'TabOpt
        '
        Me.TabOpt.Location = New System.Drawing.Point(75, 100)
        Me.TabOpt.Size = New System.Drawing.Size(80, 20)
        Me.TabOpt.Text = "Tab"
        Me.TabOpt.Checked = True
        Me.TabOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabOpt.Tag = "Fields split by tabs"
        Me.TabOpt.Name = "TabOpt"
        '
        'commaOpt
        '
        Me.commaOpt.Location = New System.Drawing.Point(165, 100)
        Me.commaOpt.Size = New System.Drawing.Size(80, 20)
        Me.commaOpt.Text = "Comma"
        Me.commaOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.commaOpt.Tag = "Fields split by commas"
        Me.commaOpt.Name = "commaOpt"
        '
        'browseBut
        '
        Me.browseBut.Location = New System.Drawing.Point(385, 38)
        Me.browseBut.Size = New System.Drawing.Size(80, 28)
        Me.browseBut.Text = "&Browse"
        Me.browseBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.browseBut.Tag = "Choose the file"
        Me.browseBut.Name = "browseBut"
        '
        'filebox
        '
        Me.filebox.Location = New System.Drawing.Point(75, 40)
        Me.filebox.Size = New System.Drawing.Size(300, 23)
        Me.filebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.filebox.Tag = "The file to write"
        Me.filebox.Name = "filebox"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(10, 42)
        Me.Label40.Size = New System.Drawing.Size(60, 20)
        Me.Label40.Text = "File"
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Name = "Label40"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(10, 102)
        Me.Label41.Size = New System.Drawing.Size(60, 20)
        Me.Label41.Text = "Split by"
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Name = "Label41"
        '
        'doExportBut
        '
        Me.doExportBut.Location = New System.Drawing.Point(385, 188)
        Me.doExportBut.Size = New System.Drawing.Size(80, 60)
        Me.doExportBut.Text = "&Export"
        Me.doExportBut.BackColor = System.Drawing.Color.LightGray
        Me.doExportBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.doExportBut.Name = "doExportBut"
        '
        'importExitBut
        '
        Me.importExitBut.Location = New System.Drawing.Point(10, 188)
        Me.importExitBut.Size = New System.Drawing.Size(80, 60)
        Me.importExitBut.Text = "E&xit"
        Me.importExitBut.BackColor = System.Drawing.Color.LightGray
        Me.importExitBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.importExitBut.Name = "importExitBut"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(10, 128)
        Me.Label42.Size = New System.Drawing.Size(450, 18)
        Me.Label42.Text = "Number, name, first, contact, address, city, postcode,"
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Name = "Label42"
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(10, 146)
        Me.Label43.Size = New System.Drawing.Size(450, 18)
        Me.Label43.Text = "phone, mobile, fax, e-mail, code and spare, one line each."
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Name = "Label43"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(10, 164)
        Me.Label44.Size = New System.Drawing.Size(450, 18)
        Me.Label44.Text = "The selected contacts, or all listed when one is selected."
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Name = "Label44"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(10, 182)
        Me.Label45.Size = New System.Drawing.Size(450, 2)
        Me.Label45.Text = ""
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Name = "Label45"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(10, 230)
        Me.Label46.Size = New System.Drawing.Size(200, 18)
        Me.Label46.Text = ""
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Name = "Label46"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(10, 8)
        Me.Label39.Size = New System.Drawing.Size(450, 22)
        Me.Label39.Text = "Export the listed contacts"
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Name = "Label39"
        '
        'custnumcol
        '
        Me.custnumcol.Text = "No."
        Me.custnumcol.Width = 50
        '
        'Namecol
        '
        Me.Namecol.Text = "Name"
        Me.Namecol.Width = 200
        '
        'ContactCol
        '
        Me.ContactCol.Text = "Contact"
        Me.ContactCol.Width = 110
        '
        'Add1Col
        '
        Me.Add1Col.Text = "Address"
        Me.Add1Col.Width = 200
        '
        'Add2Col
        '
        Me.Add2Col.Text = "Second Address"
        Me.Add2Col.Width = 150
        '
        'Emailcol
        '
        Me.Emailcol.Text = "Email"
        Me.Emailcol.Width = 150
        '
        'BalCol
        '
        Me.BalCol.Text = "Points"
        Me.BalCol.Width = 60
        '
        'Ratecol
        '
        Me.Ratecol.Text = "Rate"
        Me.Ratecol.Width = 40
        '
        'termCol
        '
        Me.termCol.Text = "Terms"
        Me.termCol.Width = 45
        '
        'araynumCol
        '
        Me.araynumCol.Text = "Row"
        Me.araynumCol.Width = 45
        '
        'invcol
        '
        Me.invcol.Text = "Count"
        Me.invcol.Width = 50
        '
        'Timer1
        '
        Me.Timer1.Interval = 300
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.Filter = "Text (*.txt *.csv)|*.txt;*.csv|All files (*.*)|*.*"
        '
        'custForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1013, 707)
        Me.Controls.Add(Me.LoadingLabel)
        Me.Controls.Add(Me.openSBarBut)
        Me.Controls.Add(Me.findPanel)
        Me.Controls.Add(Me.partfindPanel)
        Me.Controls.Add(Me.newIvPanel)
        Me.Controls.Add(Me.letterPanel)
        Me.Controls.Add(Me.exportPanel)
        Me.Controls.Add(Me.notePanel)
        Me.Controls.Add(Me.custlist)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.scrollPanel)
        Me.Controls.Add(Me.totalPanel)
        Me.Controls.Add(Me.listPanel)
        Me.Controls.Add(Me.toppanel)
        Me.Controls.Add(Me.botpanel)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "custForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Phone Book"
        Me.toppanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.botpanel.ResumeLayout(False)
        Me.totalPanel.ResumeLayout(False)
        Me.listPanel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.findPanel.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.partfindPanel.ResumeLayout(False)
        Me.newIvPanel.ResumeLayout(False)
        Me.letterPanel.ResumeLayout(False)
        Me.greetingPanel.ResumeLayout(False)
        Me.pointPanel.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.exportPanel.ResumeLayout(False)
        Me.notePanel.ResumeLayout(False)
        Me.scrollPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
