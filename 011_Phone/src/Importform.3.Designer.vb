Partial Class Importform
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Importform))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.mainPanel = New System.Windows.Forms.Panel()
        Me.UndoButton = New System.Windows.Forms.Button()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.NoteRecBox4 = New System.Windows.Forms.TextBox()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.NoteRecBox3 = New System.Windows.Forms.TextBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.NoteRecBox2 = New System.Windows.Forms.TextBox()
        Me.DiscountDfBox = New System.Windows.Forms.TextBox()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.DiscountRecBox = New System.Windows.Forms.TextBox()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.LinkActRecBox = New System.Windows.Forms.TextBox()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.recordPanel = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.countbox = New System.Windows.Forms.Label()
        Me.AgeDfBox = New System.Windows.Forms.TextBox()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.AgeRecBox = New System.Windows.Forms.TextBox()
        Me.fieldsList = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Add2Opt = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.FieldsBox = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.FromFileBox = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.AddSupplierOpt = New System.Windows.Forms.RadioButton()
        Me.AddcustomerOpt = New System.Windows.Forms.RadioButton()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.FindBut = New System.Windows.Forms.Button()
        Me.loadListBut = New System.Windows.Forms.Button()
        Me.bwNameBox = New System.Windows.Forms.TextBox()
        Me.BrowseBut = New System.Windows.Forms.Button()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TabOpt = New System.Windows.Forms.RadioButton()
        Me.commaOpt = New System.Windows.Forms.RadioButton()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.noFileLabel = New System.Windows.Forms.Label()
        Me.CrCk = New System.Windows.Forms.CheckBox()
        Me.Add1Opt = New System.Windows.Forms.RadioButton()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.City2RecBox2 = New System.Windows.Forms.TextBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.City1RecBox2 = New System.Windows.Forms.TextBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.KeepPointsDfBox = New System.Windows.Forms.TextBox()
        Me.memoDfBox = New System.Windows.Forms.TextBox()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.ServiceDfBox = New System.Windows.Forms.TextBox()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.SpareDfBox = New System.Windows.Forms.TextBox()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.codeDfBox = New System.Windows.Forms.TextBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.TermDfBox = New System.Windows.Forms.TextBox()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Add1RecBox = New System.Windows.Forms.TextBox()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.City2RecBox = New System.Windows.Forms.TextBox()
        Me.ServiceRecBox = New System.Windows.Forms.TextBox()
        Me.KeepPointsRecBox = New System.Windows.Forms.TextBox()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.memoRecBox = New System.Windows.Forms.TextBox()
        Me.FaxRecBox = New System.Windows.Forms.TextBox()
        Me.NoteRecBox1 = New System.Windows.Forms.TextBox()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.AbnRecbox = New System.Windows.Forms.TextBox()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.LastInvRecBox = New System.Windows.Forms.TextBox()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.PhRecBox = New System.Windows.Forms.TextBox()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Post2RecBox = New System.Windows.Forms.TextBox()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.ImportBut = New System.Windows.Forms.Button()
        Me.MobRecBox = New System.Windows.Forms.TextBox()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.SpareRecBox = New System.Windows.Forms.TextBox()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.codeRecBox = New System.Windows.Forms.TextBox()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.TermRecBox = New System.Windows.Forms.TextBox()
        Me.savebut = New System.Windows.Forms.Button()
        Me.EmailRecBox = New System.Windows.Forms.TextBox()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.contactRecBox = New System.Windows.Forms.TextBox()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.post1RecBox = New System.Windows.Forms.TextBox()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Add2RecBox = New System.Windows.Forms.TextBox()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.City1RecBox = New System.Windows.Forms.TextBox()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.firstRecBox = New System.Windows.Forms.TextBox()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.nameRecBox = New System.Windows.Forms.TextBox()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Post2Ck = New System.Windows.Forms.CheckBox()
        Me.Post1Ck = New System.Windows.Forms.CheckBox()
        Me.botPanel = New System.Windows.Forms.Panel()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.topPanel = New System.Windows.Forms.Panel()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.topLabel = New System.Windows.Forms.Label()
        Me.FileListBox1 = New System.Windows.Forms.ListBox()
        Me.mainPanel.SuspendLayout
        Me.recordPanel.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.Panel2.SuspendLayout
        Me.botPanel.SuspendLayout
        Me.topPanel.SuspendLayout
        Me.topbutpanel.SuspendLayout
        Me.SuspendLayout
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'mainPanel
        '
        Me.mainPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(220,Byte),Integer), CType(CType(240,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.mainPanel.BackgroundImage = CType(resources.GetObject("mainPanel.BackgroundImage"),System.Drawing.Image)
        Me.mainPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mainPanel.Controls.Add(Me.UndoButton)
        Me.mainPanel.Controls.Add(Me.Label136)
        Me.mainPanel.Controls.Add(Me.NoteRecBox4)
        Me.mainPanel.Controls.Add(Me.Label135)
        Me.mainPanel.Controls.Add(Me.NoteRecBox3)
        Me.mainPanel.Controls.Add(Me.Label118)
        Me.mainPanel.Controls.Add(Me.NoteRecBox2)
        Me.mainPanel.Controls.Add(Me.DiscountDfBox)
        Me.mainPanel.Controls.Add(Me.Label146)
        Me.mainPanel.Controls.Add(Me.DiscountRecBox)
        Me.mainPanel.Controls.Add(Me.Label173)
        Me.mainPanel.Controls.Add(Me.LinkActRecBox)
        Me.mainPanel.Controls.Add(Me.Label171)
        Me.mainPanel.Controls.Add(Me.recordPanel)
        Me.mainPanel.Controls.Add(Me.AgeDfBox)
        Me.mainPanel.Controls.Add(Me.Label172)
        Me.mainPanel.Controls.Add(Me.AgeRecBox)
        Me.mainPanel.Controls.Add(Me.fieldsList)
        Me.mainPanel.Controls.Add(Me.Label114)
        Me.mainPanel.Controls.Add(Me.Label115)
        Me.mainPanel.Controls.Add(Me.Add2Opt)
        Me.mainPanel.Controls.Add(Me.Panel1)
        Me.mainPanel.Controls.Add(Me.Add1Opt)
        Me.mainPanel.Controls.Add(Me.Label117)
        Me.mainPanel.Controls.Add(Me.City2RecBox2)
        Me.mainPanel.Controls.Add(Me.Label119)
        Me.mainPanel.Controls.Add(Me.City1RecBox2)
        Me.mainPanel.Controls.Add(Me.Label124)
        Me.mainPanel.Controls.Add(Me.KeepPointsDfBox)
        Me.mainPanel.Controls.Add(Me.memoDfBox)
        Me.mainPanel.Controls.Add(Me.Label133)
        Me.mainPanel.Controls.Add(Me.ServiceDfBox)
        Me.mainPanel.Controls.Add(Me.Label139)
        Me.mainPanel.Controls.Add(Me.SpareDfBox)
        Me.mainPanel.Controls.Add(Me.Label140)
        Me.mainPanel.Controls.Add(Me.codeDfBox)
        Me.mainPanel.Controls.Add(Me.Label113)
        Me.mainPanel.Controls.Add(Me.TermDfBox)
        Me.mainPanel.Controls.Add(Me.Label142)
        Me.mainPanel.Controls.Add(Me.Add1RecBox)
        Me.mainPanel.Controls.Add(Me.Label144)
        Me.mainPanel.Controls.Add(Me.City2RecBox)
        Me.mainPanel.Controls.Add(Me.ServiceRecBox)
        Me.mainPanel.Controls.Add(Me.KeepPointsRecBox)
        Me.mainPanel.Controls.Add(Me.Label145)
        Me.mainPanel.Controls.Add(Me.memoRecBox)
        Me.mainPanel.Controls.Add(Me.FaxRecBox)
        Me.mainPanel.Controls.Add(Me.NoteRecBox1)
        Me.mainPanel.Controls.Add(Me.Label150)
        Me.mainPanel.Controls.Add(Me.AbnRecbox)
        Me.mainPanel.Controls.Add(Me.Label151)
        Me.mainPanel.Controls.Add(Me.LastInvRecBox)
        Me.mainPanel.Controls.Add(Me.Label152)
        Me.mainPanel.Controls.Add(Me.PhRecBox)
        Me.mainPanel.Controls.Add(Me.Label153)
        Me.mainPanel.Controls.Add(Me.Post2RecBox)
        Me.mainPanel.Controls.Add(Me.Label154)
        Me.mainPanel.Controls.Add(Me.ImportBut)
        Me.mainPanel.Controls.Add(Me.MobRecBox)
        Me.mainPanel.Controls.Add(Me.exitbut)
        Me.mainPanel.Controls.Add(Me.Label155)
        Me.mainPanel.Controls.Add(Me.Label156)
        Me.mainPanel.Controls.Add(Me.Label157)
        Me.mainPanel.Controls.Add(Me.SpareRecBox)
        Me.mainPanel.Controls.Add(Me.Label158)
        Me.mainPanel.Controls.Add(Me.Label159)
        Me.mainPanel.Controls.Add(Me.codeRecBox)
        Me.mainPanel.Controls.Add(Me.Label160)
        Me.mainPanel.Controls.Add(Me.Label161)
        Me.mainPanel.Controls.Add(Me.TermRecBox)
        Me.mainPanel.Controls.Add(Me.savebut)
        Me.mainPanel.Controls.Add(Me.EmailRecBox)
        Me.mainPanel.Controls.Add(Me.Label162)
        Me.mainPanel.Controls.Add(Me.contactRecBox)
        Me.mainPanel.Controls.Add(Me.Label163)
        Me.mainPanel.Controls.Add(Me.post1RecBox)
        Me.mainPanel.Controls.Add(Me.Label164)
        Me.mainPanel.Controls.Add(Me.Add2RecBox)
        Me.mainPanel.Controls.Add(Me.Label165)
        Me.mainPanel.Controls.Add(Me.City1RecBox)
        Me.mainPanel.Controls.Add(Me.Label166)
        Me.mainPanel.Controls.Add(Me.firstRecBox)
        Me.mainPanel.Controls.Add(Me.Label167)
        Me.mainPanel.Controls.Add(Me.nameRecBox)
        Me.mainPanel.Controls.Add(Me.Label168)
        Me.mainPanel.Controls.Add(Me.Label116)
        Me.mainPanel.Controls.Add(Me.Label134)
        Me.mainPanel.Controls.Add(Me.Label138)
        Me.mainPanel.Controls.Add(Me.Label141)
        Me.mainPanel.Controls.Add(Me.Post2Ck)
        Me.mainPanel.Controls.Add(Me.Post1Ck)
        Me.mainPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.mainPanel.Location = New System.Drawing.Point(0, 42)
        Me.mainPanel.Name = "mainPanel"
        Me.mainPanel.Size = New System.Drawing.Size(832, 585)
        Me.mainPanel.TabIndex = 203
        '
        'UndoButton
        '
        Me.UndoButton.BackColor = System.Drawing.Color.Transparent
        Me.UndoButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UndoButton.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.UndoButton.FlatAppearance.BorderSize = 0
        Me.UndoButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.UndoButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MintCream
        Me.UndoButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.UndoButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.UndoButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.UndoButton.Image = CType(resources.GetObject("UndoButton.Image"),System.Drawing.Image)
        Me.UndoButton.Location = New System.Drawing.Point(12, 435)
        Me.UndoButton.Name = "UndoButton"
        Me.UndoButton.Size = New System.Drawing.Size(83, 68)
        Me.UndoButton.TabIndex = 219
        Me.UndoButton.Tag = "Click to  Undo Imported contacts as per Pre-Imported state."
        Me.UndoButton.Text = "&Undo Import"
        Me.UndoButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.UndoButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.UndoButton.UseCompatibleTextRendering = true
        Me.UndoButton.UseVisualStyleBackColor = false
        '
        'Label136
        '
        Me.Label136.AutoSize = true
        Me.Label136.BackColor = System.Drawing.Color.Transparent
        Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label136.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label136.Location = New System.Drawing.Point(523, 523)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(28, 15)
        Me.Label136.TabIndex = 218
        Me.Label136.Text = "and"
        '
        'NoteRecBox4
        '
        Me.NoteRecBox4.BackColor = System.Drawing.Color.White
        Me.NoteRecBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.NoteRecBox4.Location = New System.Drawing.Point(555, 520)
        Me.NoteRecBox4.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.NoteRecBox4.MaxLength = 2
        Me.NoteRecBox4.Name = "NoteRecBox4"
        Me.NoteRecBox4.Size = New System.Drawing.Size(38, 22)
        Me.NoteRecBox4.TabIndex = 28
        Me.NoteRecBox4.Tag = "Enter the Record  number for the Notes From the List of fields.  If more than fie"& _ 
    "ld is Needed."
        Me.NoteRecBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label135
        '
        Me.Label135.AutoSize = true
        Me.Label135.BackColor = System.Drawing.Color.Transparent
        Me.Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label135.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label135.Location = New System.Drawing.Point(440, 523)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(28, 15)
        Me.Label135.TabIndex = 216
        Me.Label135.Text = "and"
        '
        'NoteRecBox3
        '
        Me.NoteRecBox3.AcceptsReturn = true
        Me.NoteRecBox3.BackColor = System.Drawing.Color.White
        Me.NoteRecBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.NoteRecBox3.Location = New System.Drawing.Point(472, 520)
        Me.NoteRecBox3.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.NoteRecBox3.MaxLength = 2
        Me.NoteRecBox3.Name = "NoteRecBox3"
        Me.NoteRecBox3.Size = New System.Drawing.Size(38, 22)
        Me.NoteRecBox3.TabIndex = 27
        Me.NoteRecBox3.Tag = "Enter the Record  number for the Notes From the List of fields.  If more than fie"& _ 
    "ld is Needed."
        Me.NoteRecBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label118
        '
        Me.Label118.AutoSize = true
        Me.Label118.BackColor = System.Drawing.Color.Transparent
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label118.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label118.Location = New System.Drawing.Point(357, 523)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(28, 15)
        Me.Label118.TabIndex = 214
        Me.Label118.Text = "and"
        '
        'NoteRecBox2
        '
        Me.NoteRecBox2.BackColor = System.Drawing.Color.White
        Me.NoteRecBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.NoteRecBox2.Location = New System.Drawing.Point(389, 520)
        Me.NoteRecBox2.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.NoteRecBox2.MaxLength = 2
        Me.NoteRecBox2.Name = "NoteRecBox2"
        Me.NoteRecBox2.Size = New System.Drawing.Size(38, 22)
        Me.NoteRecBox2.TabIndex = 26
        Me.NoteRecBox2.Tag = "Enter the Record  number for the Notes From the List of fields.  If more than fie"& _ 
    "ld is Needed."
        Me.NoteRecBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DiscountDfBox
        '
        Me.DiscountDfBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(220,Byte),Integer))
        Me.DiscountDfBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DiscountDfBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DiscountDfBox.Location = New System.Drawing.Point(550, 406)
        Me.DiscountDfBox.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.DiscountDfBox.MaxLength = 1
        Me.DiscountDfBox.Name = "DiscountDfBox"
        Me.DiscountDfBox.Size = New System.Drawing.Size(43, 22)
        Me.DiscountDfBox.TabIndex = 33
        Me.DiscountDfBox.Tag = "Enter  W for Wholesale, B for Bulk, T for Trade or R for Retail.  or C for creditor"& _ 
    "."
        Me.DiscountDfBox.Text = "R"
        Me.DiscountDfBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label146
        '
        Me.Label146.BackColor = System.Drawing.Color.Transparent
        Me.Label146.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label146.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label146.Location = New System.Drawing.Point(195, 406)
        Me.Label146.Margin = New System.Windows.Forms.Padding(3)
        Me.Label146.Name = "Label146"
        Me.Label146.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.Label146.Size = New System.Drawing.Size(116, 22)
        Me.Label146.TabIndex = 210
        Me.Label146.Tag = ""
        Me.Label146.Text = "Discount Rate"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DiscountRecBox
        '
        Me.DiscountRecBox.BackColor = System.Drawing.Color.White
        Me.DiscountRecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DiscountRecBox.Location = New System.Drawing.Point(313, 406)
        Me.DiscountRecBox.MaxLength = 2
        Me.DiscountRecBox.Name = "DiscountRecBox"
        Me.DiscountRecBox.Size = New System.Drawing.Size(38, 22)
        Me.DiscountRecBox.TabIndex = 21
        Me.DiscountRecBox.Tag = "Enter the Record  number for the Discount Rate field From the List of fields.  No"& _ 
    "te leave blank to use default box input."
        Me.DiscountRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label173
        '
        Me.Label173.BackColor = System.Drawing.Color.Transparent
        Me.Label173.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label173.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label173.Location = New System.Drawing.Point(10, 407)
        Me.Label173.Margin = New System.Windows.Forms.Padding(3)
        Me.Label173.Name = "Label173"
        Me.Label173.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label173.Size = New System.Drawing.Size(116, 22)
        Me.Label173.TabIndex = 208
        Me.Label173.Tag = ""
        Me.Label173.Text = "Link to Account"
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkActRecBox
        '
        Me.LinkActRecBox.AcceptsReturn = true
        Me.LinkActRecBox.BackColor = System.Drawing.Color.White
        Me.LinkActRecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LinkActRecBox.Location = New System.Drawing.Point(128, 407)
        Me.LinkActRecBox.MaxLength = 2
        Me.LinkActRecBox.Name = "LinkActRecBox"
        Me.LinkActRecBox.Size = New System.Drawing.Size(38, 22)
        Me.LinkActRecBox.TabIndex = 17
        Me.LinkActRecBox.Tag = "Enter the Record  number for the Linked accounts, account Number  From the List o"& _ 
    "f fields."
        Me.LinkActRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label171
        '
        Me.Label171.BackColor = System.Drawing.Color.Transparent
        Me.Label171.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label171.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label171.Location = New System.Drawing.Point(354, 382)
        Me.Label171.Margin = New System.Windows.Forms.Padding(3)
        Me.Label171.Name = "Label171"
        Me.Label171.Padding = New System.Windows.Forms.Padding(4, 3, 0, 3)
        Me.Label171.Size = New System.Drawing.Size(193, 24)
        Me.Label171.TabIndex = 206
        Me.Label171.Tag = ""
        Me.Label171.Text = " or (M)onth end or Inv (D)ate"
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'recordPanel
        '
        Me.recordPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.recordPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.recordPanel.Controls.Add(Me.Label1)
        Me.recordPanel.Controls.Add(Me.countbox)
        Me.recordPanel.Location = New System.Drawing.Point(610, 41)
        Me.recordPanel.Name = "recordPanel"
        Me.recordPanel.Size = New System.Drawing.Size(286, 68)
        Me.recordPanel.TabIndex = 191
        Me.recordPanel.Visible = false
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label1.Location = New System.Drawing.Point(55, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(169, 40)
        Me.Label1.TabIndex = 191
        Me.Label1.Text = "Contacts Copied"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'countbox
        '
        Me.countbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.countbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.countbox.Location = New System.Drawing.Point(54, 37)
        Me.countbox.Name = "countbox"
        Me.countbox.Size = New System.Drawing.Size(170, 23)
        Me.countbox.TabIndex = 189
        Me.countbox.Text = "000000"
        Me.countbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AgeDfBox
        '
        Me.AgeDfBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(220,Byte),Integer))
        Me.AgeDfBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.AgeDfBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.AgeDfBox.Location = New System.Drawing.Point(550, 382)
        Me.AgeDfBox.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.AgeDfBox.MaxLength = 1
        Me.AgeDfBox.Name = "AgeDfBox"
        Me.AgeDfBox.Size = New System.Drawing.Size(43, 22)
        Me.AgeDfBox.TabIndex = 32
        Me.AgeDfBox.Tag = "Enter M for terms form end of month or D for term form date of invoice."
        Me.AgeDfBox.Text = "D"
        Me.AgeDfBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label172
        '
        Me.Label172.BackColor = System.Drawing.Color.Transparent
        Me.Label172.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label172.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label172.Location = New System.Drawing.Point(195, 382)
        Me.Label172.Margin = New System.Windows.Forms.Padding(3)
        Me.Label172.Name = "Label172"
        Me.Label172.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.Label172.Size = New System.Drawing.Size(116, 24)
        Me.Label172.TabIndex = 204
        Me.Label172.Tag = ""
        Me.Label172.Text = "Age Terms  From"
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AgeRecBox
        '
        Me.AgeRecBox.AcceptsReturn = true
        Me.AgeRecBox.BackColor = System.Drawing.Color.White
        Me.AgeRecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.AgeRecBox.Location = New System.Drawing.Point(313, 382)
        Me.AgeRecBox.MaxLength = 2
        Me.AgeRecBox.Name = "AgeRecBox"
        Me.AgeRecBox.Size = New System.Drawing.Size(38, 22)
        Me.AgeRecBox.TabIndex = 20
        Me.AgeRecBox.Tag = "Enter the Record  number for the Terms From field From the List of fields.  Note "& _ 
    "leave blank to use default box input."
        Me.AgeRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fieldsList
        '
        Me.fieldsList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.fieldsList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.fieldsList.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.fieldsList.FullRowSelect = true
        Me.fieldsList.GridLines = true
        Me.fieldsList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.fieldsList.HideSelection = false
        Me.fieldsList.Location = New System.Drawing.Point(615, 7)
        Me.fieldsList.MultiSelect = false
        Me.fieldsList.Name = "fieldsList"
        Me.fieldsList.Size = New System.Drawing.Size(204, 543)
        Me.fieldsList.TabIndex = 41
        Me.fieldsList.Tag = "This list shows the record numbers for each field.   Note line feeds and carrage "& _ 
    "returns are shown in blue."
        Me.fieldsList.UseCompatibleStateImageBehavior = false
        Me.fieldsList.View = System.Windows.Forms.View.Details
        Me.fieldsList.VirtualMode = true
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "FIELD RECORD NUMBERS"
        Me.ColumnHeader1.Width = 200
        '
        'Label114
        '
        Me.Label114.BackColor = System.Drawing.Color.Transparent
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label114.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label114.Location = New System.Drawing.Point(429, 281)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(103, 19)
        Me.Label114.TabIndex = 202
        Me.Label114.Text = "Record Number"
        Me.Label114.UseCompatibleTextRendering = true
        '
        'Label115
        '
        Me.Label115.BackColor = System.Drawing.Color.Transparent
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label115.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label115.Location = New System.Drawing.Point(429, 202)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(103, 19)
        Me.Label115.TabIndex = 201
        Me.Label115.Text = "Record Number"
        Me.Label115.UseCompatibleTextRendering = true
        '
        'Add2Opt
        '
        Me.Add2Opt.AutoSize = true
        Me.Add2Opt.BackColor = System.Drawing.Color.Transparent
        Me.Add2Opt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Add2Opt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Add2Opt.Location = New System.Drawing.Point(362, 256)
        Me.Add2Opt.Name = "Add2Opt"
        Me.Add2Opt.Size = New System.Drawing.Size(244, 20)
        Me.Add2Opt.TabIndex = 200
        Me.Add2Opt.Tag = "Select this option to set this Address as the mailing address"
        Me.Add2Opt.Text = "Set &2nd address as Mailing address."
        Me.Add2Opt.UseVisualStyleBackColor = false
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.FieldsBox)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.FromFileBox)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.FindBut)
        Me.Panel1.Controls.Add(Me.loadListBut)
        Me.Panel1.Controls.Add(Me.bwNameBox)
        Me.Panel1.Controls.Add(Me.BrowseBut)
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Controls.Add(Me.TabOpt)
        Me.Panel1.Controls.Add(Me.commaOpt)
        Me.Panel1.Controls.Add(Me.Label39)
        Me.Panel1.Controls.Add(Me.Label170)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Controls.Add(Me.noFileLabel)
        Me.Panel1.Controls.Add(Me.CrCk)
        Me.Panel1.Location = New System.Drawing.Point(13, 7)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(591, 149)
        Me.Panel1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label2.Location = New System.Drawing.Point(373, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(214, 19)
        Me.Label2.TabIndex = 202
        Me.Label2.Tag = "If Using the Undo Button Select the list to Undo, Just like adding to the list. "
        Me.Label2.Text = "<- Also Use Options with Undo Import"
        Me.Label2.UseCompatibleTextRendering = true
        '
        'FieldsBox
        '
        Me.FieldsBox.BackColor = System.Drawing.Color.White
        Me.FieldsBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FieldsBox.HideSelection = false
        Me.FieldsBox.Location = New System.Drawing.Point(338, 22)
        Me.FieldsBox.MaxLength = 3
        Me.FieldsBox.Name = "FieldsBox"
        Me.FieldsBox.Size = New System.Drawing.Size(40, 26)
        Me.FieldsBox.TabIndex = 2
        Me.FieldsBox.Tag = "Enter the number of fields in one record.  or just put 99 in box and let the carr"& _ 
    "age returns set the fields by ticking the CR tick box."
        Me.FieldsBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FieldsBox.WordWrap = false
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label41.Location = New System.Drawing.Point(337, 4)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(125, 17)
        Me.Label41.TabIndex = 179
        Me.Label41.Text = "No. of  fields Per Part"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label41.UseCompatibleTextRendering = true
        '
        'FromFileBox
        '
        Me.FromFileBox.BackColor = System.Drawing.Color.White
        Me.FromFileBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FromFileBox.HideSelection = false
        Me.FromFileBox.Location = New System.Drawing.Point(44, 78)
        Me.FromFileBox.MaxLength = 100
        Me.FromFileBox.Name = "FromFileBox"
        Me.FromFileBox.Size = New System.Drawing.Size(449, 24)
        Me.FromFileBox.TabIndex = 1
        Me.FromFileBox.Tag = "Enter the Path and name of the csv file to be Imported. NOTE you must set the del"& _ 
    "imit options as well."
        Me.FromFileBox.Text = " "
        Me.FromFileBox.WordWrap = false
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.AddSupplierOpt)
        Me.Panel2.Controls.Add(Me.AddcustomerOpt)
        Me.Panel2.Location = New System.Drawing.Point(44, 118)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(328, 24)
        Me.Panel2.TabIndex = 3
        '
        'AddSupplierOpt
        '
        Me.AddSupplierOpt.AutoSize = true
        Me.AddSupplierOpt.BackColor = System.Drawing.Color.Transparent
        Me.AddSupplierOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.AddSupplierOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.AddSupplierOpt.Location = New System.Drawing.Point(170, 3)
        Me.AddSupplierOpt.Name = "AddSupplierOpt"
        Me.AddSupplierOpt.Size = New System.Drawing.Size(154, 20)
        Me.AddSupplierOpt.TabIndex = 8
        Me.AddSupplierOpt.Tag = "Select this option to save the names into the Supplies list."
        Me.AddSupplierOpt.Text = "Add To &Suppliers List"
        Me.AddSupplierOpt.UseVisualStyleBackColor = false
        '
        'AddcustomerOpt
        '
        Me.AddcustomerOpt.AutoSize = true
        Me.AddcustomerOpt.BackColor = System.Drawing.Color.Transparent
        Me.AddcustomerOpt.Checked = true
        Me.AddcustomerOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.AddcustomerOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.AddcustomerOpt.Location = New System.Drawing.Point(7, 2)
        Me.AddcustomerOpt.Name = "AddcustomerOpt"
        Me.AddcustomerOpt.Size = New System.Drawing.Size(154, 20)
        Me.AddcustomerOpt.TabIndex = 7
        Me.AddcustomerOpt.TabStop = true
        Me.AddcustomerOpt.Tag = "Select this option to save the names into the customer list."
        Me.AddcustomerOpt.Text = "Add To &Customer List"
        Me.AddcustomerOpt.UseVisualStyleBackColor = false
        '
        'Label44
        '
        Me.Label44.AutoSize = true
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label44.Location = New System.Drawing.Point(310, 10)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(30, 31)
        Me.Label44.TabIndex = 183
        Me.Label44.Text = "3"
        '
        'Label43
        '
        Me.Label43.AutoSize = true
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label43.Location = New System.Drawing.Point(9, 61)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(30, 31)
        Me.Label43.TabIndex = 182
        Me.Label43.Text = "2"
        '
        'Label42
        '
        Me.Label42.AutoSize = true
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label42.Location = New System.Drawing.Point(9, 9)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(30, 31)
        Me.Label42.TabIndex = 181
        Me.Label42.Text = "1"
        '
        'FindBut
        '
        Me.FindBut.BackColor = System.Drawing.Color.Transparent
        Me.FindBut.BackgroundImage = CType(resources.GetObject("FindBut.BackgroundImage"),System.Drawing.Image)
        Me.FindBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FindBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.FindBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.FindBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MintCream
        Me.FindBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FindBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FindBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.FindBut.Location = New System.Drawing.Point(226, 22)
        Me.FindBut.Name = "FindBut"
        Me.FindBut.Size = New System.Drawing.Size(78, 25)
        Me.FindBut.TabIndex = 4
        Me.FindBut.Tag = "Click to Load old setups.     NOTE  the name of the file can be changed after an "& _ 
    "old setup has been loaded to save as a different file name. "
        Me.FindBut.Text = "&Load Old"
        Me.FindBut.UseCompatibleTextRendering = true
        Me.FindBut.UseVisualStyleBackColor = false
        '
        'loadListBut
        '
        Me.loadListBut.BackColor = System.Drawing.Color.Transparent
        Me.loadListBut.BackgroundImage = CType(resources.GetObject("loadListBut.BackgroundImage"),System.Drawing.Image)
        Me.loadListBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.loadListBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.loadListBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.loadListBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MintCream
        Me.loadListBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.loadListBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.loadListBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.loadListBut.Location = New System.Drawing.Point(496, 8)
        Me.loadListBut.Name = "loadListBut"
        Me.loadListBut.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.loadListBut.Size = New System.Drawing.Size(80, 40)
        Me.loadListBut.TabIndex = 4
        Me.loadListBut.Tag = "Click to load the list to the right with field numbers and field text."
        Me.loadListBut.Text = "Load &Field Number list"
        Me.loadListBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.loadListBut.UseCompatibleTextRendering = true
        Me.loadListBut.UseVisualStyleBackColor = false
        '
        'bwNameBox
        '
        Me.bwNameBox.BackColor = System.Drawing.Color.White
        Me.bwNameBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bwNameBox.HideSelection = false
        Me.bwNameBox.Location = New System.Drawing.Point(44, 22)
        Me.bwNameBox.MaxLength = 8
        Me.bwNameBox.Name = "bwNameBox"
        Me.bwNameBox.Size = New System.Drawing.Size(180, 26)
        Me.bwNameBox.TabIndex = 0
        Me.bwNameBox.Tag = "Enter Name for the Conversion file,  The setups will save to this name.  OR Load "& _ 
    "an old Setup file.   NOTE  name of file can be changed. "
        Me.bwNameBox.WordWrap = false
        '
        'BrowseBut
        '
        Me.BrowseBut.BackColor = System.Drawing.Color.Transparent
        Me.BrowseBut.BackgroundImage = CType(resources.GetObject("BrowseBut.BackgroundImage"),System.Drawing.Image)
        Me.BrowseBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BrowseBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.BrowseBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.BrowseBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MintCream
        Me.BrowseBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BrowseBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.BrowseBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.BrowseBut.Location = New System.Drawing.Point(496, 78)
        Me.BrowseBut.Name = "BrowseBut"
        Me.BrowseBut.Size = New System.Drawing.Size(80, 24)
        Me.BrowseBut.TabIndex = 5
        Me.BrowseBut.Tag = "Click to Find the file to import."
        Me.BrowseBut.Text = "&Browse"
        Me.BrowseBut.UseCompatibleTextRendering = true
        Me.BrowseBut.UseVisualStyleBackColor = false
        '
        'Label45
        '
        Me.Label45.AutoSize = true
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label45.Location = New System.Drawing.Point(465, 10)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(30, 31)
        Me.Label45.TabIndex = 182
        Me.Label45.Text = "4"
        '
        'TabOpt
        '
        Me.TabOpt.AutoSize = true
        Me.TabOpt.BackColor = System.Drawing.Color.Transparent
        Me.TabOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TabOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.TabOpt.Location = New System.Drawing.Point(384, 58)
        Me.TabOpt.Name = "TabOpt"
        Me.TabOpt.Size = New System.Drawing.Size(109, 20)
        Me.TabOpt.TabIndex = 7
        Me.TabOpt.Tag = "Select this option if each field is separated with a Tab."
        Me.TabOpt.Text = "&Tab delimited"
        Me.TabOpt.UseVisualStyleBackColor = false
        '
        'commaOpt
        '
        Me.commaOpt.AutoSize = true
        Me.commaOpt.BackColor = System.Drawing.Color.Transparent
        Me.commaOpt.Checked = true
        Me.commaOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.commaOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.commaOpt.Location = New System.Drawing.Point(250, 58)
        Me.commaOpt.Name = "commaOpt"
        Me.commaOpt.Size = New System.Drawing.Size(140, 20)
        Me.commaOpt.TabIndex = 6
        Me.commaOpt.TabStop = true
        Me.commaOpt.Tag = "Select this option if each field is separated with a comma."
        Me.commaOpt.Text = "Co&mma delimited   "
        Me.commaOpt.UseVisualStyleBackColor = false
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label39.Location = New System.Drawing.Point(46, 58)
        Me.Label39.Name = "Label39"
        Me.Label39.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Label39.Size = New System.Drawing.Size(231, 19)
        Me.Label39.TabIndex = 5
        Me.Label39.Text = "Path && &Name of file to be Imported."
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label170
        '
        Me.Label170.AutoSize = true
        Me.Label170.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label170.Location = New System.Drawing.Point(10, 113)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(30, 31)
        Me.Label170.TabIndex = 185
        Me.Label170.Text = "5"
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label40.Location = New System.Drawing.Point(45, 4)
        Me.Label40.Name = "Label40"
        Me.Label40.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Label40.Size = New System.Drawing.Size(259, 17)
        Me.Label40.TabIndex = 176
        Me.Label40.Text = "Give a name to save Conversion Setups too ."
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'noFileLabel
        '
        Me.noFileLabel.AutoSize = true
        Me.noFileLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.noFileLabel.ForeColor = System.Drawing.Color.Red
        Me.noFileLabel.Location = New System.Drawing.Point(104, 102)
        Me.noFileLabel.Name = "noFileLabel"
        Me.noFileLabel.Size = New System.Drawing.Size(293, 13)
        Me.noFileLabel.TabIndex = 185
        Me.noFileLabel.Text = "********** FILE NOT FOUND  OR LOADED *********"
        '
        'CrCk
        '
        Me.CrCk.BackColor = System.Drawing.Color.Transparent
        Me.CrCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CrCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.CrCk.Location = New System.Drawing.Point(385, 27)
        Me.CrCk.Name = "CrCk"
        Me.CrCk.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.CrCk.Size = New System.Drawing.Size(83, 20)
        Me.CrCk.TabIndex = 198
        Me.CrCk.TabStop = false
        Me.CrCk.Tag = "No need to set Fields just use the Carrage Return.  Note fields will preset to 99 "& _ 
    "if ticked and the file being imported must have Carrage Returns.  "
        Me.CrCk.Text = "Use C&R"
        Me.CrCk.UseVisualStyleBackColor = false
        '
        'Add1Opt
        '
        Me.Add1Opt.AutoSize = true
        Me.Add1Opt.BackColor = System.Drawing.Color.Transparent
        Me.Add1Opt.Checked = true
        Me.Add1Opt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Add1Opt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Add1Opt.Location = New System.Drawing.Point(362, 177)
        Me.Add1Opt.Name = "Add1Opt"
        Me.Add1Opt.Size = New System.Drawing.Size(239, 20)
        Me.Add1Opt.TabIndex = 199
        Me.Add1Opt.TabStop = true
        Me.Add1Opt.Tag = "Select this option to set this Address as the mailing address"
        Me.Add1Opt.Text = "Set &1st address as Mailing address."
        Me.Add1Opt.UseVisualStyleBackColor = false
        '
        'Label117
        '
        Me.Label117.AutoSize = true
        Me.Label117.BackColor = System.Drawing.Color.Transparent
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label117.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label117.Location = New System.Drawing.Point(354, 281)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(28, 15)
        Me.Label117.TabIndex = 196
        Me.Label117.Text = "and"
        '
        'City2RecBox2
        '
        Me.City2RecBox2.BackColor = System.Drawing.Color.White
        Me.City2RecBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.City2RecBox2.Location = New System.Drawing.Point(386, 278)
        Me.City2RecBox2.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.City2RecBox2.MaxLength = 2
        Me.City2RecBox2.Name = "City2RecBox2"
        Me.City2RecBox2.Size = New System.Drawing.Size(38, 22)
        Me.City2RecBox2.TabIndex = 9
        Me.City2RecBox2.Tag = "Enter the Record  number if more of the Address is in a differant field From the "& _ 
    "List of fields."
        Me.City2RecBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label119
        '
        Me.Label119.AutoSize = true
        Me.Label119.BackColor = System.Drawing.Color.Transparent
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label119.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label119.Location = New System.Drawing.Point(354, 202)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(28, 15)
        Me.Label119.TabIndex = 193
        Me.Label119.Text = "and"
        '
        'City1RecBox2
        '
        Me.City1RecBox2.BackColor = System.Drawing.Color.White
        Me.City1RecBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.City1RecBox2.Location = New System.Drawing.Point(386, 199)
        Me.City1RecBox2.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.City1RecBox2.MaxLength = 2
        Me.City1RecBox2.Name = "City1RecBox2"
        Me.City1RecBox2.Size = New System.Drawing.Size(38, 22)
        Me.City1RecBox2.TabIndex = 5
        Me.City1RecBox2.Tag = "Enter the Record  number if more of the Address is in a differant field From the "& _ 
    "List of fields."
        Me.City1RecBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label124
        '
        Me.Label124.BackColor = System.Drawing.Color.Transparent
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label124.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label124.Location = New System.Drawing.Point(354, 333)
        Me.Label124.Margin = New System.Windows.Forms.Padding(3)
        Me.Label124.Name = "Label124"
        Me.Label124.Padding = New System.Windows.Forms.Padding(4, 3, 0, 3)
        Me.Label124.Size = New System.Drawing.Size(193, 25)
        Me.Label124.TabIndex = 177
        Me.Label124.Tag = ""
        Me.Label124.Text = " or    Default   1=Yes  or  0=No"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeepPointsDfBox
        '
        Me.KeepPointsDfBox.AcceptsReturn = true
        Me.KeepPointsDfBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(220,Byte),Integer))
        Me.KeepPointsDfBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.KeepPointsDfBox.Location = New System.Drawing.Point(550, 334)
        Me.KeepPointsDfBox.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.KeepPointsDfBox.MaxLength = 1
        Me.KeepPointsDfBox.Name = "KeepPointsDfBox"
        Me.KeepPointsDfBox.Size = New System.Drawing.Size(43, 22)
        Me.KeepPointsDfBox.TabIndex = 30
        Me.KeepPointsDfBox.Tag = "Type 1 to keep points  or 0 to not keep points.  NOTE for customers only."
        Me.KeepPointsDfBox.Text = "0"
        Me.KeepPointsDfBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'memoDfBox
        '
        Me.memoDfBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(220,Byte),Integer))
        Me.memoDfBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.memoDfBox.HideSelection = false
        Me.memoDfBox.Location = New System.Drawing.Point(481, 556)
        Me.memoDfBox.MaxLength = 256
        Me.memoDfBox.Name = "memoDfBox"
        Me.memoDfBox.Size = New System.Drawing.Size(339, 21)
        Me.memoDfBox.TabIndex = 37
        Me.memoDfBox.Tag = "Enter a Memo for this contact  in 255 letters or less."
        Me.memoDfBox.Text = " "
        Me.memoDfBox.WordWrap = false
        '
        'Label133
        '
        Me.Label133.BackColor = System.Drawing.Color.Transparent
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label133.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label133.Location = New System.Drawing.Point(354, 555)
        Me.Label133.Margin = New System.Windows.Forms.Padding(3)
        Me.Label133.Name = "Label133"
        Me.Label133.Padding = New System.Windows.Forms.Padding(4, 3, 0, 3)
        Me.Label133.Size = New System.Drawing.Size(123, 22)
        Me.Label133.TabIndex = 170
        Me.Label133.Tag = ""
        Me.Label133.Text = " or    Default  Memo"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ServiceDfBox
        '
        Me.ServiceDfBox.AcceptsReturn = true
        Me.ServiceDfBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(220,Byte),Integer))
        Me.ServiceDfBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ServiceDfBox.Location = New System.Drawing.Point(550, 437)
        Me.ServiceDfBox.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.ServiceDfBox.MaxLength = 3
        Me.ServiceDfBox.Name = "ServiceDfBox"
        Me.ServiceDfBox.Size = New System.Drawing.Size(43, 22)
        Me.ServiceDfBox.TabIndex = 34
        Me.ServiceDfBox.Tag = "Enter the number of days to the next service."
        Me.ServiceDfBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label139
        '
        Me.Label139.BackColor = System.Drawing.Color.Transparent
        Me.Label139.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label139.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label139.Location = New System.Drawing.Point(354, 485)
        Me.Label139.Margin = New System.Windows.Forms.Padding(3)
        Me.Label139.Name = "Label139"
        Me.Label139.Padding = New System.Windows.Forms.Padding(4, 3, 0, 3)
        Me.Label139.Size = New System.Drawing.Size(123, 24)
        Me.Label139.TabIndex = 162
        Me.Label139.Tag = ""
        Me.Label139.Text = " or    Default   Text"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SpareDfBox
        '
        Me.SpareDfBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(220,Byte),Integer))
        Me.SpareDfBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SpareDfBox.Location = New System.Drawing.Point(480, 485)
        Me.SpareDfBox.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.SpareDfBox.MaxLength = 16
        Me.SpareDfBox.Name = "SpareDfBox"
        Me.SpareDfBox.Size = New System.Drawing.Size(113, 22)
        Me.SpareDfBox.TabIndex = 36
        Me.SpareDfBox.Tag = "Enter the Normally Held stock amount."
        '
        'Label140
        '
        Me.Label140.BackColor = System.Drawing.Color.Transparent
        Me.Label140.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label140.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label140.Location = New System.Drawing.Point(354, 459)
        Me.Label140.Margin = New System.Windows.Forms.Padding(3)
        Me.Label140.Name = "Label140"
        Me.Label140.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label140.Size = New System.Drawing.Size(123, 26)
        Me.Label140.TabIndex = 161
        Me.Label140.Tag = ""
        Me.Label140.Text = " or    Default   Text"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'codeDfBox
        '
        Me.codeDfBox.AcceptsReturn = true
        Me.codeDfBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(220,Byte),Integer))
        Me.codeDfBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.codeDfBox.Location = New System.Drawing.Point(480, 461)
        Me.codeDfBox.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.codeDfBox.MaxLength = 16
        Me.codeDfBox.Name = "codeDfBox"
        Me.codeDfBox.Size = New System.Drawing.Size(113, 22)
        Me.codeDfBox.TabIndex = 35
        Me.codeDfBox.Tag = "Enter the Per Pack Quantity."
        '
        'Label113
        '
        Me.Label113.BackColor = System.Drawing.Color.Transparent
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label113.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label113.Location = New System.Drawing.Point(354, 358)
        Me.Label113.Margin = New System.Windows.Forms.Padding(3)
        Me.Label113.Name = "Label113"
        Me.Label113.Padding = New System.Windows.Forms.Padding(4, 3, 0, 3)
        Me.Label113.Size = New System.Drawing.Size(193, 24)
        Me.Label113.TabIndex = 160
        Me.Label113.Tag = ""
        Me.Label113.Text = " or    Default   Terms  5 to 90"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TermDfBox
        '
        Me.TermDfBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(220,Byte),Integer))
        Me.TermDfBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TermDfBox.Location = New System.Drawing.Point(550, 358)
        Me.TermDfBox.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.TermDfBox.MaxLength = 3
        Me.TermDfBox.Name = "TermDfBox"
        Me.TermDfBox.Size = New System.Drawing.Size(43, 22)
        Me.TermDfBox.TabIndex = 31
        Me.TermDfBox.Tag = "Enter Term in days to pay."
        Me.TermDfBox.Text = "5"
        Me.TermDfBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label142
        '
        Me.Label142.BackColor = System.Drawing.Color.LimeGreen
        Me.Label142.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label142.ForeColor = System.Drawing.Color.White
        Me.Label142.Location = New System.Drawing.Point(195, 175)
        Me.Label142.Margin = New System.Windows.Forms.Padding(3)
        Me.Label142.Name = "Label142"
        Me.Label142.Padding = New System.Windows.Forms.Padding(4, 3, 0, 3)
        Me.Label142.Size = New System.Drawing.Size(116, 24)
        Me.Label142.TabIndex = 148
        Me.Label142.Tag = ""
        Me.Label142.Text = "Main  Address"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Add1RecBox
        '
        Me.Add1RecBox.AcceptsReturn = true
        Me.Add1RecBox.BackColor = System.Drawing.Color.White
        Me.Add1RecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Add1RecBox.Location = New System.Drawing.Point(313, 175)
        Me.Add1RecBox.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.Add1RecBox.MaxLength = 2
        Me.Add1RecBox.Name = "Add1RecBox"
        Me.Add1RecBox.Size = New System.Drawing.Size(38, 22)
        Me.Add1RecBox.TabIndex = 3
        Me.Add1RecBox.Tag = "Enter the Record  number for the Address From the List of fields."
        Me.Add1RecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label144
        '
        Me.Label144.BackColor = System.Drawing.Color.OrangeRed
        Me.Label144.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label144.ForeColor = System.Drawing.Color.White
        Me.Label144.Location = New System.Drawing.Point(195, 279)
        Me.Label144.Margin = New System.Windows.Forms.Padding(3)
        Me.Label144.Name = "Label144"
        Me.Label144.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.Label144.Size = New System.Drawing.Size(116, 25)
        Me.Label144.TabIndex = 143
        Me.Label144.Tag = ""
        Me.Label144.Text = "City & State"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label144.UseMnemonic = false
        '
        'City2RecBox
        '
        Me.City2RecBox.AcceptsReturn = true
        Me.City2RecBox.BackColor = System.Drawing.Color.White
        Me.City2RecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.City2RecBox.Location = New System.Drawing.Point(313, 279)
        Me.City2RecBox.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.City2RecBox.MaxLength = 2
        Me.City2RecBox.Name = "City2RecBox"
        Me.City2RecBox.Size = New System.Drawing.Size(38, 22)
        Me.City2RecBox.TabIndex = 8
        Me.City2RecBox.Tag = "Enter the Record  number for the City and state From the List of fields. "
        Me.City2RecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ServiceRecBox
        '
        Me.ServiceRecBox.BackColor = System.Drawing.Color.White
        Me.ServiceRecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ServiceRecBox.Location = New System.Drawing.Point(313, 437)
        Me.ServiceRecBox.MaxLength = 2
        Me.ServiceRecBox.Name = "ServiceRecBox"
        Me.ServiceRecBox.Size = New System.Drawing.Size(38, 22)
        Me.ServiceRecBox.TabIndex = 22
        Me.ServiceRecBox.Tag = "Enter the Record  number for the Next Services From the List of fields.  Note lea"& _ 
    "ve blank to use default box input."
        Me.ServiceRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KeepPointsRecBox
        '
        Me.KeepPointsRecBox.BackColor = System.Drawing.Color.White
        Me.KeepPointsRecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.KeepPointsRecBox.Location = New System.Drawing.Point(313, 334)
        Me.KeepPointsRecBox.MaxLength = 2
        Me.KeepPointsRecBox.Name = "KeepPointsRecBox"
        Me.KeepPointsRecBox.Size = New System.Drawing.Size(38, 22)
        Me.KeepPointsRecBox.TabIndex = 18
        Me.KeepPointsRecBox.Tag = "Enter the Record  number for the keep Points field From the List of fields.  Note"& _ 
    " leave blank to use default box input. Used for customer only."
        Me.KeepPointsRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label145
        '
        Me.Label145.BackColor = System.Drawing.Color.Transparent
        Me.Label145.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label145.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label145.Location = New System.Drawing.Point(195, 334)
        Me.Label145.Margin = New System.Windows.Forms.Padding(3)
        Me.Label145.Name = "Label145"
        Me.Label145.Padding = New System.Windows.Forms.Padding(2, 3, 1, 3)
        Me.Label145.Size = New System.Drawing.Size(116, 24)
        Me.Label145.TabIndex = 107
        Me.Label145.Tag = ""
        Me.Label145.Text = "Keep Points"
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'memoRecBox
        '
        Me.memoRecBox.BackColor = System.Drawing.Color.White
        Me.memoRecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.memoRecBox.HideSelection = false
        Me.memoRecBox.Location = New System.Drawing.Point(313, 556)
        Me.memoRecBox.MaxLength = 2
        Me.memoRecBox.Name = "memoRecBox"
        Me.memoRecBox.Size = New System.Drawing.Size(38, 21)
        Me.memoRecBox.TabIndex = 29
        Me.memoRecBox.Tag = "Enter the Record  number for the Memo From the List of fields. "
        Me.memoRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.memoRecBox.WordWrap = false
        '
        'FaxRecBox
        '
        Me.FaxRecBox.BackColor = System.Drawing.Color.White
        Me.FaxRecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FaxRecBox.Location = New System.Drawing.Point(128, 279)
        Me.FaxRecBox.MaxLength = 2
        Me.FaxRecBox.Name = "FaxRecBox"
        Me.FaxRecBox.Size = New System.Drawing.Size(38, 22)
        Me.FaxRecBox.TabIndex = 12
        Me.FaxRecBox.Tag = "Enter the Record  number for the Fax Number From the List of fields."
        Me.FaxRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NoteRecBox1
        '
        Me.NoteRecBox1.AcceptsReturn = true
        Me.NoteRecBox1.BackColor = System.Drawing.Color.White
        Me.NoteRecBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.NoteRecBox1.Location = New System.Drawing.Point(313, 520)
        Me.NoteRecBox1.MaxLength = 2
        Me.NoteRecBox1.Name = "NoteRecBox1"
        Me.NoteRecBox1.Size = New System.Drawing.Size(38, 22)
        Me.NoteRecBox1.TabIndex = 25
        Me.NoteRecBox1.Tag = "Enter the Record  number for the Notes From the List of fields. "
        Me.NoteRecBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label150
        '
        Me.Label150.BackColor = System.Drawing.Color.Transparent
        Me.Label150.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label150.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label150.Location = New System.Drawing.Point(10, 359)
        Me.Label150.Margin = New System.Windows.Forms.Padding(3)
        Me.Label150.Name = "Label150"
        Me.Label150.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label150.Size = New System.Drawing.Size(116, 24)
        Me.Label150.TabIndex = 70
        Me.Label150.Tag = ""
        Me.Label150.Text = "ABN / Tax No."
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AbnRecbox
        '
        Me.AbnRecbox.BackColor = System.Drawing.Color.White
        Me.AbnRecbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.AbnRecbox.Location = New System.Drawing.Point(128, 359)
        Me.AbnRecbox.MaxLength = 2
        Me.AbnRecbox.Name = "AbnRecbox"
        Me.AbnRecbox.Size = New System.Drawing.Size(38, 22)
        Me.AbnRecbox.TabIndex = 15
        Me.AbnRecbox.Tag = "Enter the Record  number for the ABN Number From the List of fields."
        Me.AbnRecbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label151
        '
        Me.Label151.BackColor = System.Drawing.Color.Transparent
        Me.Label151.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label151.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label151.Location = New System.Drawing.Point(10, 383)
        Me.Label151.Margin = New System.Windows.Forms.Padding(3)
        Me.Label151.Name = "Label151"
        Me.Label151.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label151.Size = New System.Drawing.Size(116, 24)
        Me.Label151.TabIndex = 68
        Me.Label151.Tag = ""
        Me.Label151.Text = "Last Inv/Ord No."
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LastInvRecBox
        '
        Me.LastInvRecBox.BackColor = System.Drawing.Color.White
        Me.LastInvRecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LastInvRecBox.Location = New System.Drawing.Point(128, 383)
        Me.LastInvRecBox.MaxLength = 2
        Me.LastInvRecBox.Name = "LastInvRecBox"
        Me.LastInvRecBox.Size = New System.Drawing.Size(38, 22)
        Me.LastInvRecBox.TabIndex = 16
        Me.LastInvRecBox.Tag = "Enter the Record  number for the Last Invoice/Order Number From the List of field"& _ 
    "s."
        Me.LastInvRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label152
        '
        Me.Label152.BackColor = System.Drawing.Color.Transparent
        Me.Label152.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label152.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label152.Location = New System.Drawing.Point(10, 255)
        Me.Label152.Margin = New System.Windows.Forms.Padding(3)
        Me.Label152.Name = "Label152"
        Me.Label152.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label152.Size = New System.Drawing.Size(116, 24)
        Me.Label152.TabIndex = 63
        Me.Label152.Tag = ""
        Me.Label152.Text = "Phone Number"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PhRecBox
        '
        Me.PhRecBox.BackColor = System.Drawing.Color.White
        Me.PhRecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.PhRecBox.Location = New System.Drawing.Point(128, 255)
        Me.PhRecBox.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.PhRecBox.MaxLength = 2
        Me.PhRecBox.Name = "PhRecBox"
        Me.PhRecBox.Size = New System.Drawing.Size(38, 22)
        Me.PhRecBox.TabIndex = 11
        Me.PhRecBox.Tag = "Enter the Record  number for the Phone Number From the List of fields."
        Me.PhRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label153
        '
        Me.Label153.BackColor = System.Drawing.Color.OrangeRed
        Me.Label153.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label153.ForeColor = System.Drawing.Color.White
        Me.Label153.Location = New System.Drawing.Point(195, 302)
        Me.Label153.Margin = New System.Windows.Forms.Padding(3)
        Me.Label153.Name = "Label153"
        Me.Label153.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label153.Size = New System.Drawing.Size(116, 22)
        Me.Label153.TabIndex = 62
        Me.Label153.Tag = ""
        Me.Label153.Text = "Post Code"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Post2RecBox
        '
        Me.Post2RecBox.BackColor = System.Drawing.Color.White
        Me.Post2RecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Post2RecBox.Location = New System.Drawing.Point(313, 303)
        Me.Post2RecBox.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.Post2RecBox.MaxLength = 2
        Me.Post2RecBox.Name = "Post2RecBox"
        Me.Post2RecBox.Size = New System.Drawing.Size(38, 22)
        Me.Post2RecBox.TabIndex = 10
        Me.Post2RecBox.Tag = "Enter the Record  number for the Post Code From the List of fields. "
        Me.Post2RecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label154
        '
        Me.Label154.BackColor = System.Drawing.Color.Transparent
        Me.Label154.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label154.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label154.Location = New System.Drawing.Point(10, 303)
        Me.Label154.Margin = New System.Windows.Forms.Padding(3)
        Me.Label154.Name = "Label154"
        Me.Label154.Padding = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.Label154.Size = New System.Drawing.Size(116, 21)
        Me.Label154.TabIndex = 55
        Me.Label154.Tag = ""
        Me.Label154.Text = "Mobile Number"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ImportBut
        '
        Me.ImportBut.BackColor = System.Drawing.Color.Transparent
        Me.ImportBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ImportBut.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.ImportBut.FlatAppearance.BorderSize = 0
        Me.ImportBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.ImportBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MintCream
        Me.ImportBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ImportBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ImportBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.ImportBut.Image = CType(resources.GetObject("ImportBut.Image"),System.Drawing.Image)
        Me.ImportBut.Location = New System.Drawing.Point(102, 509)
        Me.ImportBut.Name = "ImportBut"
        Me.ImportBut.Size = New System.Drawing.Size(83, 68)
        Me.ImportBut.TabIndex = 39
        Me.ImportBut.Tag = "Click to  Import contacts as per selected."
        Me.ImportBut.Text = "Do &Import"
        Me.ImportBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ImportBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ImportBut.UseVisualStyleBackColor = false
        '
        'MobRecBox
        '
        Me.MobRecBox.BackColor = System.Drawing.Color.White
        Me.MobRecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MobRecBox.Location = New System.Drawing.Point(128, 303)
        Me.MobRecBox.MaxLength = 2
        Me.MobRecBox.Name = "MobRecBox"
        Me.MobRecBox.Size = New System.Drawing.Size(38, 22)
        Me.MobRecBox.TabIndex = 13
        Me.MobRecBox.Tag = "Enter the Record  number for the Mobile Number From the List of fields."
        Me.MobRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'exitbut
        '
        Me.exitbut.BackColor = System.Drawing.Color.Transparent
        Me.exitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitbut.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.exitbut.FlatAppearance.BorderSize = 0
        Me.exitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.exitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MintCream
        Me.exitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.exitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.exitbut.Image = CType(resources.GetObject("exitbut.Image"),System.Drawing.Image)
        Me.exitbut.Location = New System.Drawing.Point(12, 509)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(83, 68)
        Me.exitbut.TabIndex = 40
        Me.exitbut.Tag = "Click to exit without saving changes"
        Me.exitbut.Text = "E&xit"
        Me.exitbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.exitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitbut.UseVisualStyleBackColor = false
        '
        'Label155
        '
        Me.Label155.BackColor = System.Drawing.Color.Transparent
        Me.Label155.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label155.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label155.Location = New System.Drawing.Point(10, 279)
        Me.Label155.Name = "Label155"
        Me.Label155.Padding = New System.Windows.Forms.Padding(2, 3, 0, 3)
        Me.Label155.Size = New System.Drawing.Size(116, 24)
        Me.Label155.TabIndex = 45
        Me.Label155.Text = "Fax Number"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label156
        '
        Me.Label156.BackColor = System.Drawing.Color.Transparent
        Me.Label156.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label156.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label156.Location = New System.Drawing.Point(195, 555)
        Me.Label156.Margin = New System.Windows.Forms.Padding(3)
        Me.Label156.Name = "Label156"
        Me.Label156.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label156.Size = New System.Drawing.Size(116, 22)
        Me.Label156.TabIndex = 39
        Me.Label156.Tag = ""
        Me.Label156.Text = "Memo"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label157
        '
        Me.Label157.BackColor = System.Drawing.Color.Transparent
        Me.Label157.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label157.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label157.Location = New System.Drawing.Point(195, 485)
        Me.Label157.Margin = New System.Windows.Forms.Padding(3)
        Me.Label157.Name = "Label157"
        Me.Label157.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label157.Size = New System.Drawing.Size(116, 24)
        Me.Label157.TabIndex = 35
        Me.Label157.Text = "Spare Field"
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'SpareRecBox
        '
        Me.SpareRecBox.BackColor = System.Drawing.Color.White
        Me.SpareRecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SpareRecBox.Location = New System.Drawing.Point(313, 485)
        Me.SpareRecBox.MaxLength = 2
        Me.SpareRecBox.Name = "SpareRecBox"
        Me.SpareRecBox.Size = New System.Drawing.Size(38, 22)
        Me.SpareRecBox.TabIndex = 24
        Me.SpareRecBox.Tag = "Enter the Record  number for the Spare field From the List of fields.  Note leave"& _ 
    " blank to use default box input."
        Me.SpareRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label158
        '
        Me.Label158.BackColor = System.Drawing.Color.Transparent
        Me.Label158.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label158.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label158.Location = New System.Drawing.Point(195, 520)
        Me.Label158.Margin = New System.Windows.Forms.Padding(3)
        Me.Label158.Name = "Label158"
        Me.Label158.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label158.Size = New System.Drawing.Size(116, 24)
        Me.Label158.TabIndex = 33
        Me.Label158.Tag = ""
        Me.Label158.Text = "Notes "
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label159
        '
        Me.Label159.BackColor = System.Drawing.Color.Transparent
        Me.Label159.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label159.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label159.Location = New System.Drawing.Point(195, 461)
        Me.Label159.Margin = New System.Windows.Forms.Padding(3)
        Me.Label159.Name = "Label159"
        Me.Label159.Padding = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.Label159.Size = New System.Drawing.Size(116, 24)
        Me.Label159.TabIndex = 27
        Me.Label159.Tag = ""
        Me.Label159.Text = "Code Field"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'codeRecBox
        '
        Me.codeRecBox.AcceptsReturn = true
        Me.codeRecBox.BackColor = System.Drawing.Color.White
        Me.codeRecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.codeRecBox.Location = New System.Drawing.Point(313, 461)
        Me.codeRecBox.MaxLength = 2
        Me.codeRecBox.Name = "codeRecBox"
        Me.codeRecBox.Size = New System.Drawing.Size(38, 22)
        Me.codeRecBox.TabIndex = 23
        Me.codeRecBox.Tag = "Enter the Record  number for the Code field From the List of fields.  Note leave b"& _ 
    "lank to use default box input."
        Me.codeRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label160
        '
        Me.Label160.BackColor = System.Drawing.Color.Transparent
        Me.Label160.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label160.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label160.Location = New System.Drawing.Point(195, 437)
        Me.Label160.Margin = New System.Windows.Forms.Padding(3)
        Me.Label160.Name = "Label160"
        Me.Label160.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label160.Size = New System.Drawing.Size(116, 24)
        Me.Label160.TabIndex = 25
        Me.Label160.Tag = ""
        Me.Label160.Text = "Days next Service"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label161
        '
        Me.Label161.BackColor = System.Drawing.Color.Transparent
        Me.Label161.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label161.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label161.Location = New System.Drawing.Point(195, 358)
        Me.Label161.Margin = New System.Windows.Forms.Padding(3)
        Me.Label161.Name = "Label161"
        Me.Label161.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.Label161.Size = New System.Drawing.Size(116, 24)
        Me.Label161.TabIndex = 23
        Me.Label161.Tag = ""
        Me.Label161.Text = "Terms in days"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TermRecBox
        '
        Me.TermRecBox.BackColor = System.Drawing.Color.White
        Me.TermRecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TermRecBox.Location = New System.Drawing.Point(313, 358)
        Me.TermRecBox.MaxLength = 2
        Me.TermRecBox.Name = "TermRecBox"
        Me.TermRecBox.Size = New System.Drawing.Size(38, 22)
        Me.TermRecBox.TabIndex = 19
        Me.TermRecBox.Tag = "Enter the Record  number for the Terms field From the List of fields.  Note leave"& _ 
    " blank to use default box input."
        Me.TermRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'savebut
        '
        Me.savebut.BackColor = System.Drawing.Color.Transparent
        Me.savebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.savebut.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.savebut.FlatAppearance.BorderSize = 0
        Me.savebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.savebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MintCream
        Me.savebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.savebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.savebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.savebut.Image = CType(resources.GetObject("savebut.Image"),System.Drawing.Image)
        Me.savebut.Location = New System.Drawing.Point(102, 435)
        Me.savebut.Name = "savebut"
        Me.savebut.Size = New System.Drawing.Size(83, 68)
        Me.savebut.TabIndex = 38
        Me.savebut.Tag = "Click to save setup changes ."
        Me.savebut.Text = " Save S&etups"
        Me.savebut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.savebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.savebut.UseCompatibleTextRendering = true
        Me.savebut.UseVisualStyleBackColor = false
        '
        'EmailRecBox
        '
        Me.EmailRecBox.BackColor = System.Drawing.Color.White
        Me.EmailRecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.EmailRecBox.Location = New System.Drawing.Point(128, 335)
        Me.EmailRecBox.MaxLength = 2
        Me.EmailRecBox.Name = "EmailRecBox"
        Me.EmailRecBox.Size = New System.Drawing.Size(38, 22)
        Me.EmailRecBox.TabIndex = 14
        Me.EmailRecBox.Tag = "Enter the Record  number for the Email Address From the List of fields."
        Me.EmailRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label162
        '
        Me.Label162.BackColor = System.Drawing.Color.Transparent
        Me.Label162.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label162.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label162.Location = New System.Drawing.Point(10, 223)
        Me.Label162.Margin = New System.Windows.Forms.Padding(3)
        Me.Label162.Name = "Label162"
        Me.Label162.Padding = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.Label162.Size = New System.Drawing.Size(116, 22)
        Me.Label162.TabIndex = 19
        Me.Label162.Tag = ""
        Me.Label162.Text = "Contact Name"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contactRecBox
        '
        Me.contactRecBox.BackColor = System.Drawing.Color.White
        Me.contactRecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.contactRecBox.Location = New System.Drawing.Point(128, 223)
        Me.contactRecBox.MaxLength = 2
        Me.contactRecBox.Name = "contactRecBox"
        Me.contactRecBox.Size = New System.Drawing.Size(38, 22)
        Me.contactRecBox.TabIndex = 2
        Me.contactRecBox.Tag = "Enter the Record  number for the Contact Name  From the List of fields."
        Me.contactRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label163
        '
        Me.Label163.BackColor = System.Drawing.Color.LimeGreen
        Me.Label163.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label163.ForeColor = System.Drawing.Color.White
        Me.Label163.Location = New System.Drawing.Point(195, 223)
        Me.Label163.Margin = New System.Windows.Forms.Padding(3)
        Me.Label163.Name = "Label163"
        Me.Label163.Padding = New System.Windows.Forms.Padding(2, 3, 0, 3)
        Me.Label163.Size = New System.Drawing.Size(116, 22)
        Me.Label163.TabIndex = 17
        Me.Label163.Tag = ""
        Me.Label163.Text = "Post Code"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'post1RecBox
        '
        Me.post1RecBox.BackColor = System.Drawing.Color.White
        Me.post1RecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.post1RecBox.Location = New System.Drawing.Point(313, 224)
        Me.post1RecBox.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.post1RecBox.MaxLength = 2
        Me.post1RecBox.Name = "post1RecBox"
        Me.post1RecBox.Size = New System.Drawing.Size(38, 22)
        Me.post1RecBox.TabIndex = 6
        Me.post1RecBox.Tag = "Enter the Record  number for the Post Code From the List of fields. "
        Me.post1RecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label164
        '
        Me.Label164.BackColor = System.Drawing.Color.OrangeRed
        Me.Label164.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label164.ForeColor = System.Drawing.Color.White
        Me.Label164.Location = New System.Drawing.Point(195, 255)
        Me.Label164.Margin = New System.Windows.Forms.Padding(3)
        Me.Label164.Name = "Label164"
        Me.Label164.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.Label164.Size = New System.Drawing.Size(116, 25)
        Me.Label164.TabIndex = 15
        Me.Label164.Tag = ""
        Me.Label164.Text = "Delivery Address"
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label164.UseCompatibleTextRendering = true
        '
        'Add2RecBox
        '
        Me.Add2RecBox.AcceptsReturn = true
        Me.Add2RecBox.BackColor = System.Drawing.Color.White
        Me.Add2RecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Add2RecBox.Location = New System.Drawing.Point(313, 255)
        Me.Add2RecBox.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.Add2RecBox.MaxLength = 2
        Me.Add2RecBox.Name = "Add2RecBox"
        Me.Add2RecBox.Size = New System.Drawing.Size(38, 22)
        Me.Add2RecBox.TabIndex = 7
        Me.Add2RecBox.Tag = "Enter the Record  number for the Address From the List of fields. "
        Me.Add2RecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label165
        '
        Me.Label165.BackColor = System.Drawing.Color.LimeGreen
        Me.Label165.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label165.ForeColor = System.Drawing.Color.White
        Me.Label165.Location = New System.Drawing.Point(195, 199)
        Me.Label165.Margin = New System.Windows.Forms.Padding(3)
        Me.Label165.Name = "Label165"
        Me.Label165.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.Label165.Size = New System.Drawing.Size(116, 24)
        Me.Label165.TabIndex = 13
        Me.Label165.Tag = ""
        Me.Label165.Text = "City & State"
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label165.UseMnemonic = false
        '
        'City1RecBox
        '
        Me.City1RecBox.BackColor = System.Drawing.Color.White
        Me.City1RecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.City1RecBox.Location = New System.Drawing.Point(313, 199)
        Me.City1RecBox.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.City1RecBox.MaxLength = 2
        Me.City1RecBox.Name = "City1RecBox"
        Me.City1RecBox.Size = New System.Drawing.Size(38, 22)
        Me.City1RecBox.TabIndex = 4
        Me.City1RecBox.Tag = "Enter the Record  number for the city and state From the List of fields."
        Me.City1RecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label166
        '
        Me.Label166.BackColor = System.Drawing.Color.Transparent
        Me.Label166.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label166.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label166.Location = New System.Drawing.Point(10, 199)
        Me.Label166.Margin = New System.Windows.Forms.Padding(3)
        Me.Label166.Name = "Label166"
        Me.Label166.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label166.Size = New System.Drawing.Size(116, 24)
        Me.Label166.TabIndex = 11
        Me.Label166.Tag = "Description of transaction"
        Me.Label166.Text = "First Name "
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'firstRecBox
        '
        Me.firstRecBox.AcceptsReturn = true
        Me.firstRecBox.BackColor = System.Drawing.Color.White
        Me.firstRecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.firstRecBox.Location = New System.Drawing.Point(128, 199)
        Me.firstRecBox.MaxLength = 2
        Me.firstRecBox.Name = "firstRecBox"
        Me.firstRecBox.Size = New System.Drawing.Size(38, 22)
        Me.firstRecBox.TabIndex = 1
        Me.firstRecBox.Tag = "Enter the Record  number for the First Name  From the List of fields."
        Me.firstRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label167
        '
        Me.Label167.BackColor = System.Drawing.Color.Transparent
        Me.Label167.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label167.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label167.Location = New System.Drawing.Point(10, 175)
        Me.Label167.Margin = New System.Windows.Forms.Padding(6)
        Me.Label167.Name = "Label167"
        Me.Label167.Padding = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.Label167.Size = New System.Drawing.Size(116, 24)
        Me.Label167.TabIndex = 2
        Me.Label167.Tag = "Surname or company name. "
        Me.Label167.Text = "Surname or Co."
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'nameRecBox
        '
        Me.nameRecBox.BackColor = System.Drawing.Color.White
        Me.nameRecBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.nameRecBox.Location = New System.Drawing.Point(128, 175)
        Me.nameRecBox.MaxLength = 2
        Me.nameRecBox.Name = "nameRecBox"
        Me.nameRecBox.Size = New System.Drawing.Size(38, 22)
        Me.nameRecBox.TabIndex = 0
        Me.nameRecBox.Tag = "Enter the Record  number for the Surname or Company Name  From the List of fields"& _ 
    "."
        Me.nameRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label168
        '
        Me.Label168.BackColor = System.Drawing.Color.Transparent
        Me.Label168.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label168.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label168.Location = New System.Drawing.Point(10, 335)
        Me.Label168.Margin = New System.Windows.Forms.Padding(3)
        Me.Label168.Name = "Label168"
        Me.Label168.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label168.Size = New System.Drawing.Size(116, 24)
        Me.Label168.TabIndex = 21
        Me.Label168.Tag = ""
        Me.Label168.Text = "Email Address"
        Me.Label168.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label116
        '
        Me.Label116.BackColor = System.Drawing.Color.Transparent
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label116.Location = New System.Drawing.Point(285, 159)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(100, 17)
        Me.Label116.TabIndex = 198
        Me.Label116.Text = "Record Number"
        Me.Label116.UseCompatibleTextRendering = true
        '
        'Label134
        '
        Me.Label134.BackColor = System.Drawing.Color.Transparent
        Me.Label134.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label134.Location = New System.Drawing.Point(102, 159)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(96, 16)
        Me.Label134.TabIndex = 169
        Me.Label134.Text = "Record Number"
        Me.Label134.UseCompatibleTextRendering = true
        '
        'Label138
        '
        Me.Label138.BackColor = System.Drawing.Color.Transparent
        Me.Label138.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label138.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label138.Location = New System.Drawing.Point(354, 437)
        Me.Label138.Margin = New System.Windows.Forms.Padding(3)
        Me.Label138.Name = "Label138"
        Me.Label138.Padding = New System.Windows.Forms.Padding(4, 3, 0, 3)
        Me.Label138.Size = New System.Drawing.Size(193, 22)
        Me.Label138.TabIndex = 163
        Me.Label138.Tag = ""
        Me.Label138.Text = " or    Default  Days to Service"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label141
        '
        Me.Label141.BackColor = System.Drawing.Color.Transparent
        Me.Label141.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label141.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label141.Location = New System.Drawing.Point(354, 406)
        Me.Label141.Margin = New System.Windows.Forms.Padding(3)
        Me.Label141.Name = "Label141"
        Me.Label141.Padding = New System.Windows.Forms.Padding(4, 3, 0, 3)
        Me.Label141.Size = New System.Drawing.Size(211, 22)
        Me.Label141.TabIndex = 212
        Me.Label141.Tag = ""
        Me.Label141.Text = "or  Default( W )( B )( T )( R ) / ( C )"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label141.UseCompatibleTextRendering = true
        '
        'Post2Ck
        '
        Me.Post2Ck.BackColor = System.Drawing.Color.Transparent
        Me.Post2Ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Post2Ck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Post2Ck.Location = New System.Drawing.Point(359, 300)
        Me.Post2Ck.Name = "Post2Ck"
        Me.Post2Ck.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Post2Ck.Size = New System.Drawing.Size(245, 31)
        Me.Post2Ck.TabIndex = 197
        Me.Post2Ck.TabStop = false
        Me.Post2Ck.Tag = "Tick to select the last word/numbers from the field selected  for postcode.  Will "& _ 
    "remove from city if same record No."
        Me.Post2Ck.Text = "Use last w&ord/number as postcode."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Will remove from city if same record No."
        Me.Post2Ck.UseVisualStyleBackColor = false
        '
        'Post1Ck
        '
        Me.Post1Ck.BackColor = System.Drawing.Color.Transparent
        Me.Post1Ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Post1Ck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Post1Ck.Location = New System.Drawing.Point(359, 219)
        Me.Post1Ck.Name = "Post1Ck"
        Me.Post1Ck.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Post1Ck.Size = New System.Drawing.Size(230, 35)
        Me.Post1Ck.TabIndex = 194
        Me.Post1Ck.TabStop = false
        Me.Post1Ck.Tag = "Tick to select the last word/numbers from the field selected  for postcode.  Will "& _ 
    "remove from city if same field No."
        Me.Post1Ck.Text = "Use last w&ord/number as postcode."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Will remove from city if same record No."
        Me.Post1Ck.UseVisualStyleBackColor = false
        '
        'botPanel
        '
        Me.botPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.botPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botPanel.Controls.Add(Me.helpbox)
        Me.botPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botPanel.Location = New System.Drawing.Point(0, 627)
        Me.botPanel.Name = "botPanel"
        Me.botPanel.Size = New System.Drawing.Size(834, 32)
        Me.botPanel.TabIndex = 66
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.Location = New System.Drawing.Point(14, 7)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(808, 18)
        Me.helpbox.TabIndex = 50
        Me.helpbox.Text = "Help Box"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'topPanel
        '
        Me.topPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.topPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.topPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topPanel.Controls.Add(Me.topbutpanel)
        Me.topPanel.Controls.Add(Me.topLabel)
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(834, 42)
        Me.topPanel.TabIndex = 67
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(707, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(114, 28)
        Me.topbutpanel.TabIndex = 58
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.helpBut.BackgroundImage = CType(resources.GetObject("helpBut.BackgroundImage"),System.Drawing.Image)
        Me.helpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.helpBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.helpBut.FlatAppearance.BorderSize = 0
        Me.helpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.helpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.helpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.helpBut.ForeColor = System.Drawing.Color.White
        Me.helpBut.Location = New System.Drawing.Point(2, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 3
        Me.helpBut.TabStop = false
        Me.helpBut.Tag = "Click for help"
        Me.helpBut.UseVisualStyleBackColor = false
        '
        'tmaxbut
        '
        Me.tmaxbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.tmaxbut.BackColor = System.Drawing.Color.Blue
        Me.tmaxbut.BackgroundImage = CType(resources.GetObject("tmaxbut.BackgroundImage"),System.Drawing.Image)
        Me.tmaxbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tmaxbut.FlatAppearance.BorderSize = 0
        Me.tmaxbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.tmaxbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.tmaxbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tmaxbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.tmaxbut.ForeColor = System.Drawing.Color.White
        Me.tmaxbut.Location = New System.Drawing.Point(58, 0)
        Me.tmaxbut.Margin = New System.Windows.Forms.Padding(0)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.TabIndex = 1
        Me.tmaxbut.TabStop = false
        Me.tmaxbut.Tag = "Click to resize "
        Me.tmaxbut.UseVisualStyleBackColor = false
        '
        'texitbut
        '
        Me.texitbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = My.Resources.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(86, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 0
        Me.texitbut.TabStop = false
        Me.texitbut.Tag = "Click to exit without saving changes"
        Me.texitbut.Text = "      X"
        Me.texitbut.UseVisualStyleBackColor = false
        '
        'Tminbut
        '
        Me.Tminbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.BackgroundImage = CType(resources.GetObject("Tminbut.BackgroundImage"),System.Drawing.Image)
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Tminbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(30, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 2
        Me.Tminbut.TabStop = false
        Me.Tminbut.Tag = "Click to minimize "
        Me.Tminbut.UseVisualStyleBackColor = false
        '
        'topLabel
        '
        Me.topLabel.BackColor = System.Drawing.Color.Transparent
        Me.topLabel.Dock = System.Windows.Forms.DockStyle.Left
        Me.topLabel.Font = New System.Drawing.Font("Arial", 14!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.topLabel.ForeColor = System.Drawing.Color.Indigo
        Me.topLabel.Location = New System.Drawing.Point(0, 0)
        Me.topLabel.Name = "topLabel"
        Me.topLabel.Size = New System.Drawing.Size(706, 42)
        Me.topLabel.TabIndex = 6
        Me.topLabel.Text = "Import Name Files into Customers or Suppliers lists."
        Me.topLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FileListBox1
        '
        Me.FileListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FileListBox1.FormattingEnabled = true
        Me.FileListBox1.ItemHeight = 18
        Me.FileListBox1.Location = New System.Drawing.Point(637, 226)
        Me.FileListBox1.Name = "FileListBox1"
        Me.FileListBox1.Size = New System.Drawing.Size(180, 292)
        Me.FileListBox1.Sorted = true
        Me.FileListBox1.TabIndex = 178
        Me.FileListBox1.Visible = false
        '
        'Importform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(239,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(218,Byte),Integer))
        Me.ClientSize = New System.Drawing.Size(834, 659)
        Me.ControlBox = false
        Me.Controls.Add(Me.FileListBox1)
        Me.Controls.Add(Me.mainPanel)
        Me.Controls.Add(Me.botPanel)
        Me.Controls.Add(Me.topPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.KeyPreview = true
        Me.MaximizeBox = false
        Me.MaximumSize = New System.Drawing.Size(850, 698)
        Me.MinimizeBox = false
        Me.MinimumSize = New System.Drawing.Size(200, 200)
        Me.Name = "Importform"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "1000, 698"
        Me.Text = "importform"
        Me.mainPanel.ResumeLayout(false)
        Me.mainPanel.PerformLayout
        Me.recordPanel.ResumeLayout(false)
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.Panel2.ResumeLayout(false)
        Me.Panel2.PerformLayout
        Me.botPanel.ResumeLayout(false)
        Me.topPanel.ResumeLayout(false)
        Me.topbutpanel.ResumeLayout(false)
        Me.ResumeLayout(false)
    End Sub
End Class
