Partial Class custForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(custForm))
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.findPanel = New System.Windows.Forms.Panel()
        Me.HideCk = New System.Windows.Forms.CheckBox()
        Me.SubFindBut = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.finduntickBut = New System.Windows.Forms.Button()
        Me.findtickBut = New System.Windows.Forms.Button()
        Me.EmailCk = New System.Windows.Forms.CheckBox()
        Me.findsavebut = New System.Windows.Forms.Button()
        Me.FirstCk = New System.Windows.Forms.CheckBox()
        Me.MobCk = New System.Windows.Forms.CheckBox()
        Me.CodeCk = New System.Windows.Forms.CheckBox()
        Me.SpareCk = New System.Windows.Forms.CheckBox()
        Me.ContactCk = New System.Windows.Forms.CheckBox()
        Me.PhCk = New System.Windows.Forms.CheckBox()
        Me.PostCk = New System.Windows.Forms.CheckBox()
        Me.cityCk = New System.Windows.Forms.CheckBox()
        Me.AddCk = New System.Windows.Forms.CheckBox()
        Me.NameCk = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.findLetBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.findTextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.findOkBut = New System.Windows.Forms.Button()
        Me.FindExitBut = New System.Windows.Forms.Button()
        Me.notePanel = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.custlist = New System.Windows.Forms.ListView()
        Me.custnumcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Namecol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.employcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContactCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Add1Col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Add2Col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Emailcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BalCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.araynumCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.resetlabel = New System.Windows.Forms.Label()
        Me.resetPanel = New System.Windows.Forms.Panel()
        Me.totalPanel = New System.Windows.Forms.Panel()
        Me.FaxBox = New System.Windows.Forms.Label()
        Me.PhBox = New System.Windows.Forms.Label()
        Me.sparebox = New System.Windows.Forms.Label()
        Me.mobbox = New System.Windows.Forms.Label()
        Me.codebox = New System.Windows.Forms.Label()
        Me.FaxLabel = New System.Windows.Forms.Label()
        Me.PhLabel = New System.Windows.Forms.Label()
        Me.mobLabel = New System.Windows.Forms.Label()
        Me.spareLabel = New System.Windows.Forms.Label()
        Me.CodeLabel = New System.Windows.Forms.Label()
        Me.listPanel = New System.Windows.Forms.Panel()
        Me.ResetBut = New System.Windows.Forms.Button()
        Me.DocBut = New System.Windows.Forms.Button()
        Me.listbut = New System.Windows.Forms.Button()
        Me.findBut = New System.Windows.Forms.Button()
        Me.Emailbut = New System.Windows.Forms.Button()
        Me.printBut = New System.Windows.Forms.Button()
        Me.undeletebut = New System.Windows.Forms.Button()
        Me.deletebut = New System.Windows.Forms.Button()
        Me.Selectbut = New System.Windows.Forms.Button()
        Me.changebut = New System.Windows.Forms.Button()
        Me.addbut = New System.Windows.Forms.Button()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.printlistbut = New System.Windows.Forms.Button()
        Me.toppanel = New System.Windows.Forms.Panel()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.DeactivateCK = New System.Windows.Forms.CheckBox()
        Me.recentBut = New System.Windows.Forms.Button()
        Me.recentList = New System.Windows.Forms.ComboBox()
        Me.findLabel = New System.Windows.Forms.Label()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.toplabel = New System.Windows.Forms.Label()
        Me.botpanel = New System.Windows.Forms.Panel()
        Me.refreshBut = New System.Windows.Forms.Button()
        Me.MemoLabel = New System.Windows.Forms.Label()
        Me.helpbox = New System.Windows.Forms.Label()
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
        Me.findPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.notePanel.SuspendLayout()
        Me.resetPanel.SuspendLayout()
        Me.totalPanel.SuspendLayout()
        Me.listPanel.SuspendLayout()
        Me.toppanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.scrollPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'findPanel
        '
        Me.findPanel.BackColor = System.Drawing.Color.LightGray
        Me.findPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.findPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.findPanel.Controls.Add(Me.HideCk)
        Me.findPanel.Controls.Add(Me.SubFindBut)
        Me.findPanel.Controls.Add(Me.GroupBox1)
        Me.findPanel.Controls.Add(Me.Label4)
        Me.findPanel.Controls.Add(Me.Label7)
        Me.findPanel.Controls.Add(Me.Label6)
        Me.findPanel.Controls.Add(Me.Label5)
        Me.findPanel.Controls.Add(Me.findLetBox)
        Me.findPanel.Controls.Add(Me.Label3)
        Me.findPanel.Controls.Add(Me.findTextBox)
        Me.findPanel.Controls.Add(Me.Label2)
        Me.findPanel.Controls.Add(Me.findOkBut)
        Me.findPanel.Controls.Add(Me.FindExitBut)
        Me.findPanel.Location = New System.Drawing.Point(276, 157)
        Me.findPanel.Name = "findPanel"
        Me.findPanel.Size = New System.Drawing.Size(459, 273)
        Me.findPanel.TabIndex = 19
        Me.findPanel.Visible = False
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
        Me.SubFindBut.Location = New System.Drawing.Point(89, 191)
        Me.SubFindBut.Name = "SubFindBut"
        Me.SubFindBut.Size = New System.Drawing.Size(66, 63)
        Me.SubFindBut.TabIndex = 3
        Me.SubFindBut.Tag = "Click to find in the current list only."
        Me.SubFindBut.Text = "&List Find"
        Me.SubFindBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.SubFindBut.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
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
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(242, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(202, 238)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search only in fields selected."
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
        Me.findsavebut.Location = New System.Drawing.Point(139, 23)
        Me.findsavebut.Name = "findsavebut"
        Me.findsavebut.Size = New System.Drawing.Size(57, 36)
        Me.findsavebut.TabIndex = 11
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
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.DarkGray
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Location = New System.Drawing.Point(454, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(3, 265)
        Me.Label4.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Location = New System.Drawing.Point(0, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(3, 265)
        Me.Label7.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.DarkGray
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label6.Location = New System.Drawing.Point(0, 268)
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
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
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
        Me.FindExitBut.Image = CType(resources.GetObject("FindExitBut.Image"), System.Drawing.Image)
        Me.FindExitBut.Location = New System.Drawing.Point(16, 191)
        Me.FindExitBut.Name = "FindExitBut"
        Me.FindExitBut.Size = New System.Drawing.Size(66, 63)
        Me.FindExitBut.TabIndex = 4
        Me.FindExitBut.Tag = "Click to exit screen"
        Me.FindExitBut.Text = " E&xit"
        Me.FindExitBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.FindExitBut.UseVisualStyleBackColor = False
        '
        'notePanel
        '
        Me.notePanel.BackColor = System.Drawing.Color.LawnGreen
        Me.notePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.notePanel.Controls.Add(Me.Label16)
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
        Me.Timer1.Interval = 250
        '
        'custlist
        '
        Me.custlist.Alignment = System.Windows.Forms.ListViewAlignment.[Default]
        Me.custlist.AllowColumnReorder = True
        Me.custlist.AutoArrange = False
        Me.custlist.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.custlist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.custnumcol, Me.Namecol, Me.employcol, Me.ContactCol, Me.Add1Col, Me.Add2Col, Me.Emailcol, Me.BalCol, Me.araynumCol})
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
        '
        'custnumcol
        '
        Me.custnumcol.Text = " No."
        Me.custnumcol.Width = 52
        '
        'Namecol
        '
        Me.Namecol.Text = "*      Name / First      # = Account Linked"
        Me.Namecol.Width = 259
        '
        'employcol
        '
        Me.employcol.Text = "Employee"
        Me.employcol.Width = 30
        '
        'ContactCol
        '
        Me.ContactCol.Text = "         Contact Name"
        Me.ContactCol.Width = 197
        '
        'Add1Col
        '
        Me.Add1Col.Text = "          Address 1"
        Me.Add1Col.Width = 461
        '
        'Add2Col
        '
        Me.Add2Col.Text = "          Address 2"
        Me.Add2Col.Width = 461
        '
        'Emailcol
        '
        Me.Emailcol.Text = "         Email Address"
        Me.Emailcol.Width = 359
        '
        'BalCol
        '
        Me.BalCol.Text = "Purchases"
        Me.BalCol.Width = 80
        '
        'araynumCol
        '
        Me.araynumCol.Text = " Item "
        '
        'resetlabel
        '
        Me.resetlabel.BackColor = System.Drawing.Color.White
        Me.resetlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.resetlabel.ForeColor = System.Drawing.Color.DimGray
        Me.resetlabel.Location = New System.Drawing.Point(36, 18)
        Me.resetlabel.Name = "resetlabel"
        Me.resetlabel.Size = New System.Drawing.Size(227, 38)
        Me.resetlabel.TabIndex = 1
        Me.resetlabel.Text = "RE-SETTING"
        Me.resetlabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'resetPanel
        '
        Me.resetPanel.BackColor = System.Drawing.Color.Red
        Me.resetPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.resetPanel.Controls.Add(Me.resetlabel)
        Me.resetPanel.ForeColor = System.Drawing.Color.White
        Me.resetPanel.Location = New System.Drawing.Point(357, 436)
        Me.resetPanel.Name = "resetPanel"
        Me.resetPanel.Size = New System.Drawing.Size(301, 79)
        Me.resetPanel.TabIndex = 75
        Me.resetPanel.Visible = False
        '
        'totalPanel
        '
        Me.totalPanel.BackColor = System.Drawing.Color.Silver
        Me.totalPanel.BackgroundImage = CType(resources.GetObject("totalPanel.BackgroundImage"), System.Drawing.Image)
        Me.totalPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.totalPanel.Controls.Add(Me.FaxBox)
        Me.totalPanel.Controls.Add(Me.PhBox)
        Me.totalPanel.Controls.Add(Me.sparebox)
        Me.totalPanel.Controls.Add(Me.mobbox)
        Me.totalPanel.Controls.Add(Me.codebox)
        Me.totalPanel.Controls.Add(Me.FaxLabel)
        Me.totalPanel.Controls.Add(Me.PhLabel)
        Me.totalPanel.Controls.Add(Me.mobLabel)
        Me.totalPanel.Controls.Add(Me.spareLabel)
        Me.totalPanel.Controls.Add(Me.CodeLabel)
        Me.totalPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.totalPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalPanel.Location = New System.Drawing.Point(0, 552)
        Me.totalPanel.Name = "totalPanel"
        Me.totalPanel.Size = New System.Drawing.Size(1013, 37)
        Me.totalPanel.TabIndex = 17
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
        'listPanel
        '
        Me.listPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.listPanel.BackgroundImage = CType(resources.GetObject("listPanel.BackgroundImage"), System.Drawing.Image)
        Me.listPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listPanel.Controls.Add(Me.ResetBut)
        Me.listPanel.Controls.Add(Me.DocBut)
        Me.listPanel.Controls.Add(Me.listbut)
        Me.listPanel.Controls.Add(Me.findBut)
        Me.listPanel.Controls.Add(Me.Emailbut)
        Me.listPanel.Controls.Add(Me.printBut)
        Me.listPanel.Controls.Add(Me.undeletebut)
        Me.listPanel.Controls.Add(Me.deletebut)
        Me.listPanel.Controls.Add(Me.Selectbut)
        Me.listPanel.Controls.Add(Me.changebut)
        Me.listPanel.Controls.Add(Me.addbut)
        Me.listPanel.Controls.Add(Me.exitbut)
        Me.listPanel.Controls.Add(Me.printlistbut)
        Me.listPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.listPanel.Location = New System.Drawing.Point(0, 589)
        Me.listPanel.Name = "listPanel"
        Me.listPanel.Size = New System.Drawing.Size(1013, 80)
        Me.listPanel.TabIndex = 1
        Me.listPanel.Visible = False
        '
        'ResetBut
        '
        Me.ResetBut.BackColor = System.Drawing.Color.Transparent
        Me.ResetBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ResetBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.ResetBut.FlatAppearance.BorderSize = 0
        Me.ResetBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.ResetBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.ResetBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ResetBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ResetBut.Image = CType(resources.GetObject("ResetBut.Image"), System.Drawing.Image)
        Me.ResetBut.Location = New System.Drawing.Point(844, 6)
        Me.ResetBut.Name = "ResetBut"
        Me.ResetBut.Size = New System.Drawing.Size(76, 68)
        Me.ResetBut.TabIndex = 12
        Me.ResetBut.Tag = "Click to email the selected Supplier."
        Me.ResetBut.Text = "&Reset Purchases"
        Me.ResetBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ResetBut.UseVisualStyleBackColor = False
        '
        'DocBut
        '
        Me.DocBut.BackColor = System.Drawing.Color.Transparent
        Me.DocBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DocBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.DocBut.FlatAppearance.BorderSize = 0
        Me.DocBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.DocBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.DocBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DocBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DocBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DocBut.Image = CType(resources.GetObject("DocBut.Image"), System.Drawing.Image)
        Me.DocBut.Location = New System.Drawing.Point(924, 6)
        Me.DocBut.Name = "DocBut"
        Me.DocBut.Size = New System.Drawing.Size(80, 68)
        Me.DocBut.TabIndex = 11
        Me.DocBut.Tag = "Click to show or attach document to this Supplier."
        Me.DocBut.Text = "Docu&ments"
        Me.DocBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.DocBut.UseVisualStyleBackColor = False
        '
        'listbut
        '
        Me.listbut.BackColor = System.Drawing.Color.Transparent
        Me.listbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listbut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.listbut.FlatAppearance.BorderSize = 0
        Me.listbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.listbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.listbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.listbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listbut.Image = CType(resources.GetObject("listbut.Image"), System.Drawing.Image)
        Me.listbut.Location = New System.Drawing.Point(160, 6)
        Me.listbut.Name = "listbut"
        Me.listbut.Size = New System.Drawing.Size(72, 68)
        Me.listbut.TabIndex = 10
        Me.listbut.Tag = "Click to list the Bills  for the currently highlighted Supplier"
        Me.listbut.Text = "List &Bills"
        Me.listbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.listbut.UseVisualStyleBackColor = False
        '
        'findBut
        '
        Me.findBut.BackColor = System.Drawing.Color.Transparent
        Me.findBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.findBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.findBut.FlatAppearance.BorderSize = 0
        Me.findBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.findBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.findBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.findBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.findBut.Image = CType(resources.GetObject("findBut.Image"), System.Drawing.Image)
        Me.findBut.Location = New System.Drawing.Point(540, 6)
        Me.findBut.Name = "findBut"
        Me.findBut.Size = New System.Drawing.Size(72, 68)
        Me.findBut.TabIndex = 6
        Me.findBut.Tag = "Click to find Suppliers with the entered find text."
        Me.findBut.Text = "&Find"
        Me.findBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.findBut.UseVisualStyleBackColor = False
        '
        'Emailbut
        '
        Me.Emailbut.BackColor = System.Drawing.Color.Transparent
        Me.Emailbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Emailbut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.Emailbut.FlatAppearance.BorderSize = 0
        Me.Emailbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.Emailbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Emailbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Emailbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Emailbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Emailbut.Image = CType(resources.GetObject("Emailbut.Image"), System.Drawing.Image)
        Me.Emailbut.Location = New System.Drawing.Point(768, 6)
        Me.Emailbut.Name = "Emailbut"
        Me.Emailbut.Size = New System.Drawing.Size(72, 68)
        Me.Emailbut.TabIndex = 9
        Me.Emailbut.Tag = "Click to email the selected Supplier."
        Me.Emailbut.Text = "&Email"
        Me.Emailbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Emailbut.UseVisualStyleBackColor = False
        '
        'printBut
        '
        Me.printBut.BackColor = System.Drawing.Color.Transparent
        Me.printBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.printBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.printBut.FlatAppearance.BorderSize = 0
        Me.printBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.printBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.printBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printBut.Image = CType(resources.GetObject("printBut.Image"), System.Drawing.Image)
        Me.printBut.Location = New System.Drawing.Point(388, 6)
        Me.printBut.Name = "printBut"
        Me.printBut.Size = New System.Drawing.Size(72, 68)
        Me.printBut.TabIndex = 4
        Me.printBut.Tag = "Click to print  selected Suppliers details."
        Me.printBut.Text = "&Print Supplier"
        Me.printBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printBut.UseVisualStyleBackColor = False
        '
        'undeletebut
        '
        Me.undeletebut.BackColor = System.Drawing.Color.Transparent
        Me.undeletebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.undeletebut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.undeletebut.FlatAppearance.BorderSize = 0
        Me.undeletebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.undeletebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.undeletebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.undeletebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.undeletebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.undeletebut.Image = CType(resources.GetObject("undeletebut.Image"), System.Drawing.Image)
        Me.undeletebut.Location = New System.Drawing.Point(692, 6)
        Me.undeletebut.Name = "undeletebut"
        Me.undeletebut.Size = New System.Drawing.Size(72, 68)
        Me.undeletebut.TabIndex = 8
        Me.undeletebut.Tag = "Click to undelete the last deleted Supplier. "
        Me.undeletebut.Text = "&Undelete"
        Me.undeletebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.undeletebut.UseVisualStyleBackColor = False
        '
        'deletebut
        '
        Me.deletebut.BackColor = System.Drawing.Color.Transparent
        Me.deletebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.deletebut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.deletebut.FlatAppearance.BorderSize = 0
        Me.deletebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.deletebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.deletebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.deletebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deletebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.deletebut.Image = CType(resources.GetObject("deletebut.Image"), System.Drawing.Image)
        Me.deletebut.Location = New System.Drawing.Point(616, 6)
        Me.deletebut.Name = "deletebut"
        Me.deletebut.Size = New System.Drawing.Size(72, 68)
        Me.deletebut.TabIndex = 7
        Me.deletebut.Tag = "Click to delete the highlighted Supplier."
        Me.deletebut.Text = "Delete"
        Me.deletebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.deletebut.UseVisualStyleBackColor = False
        '
        'Selectbut
        '
        Me.Selectbut.BackColor = System.Drawing.Color.Transparent
        Me.Selectbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Selectbut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.Selectbut.FlatAppearance.BorderSize = 0
        Me.Selectbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.Selectbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Selectbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Selectbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Selectbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Selectbut.Image = CType(resources.GetObject("Selectbut.Image"), System.Drawing.Image)
        Me.Selectbut.Location = New System.Drawing.Point(84, 6)
        Me.Selectbut.Name = "Selectbut"
        Me.Selectbut.Size = New System.Drawing.Size(72, 68)
        Me.Selectbut.TabIndex = 1
        Me.Selectbut.Tag = "Click to add in bills for the selected Supplier"
        Me.Selectbut.Text = "&Add Bills"
        Me.Selectbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Selectbut.UseVisualStyleBackColor = False
        '
        'changebut
        '
        Me.changebut.BackColor = System.Drawing.Color.Transparent
        Me.changebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.changebut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.changebut.FlatAppearance.BorderSize = 0
        Me.changebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.changebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.changebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.changebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.changebut.Image = CType(resources.GetObject("changebut.Image"), System.Drawing.Image)
        Me.changebut.Location = New System.Drawing.Point(312, 6)
        Me.changebut.Name = "changebut"
        Me.changebut.Size = New System.Drawing.Size(72, 68)
        Me.changebut.TabIndex = 3
        Me.changebut.Tag = "Click to change a Supplier account. "
        Me.changebut.Text = "&Change"
        Me.changebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.changebut.UseVisualStyleBackColor = False
        '
        'addbut
        '
        Me.addbut.BackColor = System.Drawing.Color.Transparent
        Me.addbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.addbut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.addbut.FlatAppearance.BorderSize = 0
        Me.addbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.addbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.addbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.addbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.addbut.Image = CType(resources.GetObject("addbut.Image"), System.Drawing.Image)
        Me.addbut.Location = New System.Drawing.Point(236, 6)
        Me.addbut.Name = "addbut"
        Me.addbut.Size = New System.Drawing.Size(72, 68)
        Me.addbut.TabIndex = 2
        Me.addbut.Tag = "Click to add a new Supplier Account."
        Me.addbut.Text = "&New Supplier"
        Me.addbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.addbut.UseVisualStyleBackColor = False
        '
        'exitbut
        '
        Me.exitbut.BackColor = System.Drawing.Color.Transparent
        Me.exitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitbut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.exitbut.FlatAppearance.BorderSize = 0
        Me.exitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.exitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.exitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitbut.Image = CType(resources.GetObject("exitbut.Image"), System.Drawing.Image)
        Me.exitbut.Location = New System.Drawing.Point(8, 6)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(72, 68)
        Me.exitbut.TabIndex = 0
        Me.exitbut.Tag = "Click to exit Supplier list."
        Me.exitbut.Text = "E&xit"
        Me.exitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitbut.UseVisualStyleBackColor = False
        '
        'printlistbut
        '
        Me.printlistbut.BackColor = System.Drawing.Color.Transparent
        Me.printlistbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.printlistbut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.printlistbut.FlatAppearance.BorderSize = 0
        Me.printlistbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.printlistbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.printlistbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printlistbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printlistbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printlistbut.Image = CType(resources.GetObject("printlistbut.Image"), System.Drawing.Image)
        Me.printlistbut.Location = New System.Drawing.Point(464, 6)
        Me.printlistbut.Name = "printlistbut"
        Me.printlistbut.Size = New System.Drawing.Size(72, 68)
        Me.printlistbut.TabIndex = 5
        Me.printlistbut.Tag = "Click to print this list."
        Me.printlistbut.Text = "Print &List"
        Me.printlistbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printlistbut.UseVisualStyleBackColor = False
        '
        'toppanel
        '
        Me.toppanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.toppanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.toppanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.toppanel.Controls.Add(Me.topbutpanel)
        Me.toppanel.Controls.Add(Me.DeactivateCK)
        Me.toppanel.Controls.Add(Me.recentBut)
        Me.toppanel.Controls.Add(Me.recentList)
        Me.toppanel.Controls.Add(Me.findLabel)
        Me.toppanel.Controls.Add(Me.CountLabel)
        Me.toppanel.Controls.Add(Me.toplabel)
        Me.toppanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toppanel.Location = New System.Drawing.Point(0, 0)
        Me.toppanel.Name = "toppanel"
        Me.toppanel.Size = New System.Drawing.Size(1013, 42)
        Me.toppanel.TabIndex = 14
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(887, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(115, 28)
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
        Me.helpBut.Location = New System.Drawing.Point(3, 0)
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
        Me.texitbut.BackgroundImage = My.Resources.Resources.butexit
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
        Me.Tminbut.BackgroundImage = My.Resources.Resources.butmin1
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
        'recentBut
        '
        Me.recentBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.recentBut.BackColor = System.Drawing.Color.Transparent
        Me.recentBut.FlatAppearance.BorderSize = 0
        Me.recentBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.recentBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.recentBut.ForeColor = System.Drawing.Color.Navy
        Me.recentBut.Image = CType(resources.GetObject("recentBut.Image"), System.Drawing.Image)
        Me.recentBut.Location = New System.Drawing.Point(163, 5)
        Me.recentBut.Name = "recentBut"
        Me.recentBut.Size = New System.Drawing.Size(35, 32)
        Me.recentBut.TabIndex = 83
        Me.recentBut.Tag = "Click this button to recent accounts selected."
        Me.recentBut.UseVisualStyleBackColor = False
        '
        'recentList
        '
        Me.recentList.DropDownHeight = 406
        Me.recentList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.recentList.DropDownWidth = 220
        Me.recentList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.recentList.FormattingEnabled = True
        Me.recentList.IntegralHeight = False
        Me.recentList.ItemHeight = 15
        Me.recentList.Location = New System.Drawing.Point(163, 10)
        Me.recentList.MaxDropDownItems = 20
        Me.recentList.Name = "recentList"
        Me.recentList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.recentList.Size = New System.Drawing.Size(20, 23)
        Me.recentList.TabIndex = 82
        Me.recentList.Tag = "Select from a list Recently found customers"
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
        'botpanel
        '
        Me.botpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.botpanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botpanel.Controls.Add(Me.refreshBut)
        Me.botpanel.Controls.Add(Me.MemoLabel)
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 669)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(1013, 38)
        Me.botpanel.TabIndex = 21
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
        'MemoLabel
        '
        Me.MemoLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        'helpbox
        '
        Me.helpbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.Location = New System.Drawing.Point(593, 10)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(408, 19)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Tag = "Sample Software  0400000000          info@samplesoft.example"
        Me.helpbox.Text = "Sample Software  0400000000 "
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'openSBarBut
        '
        Me.openSBarBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.openSBarBut.BackColor = System.Drawing.Color.Transparent
        Me.openSBarBut.FlatAppearance.BorderSize = 0
        Me.openSBarBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.openSBarBut.Image = CType(resources.GetObject("openSBarBut.Image"), System.Drawing.Image)
        Me.openSBarBut.Location = New System.Drawing.Point(953, 268)
        Me.openSBarBut.Name = "openSBarBut"
        Me.openSBarBut.Size = New System.Drawing.Size(34, 34)
        Me.openSBarBut.TabIndex = 78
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
        Me.scrollPanel.Location = New System.Drawing.Point(960, 42)
        Me.scrollPanel.Name = "scrollPanel"
        Me.scrollPanel.Size = New System.Drawing.Size(53, 510)
        Me.scrollPanel.TabIndex = 77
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
        Me.PDnBut.Image = CType(resources.GetObject("PDnBut.Image"), System.Drawing.Image)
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
        Me.DnBut.Image = CType(resources.GetObject("DnBut.Image"), System.Drawing.Image)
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
        'custForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1013, 707)
        Me.ControlBox = False
        Me.Controls.Add(Me.openSBarBut)
        Me.Controls.Add(Me.findPanel)
        Me.Controls.Add(Me.resetPanel)
        Me.Controls.Add(Me.custlist)
        Me.Controls.Add(Me.scrollPanel)
        Me.Controls.Add(Me.notePanel)
        Me.Controls.Add(Me.totalPanel)
        Me.Controls.Add(Me.listPanel)
        Me.Controls.Add(Me.toppanel)
        Me.Controls.Add(Me.botpanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(105, 250)
        Me.Name = "custForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.findPanel.ResumeLayout(False)
        Me.findPanel.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.notePanel.ResumeLayout(False)
        Me.resetPanel.ResumeLayout(False)
        Me.totalPanel.ResumeLayout(False)
        Me.totalPanel.PerformLayout()
        Me.listPanel.ResumeLayout(False)
        Me.toppanel.ResumeLayout(False)
        Me.toppanel.PerformLayout()
        Me.topbutpanel.ResumeLayout(False)
        Me.botpanel.ResumeLayout(False)
        Me.scrollPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
