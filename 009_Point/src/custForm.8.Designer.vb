Namespace Point
Partial Class custForm


    ' The layout: positions follow the shared model of this form in the other parts; controls the
    ' model lacks sit in rows below it until the form's own code places them.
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
        Me.Selectbut = New System.Windows.Forms.Button()
        Me.changebut = New System.Windows.Forms.Button()
        Me.deletebut = New System.Windows.Forms.Button()
        Me.addbut = New System.Windows.Forms.Button()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.listPanel = New System.Windows.Forms.Panel()
        Me.findBut = New System.Windows.Forms.Button()
        Me.upbut = New System.Windows.Forms.Button()
        Me.printBut = New System.Windows.Forms.Button()
        Me.botpanel = New System.Windows.Forms.Panel()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.FaxLabel = New System.Windows.Forms.Label()
        Me.FaxBox = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.findLabel = New System.Windows.Forms.Label()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.DnBut = New System.Windows.Forms.Button()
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
        Me.Ratecol = New System.Windows.Forms.ColumnHeader()
        Me.termCol = New System.Windows.Forms.ColumnHeader()
        Me.araynumCol = New System.Windows.Forms.ColumnHeader()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.toplabel = New System.Windows.Forms.Label()
        Me.ClearKey = New System.Windows.Forms.Label()
        Me.RightKey = New System.Windows.Forms.Label()
        Me.LeftKey = New System.Windows.Forms.Label()
        Me.DelKey = New System.Windows.Forms.Label()
        Me.enterKey = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Spacekey = New System.Windows.Forms.Label()
        Me.key11 = New System.Windows.Forms.Label()
        Me.key12 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.key13 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.key16 = New System.Windows.Forms.Label()
        Me.key15 = New System.Windows.Forms.Label()
        Me.key14 = New System.Windows.Forms.Label()
        Me.key10 = New System.Windows.Forms.Label()
        Me.key9 = New System.Windows.Forms.Label()
        Me.key2 = New System.Windows.Forms.Label()
        Me.key22 = New System.Windows.Forms.Label()
        Me.key3 = New System.Windows.Forms.Label()
        Me.key24 = New System.Windows.Forms.Label()
        Me.key26 = New System.Windows.Forms.Label()
        Me.key21 = New System.Windows.Forms.Label()
        Me.key8 = New System.Windows.Forms.Label()
        Me.key25 = New System.Windows.Forms.Label()
        Me.key7 = New System.Windows.Forms.Label()
        Me.key20 = New System.Windows.Forms.Label()
        Me.key6 = New System.Windows.Forms.Label()
        Me.key4 = New System.Windows.Forms.Label()
        Me.key19 = New System.Windows.Forms.Label()
        Me.key18 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.key1 = New System.Windows.Forms.Label()
        Me.Spacekey1 = New System.Windows.Forms.Label()
        Me.key5 = New System.Windows.Forms.Label()
        Me.key17 = New System.Windows.Forms.Label()
        Me.key23 = New System.Windows.Forms.Label()
        Me.capskey = New System.Windows.Forms.Label()
        Me.Nkey3 = New System.Windows.Forms.Label()
        Me.Nkey2 = New System.Windows.Forms.Label()
        Me.Nkey1 = New System.Windows.Forms.Label()
        Me.Nkey6 = New System.Windows.Forms.Label()
        Me.Nkey5 = New System.Windows.Forms.Label()
        Me.Nkey4 = New System.Windows.Forms.Label()
        Me.Nkey9 = New System.Windows.Forms.Label()
        Me.Nkey8 = New System.Windows.Forms.Label()
        Me.Nkey7 = New System.Windows.Forms.Label()
        Me.backkey = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Nkey0 = New System.Windows.Forms.Label()
        Me.butPanel = New System.Windows.Forms.Panel()
        Me.hiddenTextBox = New System.Windows.Forms.TextBox()
        Me.KeyBdBut = New System.Windows.Forms.Button()
        Me.Timerscroll = New System.Windows.Forms.Timer(Me.components)
        Me.finduntickBut = New System.Windows.Forms.Button()
        Me.findtickBut = New System.Windows.Forms.Button()
        Me.openSBarBut = New System.Windows.Forms.Button()
        Me.scrollPanel = New System.Windows.Forms.Panel()
        Me.openBut = New System.Windows.Forms.Button()
        Me.LeftBut = New System.Windows.Forms.Button()
        Me.PDnBut = New System.Windows.Forms.Button()
        Me.RighBut = New System.Windows.Forms.Button()
        Me.PUpBut = New System.Windows.Forms.Button()
        Me.PBotBut = New System.Windows.Forms.Button()
        Me.PTopBut = New System.Windows.Forms.Button()
        Me.recentBut = New System.Windows.Forms.Button()
        Me.recentList = New System.Windows.Forms.ComboBox()
        Me.refreshBut = New System.Windows.Forms.Button()
        Me.HideCk = New System.Windows.Forms.CheckBox()
        Me.DeactivateCK = New System.Windows.Forms.CheckBox()
        Me.otherCk = New System.Windows.Forms.CheckBox()
        Me.noteCk = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        Me.PhLabel.Name = "PhLabel"
        Me.PhLabel.AutoSize = True
        Me.PhLabel.BackColor = System.Drawing.Color.Transparent
        Me.PhLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PhLabel.Location = New System.Drawing.Point(4, 11)
        Me.PhLabel.Size = New System.Drawing.Size(28, 15)
        Me.PhLabel.Text = " Ph."
        Me.PhLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PhBox.Name = "PhBox"
        Me.PhBox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.PhBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PhBox.Location = New System.Drawing.Point(35, 9)
        Me.PhBox.Size = New System.Drawing.Size(110, 20)
        Me.PhBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mobLabel.Name = "mobLabel"
        Me.mobLabel.AutoSize = True
        Me.mobLabel.BackColor = System.Drawing.Color.Transparent
        Me.mobLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.mobLabel.Location = New System.Drawing.Point(301, 11)
        Me.mobLabel.Size = New System.Drawing.Size(32, 15)
        Me.mobLabel.Text = "Mob"
        Me.mobLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.spareLabel.Name = "spareLabel"
        Me.spareLabel.BackColor = System.Drawing.Color.Transparent
        Me.spareLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spareLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spareLabel.Location = New System.Drawing.Point(455, 11)
        Me.spareLabel.Size = New System.Drawing.Size(106, 15)
        Me.spareLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.spareLabel.Text = "spare"
        Me.CodeLabel.Name = "CodeLabel"
        Me.CodeLabel.BackColor = System.Drawing.Color.Transparent
        Me.CodeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CodeLabel.Location = New System.Drawing.Point(731, 11)
        Me.CodeLabel.Size = New System.Drawing.Size(110, 15)
        Me.CodeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CodeLabel.Text = "Code"
        Me.sparebox.Name = "sparebox"
        Me.sparebox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.sparebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sparebox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sparebox.Location = New System.Drawing.Point(568, 9)
        Me.sparebox.Size = New System.Drawing.Size(153, 20)
        Me.sparebox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mobbox.Name = "mobbox"
        Me.mobbox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.mobbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.mobbox.Location = New System.Drawing.Point(336, 9)
        Me.mobbox.Size = New System.Drawing.Size(110, 20)
        Me.mobbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.totalPanel.Name = "totalPanel"
        Me.totalPanel.BackColor = System.Drawing.Color.Silver
        Me.totalPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.totalPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalPanel.Location = New System.Drawing.Point(0, 552)
        Me.totalPanel.Size = New System.Drawing.Size(1013, 37)
        Me.codebox.Name = "codebox"
        Me.codebox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.codebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.codebox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.codebox.Location = New System.Drawing.Point(847, 9)
        Me.codebox.Size = New System.Drawing.Size(153, 20)
        Me.codebox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.findPanel.Name = "findPanel"
        Me.findPanel.BackColor = System.Drawing.Color.LightGray
        Me.findPanel.Location = New System.Drawing.Point(276, 157)
        Me.findPanel.Size = New System.Drawing.Size(459, 400)
        Me.findPanel.Visible = False
        Me.findOkBut.Name = "findOkBut"
        Me.findOkBut.BackColor = System.Drawing.Color.LightGray
        Me.findOkBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findOkBut.ForeColor = System.Drawing.Color.Black
        Me.findOkBut.Location = New System.Drawing.Point(162, 191)
        Me.findOkBut.Size = New System.Drawing.Size(66, 63)
        Me.findOkBut.Text = "All &Find"
        Me.FindExitBut.Name = "FindExitBut"
        Me.FindExitBut.BackColor = System.Drawing.Color.LightGray
        Me.FindExitBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FindExitBut.ForeColor = System.Drawing.Color.Black
        Me.FindExitBut.Location = New System.Drawing.Point(16, 191)
        Me.FindExitBut.Size = New System.Drawing.Size(66, 63)
        Me.FindExitBut.Text = " E&xit"
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.BackColor = System.Drawing.Color.Blue
        Me.tmaxbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmaxbut.ForeColor = System.Drawing.Color.White
        Me.tmaxbut.Location = New System.Drawing.Point(59, 0)
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.Text = "[]"
        Me.texitbut.Name = "texitbut"
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.Dock = System.Windows.Forms.DockStyle.Right
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(87, 0)
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.Text = "X"
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(31, 0)
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.Text = "_"
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topbutpanel.Location = New System.Drawing.Point(887, 7)
        Me.topbutpanel.Size = New System.Drawing.Size(115, 28)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.helpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpBut.ForeColor = System.Drawing.Color.White
        Me.helpBut.Location = New System.Drawing.Point(3, 0)
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.Text = "?"
        Me.helpbox.Name = "helpbox"
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.Location = New System.Drawing.Point(593, 10)
        Me.helpbox.Size = New System.Drawing.Size(408, 19)
        Me.helpbox.Text = "Sample Software  0400000000 "
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Selectbut.Name = "Selectbut"
        Me.Selectbut.BackColor = System.Drawing.Color.Transparent
        Me.Selectbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Selectbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Selectbut.Location = New System.Drawing.Point(80, 4)
        Me.Selectbut.Size = New System.Drawing.Size(70, 44)
        Me.Selectbut.Text = "&Select"
        Me.changebut.Name = "changebut"
        Me.changebut.BackColor = System.Drawing.Color.LightGray
        Me.changebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.changebut.Location = New System.Drawing.Point(228, 4)
        Me.changebut.Size = New System.Drawing.Size(70, 44)
        Me.changebut.Text = "&Change"
        Me.deletebut.Name = "deletebut"
        Me.deletebut.BackColor = System.Drawing.Color.LightGray
        Me.deletebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deletebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.deletebut.Location = New System.Drawing.Point(302, 4)
        Me.deletebut.Size = New System.Drawing.Size(70, 44)
        Me.deletebut.Text = "&Delete"
        Me.addbut.Name = "addbut"
        Me.addbut.BackColor = System.Drawing.Color.LightGray
        Me.addbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.addbut.Location = New System.Drawing.Point(154, 4)
        Me.addbut.Size = New System.Drawing.Size(70, 44)
        Me.addbut.Text = "&Add"
        Me.exitbut.Name = "exitbut"
        Me.exitbut.BackColor = System.Drawing.Color.LightGray
        Me.exitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitbut.Location = New System.Drawing.Point(6, 4)
        Me.exitbut.Size = New System.Drawing.Size(70, 44)
        Me.exitbut.Text = "E&xit"
        Me.listPanel.Name = "listPanel"
        Me.listPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.listPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.listPanel.Location = New System.Drawing.Point(0, 589)
        Me.listPanel.Size = New System.Drawing.Size(1013, 80)
        Me.listPanel.Visible = False
        Me.findBut.Name = "findBut"
        Me.findBut.BackColor = System.Drawing.Color.LightGray
        Me.findBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.findBut.Location = New System.Drawing.Point(376, 4)
        Me.findBut.Size = New System.Drawing.Size(70, 44)
        Me.findBut.Text = "&Find"
        Me.upbut.Name = "upbut"
        Me.upbut.Location = New System.Drawing.Point(850, 138)
        Me.upbut.Size = New System.Drawing.Size(90, 20)
        Me.upbut.Text = "up"
        Me.printBut.Name = "printBut"
        Me.printBut.BackColor = System.Drawing.Color.LightGray
        Me.printBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printBut.Location = New System.Drawing.Point(450, 4)
        Me.printBut.Size = New System.Drawing.Size(70, 44)
        Me.printBut.Text = "&Print List"
        Me.botpanel.Name = "botpanel"
        Me.botpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 669)
        Me.botpanel.Size = New System.Drawing.Size(1013, 38)
        Me.FaxLabel.Name = "FaxLabel"
        Me.FaxLabel.AutoSize = True
        Me.FaxLabel.BackColor = System.Drawing.Color.Transparent
        Me.FaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FaxLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FaxLabel.Location = New System.Drawing.Point(153, 11)
        Me.FaxLabel.Size = New System.Drawing.Size(27, 15)
        Me.FaxLabel.Text = "Fax"
        Me.FaxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.FaxBox.Name = "FaxBox"
        Me.FaxBox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.FaxBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FaxBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FaxBox.Location = New System.Drawing.Point(183, 9)
        Me.FaxBox.Size = New System.Drawing.Size(110, 20)
        Me.FaxBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.findLabel.Name = "findLabel"
        Me.findLabel.BackColor = System.Drawing.Color.Lavender
        Me.findLabel.ForeColor = System.Drawing.Color.Indigo
        Me.findLabel.Location = New System.Drawing.Point(60, 12)
        Me.findLabel.Size = New System.Drawing.Size(100, 18)
        Me.findLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.findLabel.Text = "find"
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.BackColor = System.Drawing.Color.Lavender
        Me.CountLabel.ForeColor = System.Drawing.Color.Indigo
        Me.CountLabel.Location = New System.Drawing.Point(10, 12)
        Me.CountLabel.Size = New System.Drawing.Size(45, 18)
        Me.CountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CountLabel.Text = "Count"
        Me.DnBut.Name = "DnBut"
        Me.DnBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DnBut.Location = New System.Drawing.Point(0, 404)
        Me.DnBut.Size = New System.Drawing.Size(53, 53)
        Me.DnBut.Text = "Dn"
        Me.MemoLabel.Name = "MemoLabel"
        Me.MemoLabel.BackColor = System.Drawing.Color.Lavender
        Me.MemoLabel.ForeColor = System.Drawing.Color.Indigo
        Me.MemoLabel.Location = New System.Drawing.Point(64, 10)
        Me.MemoLabel.Size = New System.Drawing.Size(525, 19)
        Me.MemoLabel.Text = "Memo:"
        Me.MemoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.custlist.Name = "custlist"
        Me.custlist.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.custlist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.custlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.custlist.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.custlist.FullRowSelect = True
        Me.custlist.HideSelection = False
        Me.custlist.Location = New System.Drawing.Point(0, 42)
        Me.custlist.Size = New System.Drawing.Size(960, 510)
        Me.custlist.View = System.Windows.Forms.View.Details
        Me.custlist.VirtualMode = True
        Me.custlist.MultiSelect = True
        Me.custnumcol.Text = "No."
        Me.custnumcol.Width = 50
        Me.Namecol.Text = "Name"
        Me.Namecol.Width = 200
        Me.ContactCol.Text = "Contact"
        Me.ContactCol.Width = 110
        Me.Add1Col.Text = "Address"
        Me.Add1Col.Width = 200
        Me.Add2Col.Text = "Second Address"
        Me.Add2Col.Width = 150
        Me.Emailcol.Text = "Email"
        Me.Emailcol.Width = 150
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(242, 17)
        Me.GroupBox1.Size = New System.Drawing.Size(202, 282)
        Me.GroupBox1.Text = "Search only in fields selected."
        Me.findTextBox.Name = "findTextBox"
        Me.findTextBox.BackColor = System.Drawing.Color.White
        Me.findTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findTextBox.Location = New System.Drawing.Point(28, 45)
        Me.findTextBox.Size = New System.Drawing.Size(191, 26)
        Me.MobCk.Name = "MobCk"
        Me.MobCk.AutoSize = True
        Me.MobCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MobCk.Location = New System.Drawing.Point(11, 196)
        Me.MobCk.Size = New System.Drawing.Size(122, 19)
        Me.MobCk.Text = "&9 Mobile Number"
        Me.CodeCk.Name = "CodeCk"
        Me.CodeCk.AutoSize = True
        Me.CodeCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeCk.Location = New System.Drawing.Point(11, 176)
        Me.CodeCk.Size = New System.Drawing.Size(65, 19)
        Me.CodeCk.Text = "&8 Code"
        Me.SpareCk.Name = "SpareCk"
        Me.SpareCk.AutoSize = True
        Me.SpareCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpareCk.Location = New System.Drawing.Point(11, 156)
        Me.SpareCk.Size = New System.Drawing.Size(69, 19)
        Me.SpareCk.Text = "&7 Spare"
        Me.ContactCk.Name = "ContactCk"
        Me.ContactCk.AutoSize = True
        Me.ContactCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContactCk.Location = New System.Drawing.Point(11, 136)
        Me.ContactCk.Size = New System.Drawing.Size(114, 19)
        Me.ContactCk.Text = "&6 Contact Name"
        Me.PhCk.Name = "PhCk"
        Me.PhCk.AutoSize = True
        Me.PhCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhCk.Location = New System.Drawing.Point(11, 116)
        Me.PhCk.Size = New System.Drawing.Size(120, 19)
        Me.PhCk.Text = "&5 Phone Number"
        Me.PostCk.Name = "PostCk"
        Me.PostCk.AutoSize = True
        Me.PostCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PostCk.Location = New System.Drawing.Point(11, 96)
        Me.PostCk.Size = New System.Drawing.Size(92, 19)
        Me.PostCk.Text = "&4 Post Code"
        Me.cityCk.Name = "cityCk"
        Me.cityCk.AutoSize = True
        Me.cityCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cityCk.Location = New System.Drawing.Point(11, 76)
        Me.cityCk.Size = New System.Drawing.Size(92, 19)
        Me.cityCk.Text = "&3 City / State"
        Me.AddCk.Name = "AddCk"
        Me.AddCk.AutoSize = True
        Me.AddCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddCk.Location = New System.Drawing.Point(11, 56)
        Me.AddCk.Size = New System.Drawing.Size(80, 19)
        Me.AddCk.Text = "&2 Address"
        Me.NameCk.Name = "NameCk"
        Me.NameCk.AutoSize = True
        Me.NameCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameCk.Location = New System.Drawing.Point(11, 36)
        Me.NameCk.Size = New System.Drawing.Size(70, 19)
        Me.NameCk.Text = "&1 Name"
        Me.Label2.Name = "Label2"
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 24)
        Me.Label2.Size = New System.Drawing.Size(211, 54)
        Me.Label2.Text = "Type text to find in list."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.findLetBox.Name = "findLetBox"
        Me.findLetBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.findLetBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findLetBox.Location = New System.Drawing.Point(28, 122)
        Me.findLetBox.Size = New System.Drawing.Size(191, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 86)
        Me.Label3.Size = New System.Drawing.Size(211, 69)
        Me.Label3.Text = "Find names starting with the 1st. letter. [ABC] or [Blank] = all. "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FirstCk.Name = "FirstCk"
        Me.FirstCk.AutoSize = True
        Me.FirstCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstCk.Location = New System.Drawing.Point(11, 16)
        Me.FirstCk.Size = New System.Drawing.Size(96, 19)
        Me.FirstCk.Text = "&0 First Name"
        Me.findsavebut.Name = "findsavebut"
        Me.findsavebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findsavebut.Location = New System.Drawing.Point(139, 23)
        Me.findsavebut.Size = New System.Drawing.Size(57, 36)
        Me.findsavebut.Text = "&Save"
        Me.Label7.Name = "Label7"
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Location = New System.Drawing.Point(0, 3)
        Me.Label7.Size = New System.Drawing.Size(3, 395)
        Me.Label7.Text = "Label7"
        Me.Label6.Name = "Label6"
        Me.Label6.BackColor = System.Drawing.Color.DarkGray
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label6.Location = New System.Drawing.Point(0, 397)
        Me.Label6.Size = New System.Drawing.Size(457, 3)
        Me.Label6.Text = "Label6"
        Me.Label5.Name = "Label5"
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Size = New System.Drawing.Size(457, 3)
        Me.Label5.Text = "Label5"
        Me.Label4.Name = "Label4"
        Me.Label4.BackColor = System.Drawing.Color.DarkGray
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Location = New System.Drawing.Point(454, 3)
        Me.Label4.Size = New System.Drawing.Size(3, 395)
        Me.Label4.Text = "Label4"
        Me.EmailCk.Name = "EmailCk"
        Me.EmailCk.AutoSize = True
        Me.EmailCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailCk.Location = New System.Drawing.Point(11, 216)
        Me.EmailCk.Size = New System.Drawing.Size(58, 19)
        Me.EmailCk.Text = "&Email"
        Me.SubFindBut.Name = "SubFindBut"
        Me.SubFindBut.BackColor = System.Drawing.Color.LightGray
        Me.SubFindBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubFindBut.ForeColor = System.Drawing.Color.Black
        Me.SubFindBut.Location = New System.Drawing.Point(89, 191)
        Me.SubFindBut.Size = New System.Drawing.Size(66, 63)
        Me.SubFindBut.Text = "&List Find"
        Me.BalCol.Text = "Points"
        Me.BalCol.Width = 60
        Me.Ratecol.Text = "Rate"
        Me.Ratecol.Width = 40
        Me.termCol.Text = "Terms"
        Me.termCol.Width = 45
        Me.araynumCol.Text = "Row"
        Me.araynumCol.Width = 45
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(84, 400)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Visible = False
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.toplabel.Name = "toplabel"
        Me.toplabel.BackColor = System.Drawing.Color.Transparent
        Me.toplabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toplabel.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toplabel.ForeColor = System.Drawing.Color.Indigo
        Me.toplabel.Location = New System.Drawing.Point(0, 0)
        Me.toplabel.Size = New System.Drawing.Size(1013, 42)
        Me.toplabel.Text = "List Screen"
        Me.toplabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ClearKey.Name = "ClearKey"
        Me.ClearKey.Location = New System.Drawing.Point(662, 138)
        Me.ClearKey.Size = New System.Drawing.Size(90, 20)
        Me.ClearKey.Text = "Clear"
        Me.RightKey.Name = "RightKey"
        Me.RightKey.Location = New System.Drawing.Point(380, 138)
        Me.RightKey.Size = New System.Drawing.Size(90, 20)
        Me.RightKey.Text = ">"
        Me.LeftKey.Name = "LeftKey"
        Me.LeftKey.Location = New System.Drawing.Point(286, 138)
        Me.LeftKey.Size = New System.Drawing.Size(90, 20)
        Me.LeftKey.Text = "<"
        Me.DelKey.Name = "DelKey"
        Me.DelKey.Location = New System.Drawing.Point(474, 138)
        Me.DelKey.Size = New System.Drawing.Size(90, 20)
        Me.DelKey.Text = "Del"
        Me.enterKey.Name = "enterKey"
        Me.enterKey.Location = New System.Drawing.Point(756, 138)
        Me.enterKey.Size = New System.Drawing.Size(90, 20)
        Me.enterKey.Text = "Enter"
        Me.Label62.Name = "Label62"
        Me.Label62.Location = New System.Drawing.Point(850, 117)
        Me.Label62.Size = New System.Drawing.Size(90, 20)
        Me.Label62.Text = "&"
        Me.Spacekey.Name = "Spacekey"
        Me.Spacekey.Location = New System.Drawing.Point(98, 138)
        Me.Spacekey.Size = New System.Drawing.Size(90, 20)
        Me.Spacekey.Text = "Space"
        Me.key11.Name = "key11"
        Me.key11.Location = New System.Drawing.Point(662, 96)
        Me.key11.Size = New System.Drawing.Size(90, 20)
        Me.key11.Text = "K"
        Me.key12.Name = "key12"
        Me.key12.Location = New System.Drawing.Point(756, 96)
        Me.key12.Size = New System.Drawing.Size(90, 20)
        Me.key12.Text = "L"
        Me.Label57.Name = "Label57"
        Me.Label57.Location = New System.Drawing.Point(850, 96)
        Me.Label57.Size = New System.Drawing.Size(90, 20)
        Me.Label57.Text = "@"
        Me.key13.Name = "key13"
        Me.key13.Location = New System.Drawing.Point(568, 117)
        Me.key13.Size = New System.Drawing.Size(90, 20)
        Me.key13.Text = "M"
        Me.Label54.Name = "Label54"
        Me.Label54.Location = New System.Drawing.Point(662, 117)
        Me.Label54.Size = New System.Drawing.Size(90, 20)
        Me.Label54.Text = "-"
        Me.key16.Name = "key16"
        Me.key16.Location = New System.Drawing.Point(850, 75)
        Me.key16.Size = New System.Drawing.Size(90, 20)
        Me.key16.Text = "P"
        Me.key15.Name = "key15"
        Me.key15.Location = New System.Drawing.Point(756, 75)
        Me.key15.Size = New System.Drawing.Size(90, 20)
        Me.key15.Text = "O"
        Me.key14.Name = "key14"
        Me.key14.Location = New System.Drawing.Point(474, 117)
        Me.key14.Size = New System.Drawing.Size(90, 20)
        Me.key14.Text = "N"
        Me.key10.Name = "key10"
        Me.key10.Location = New System.Drawing.Point(568, 96)
        Me.key10.Size = New System.Drawing.Size(90, 20)
        Me.key10.Text = "J"
        Me.key9.Name = "key9"
        Me.key9.Location = New System.Drawing.Point(662, 75)
        Me.key9.Size = New System.Drawing.Size(90, 20)
        Me.key9.Text = "I"
        Me.key2.Name = "key2"
        Me.key2.Location = New System.Drawing.Point(380, 117)
        Me.key2.Size = New System.Drawing.Size(90, 20)
        Me.key2.Text = "B"
        Me.key22.Name = "key22"
        Me.key22.Location = New System.Drawing.Point(286, 117)
        Me.key22.Size = New System.Drawing.Size(90, 20)
        Me.key22.Text = "V"
        Me.key3.Name = "key3"
        Me.key3.Location = New System.Drawing.Point(192, 117)
        Me.key3.Size = New System.Drawing.Size(90, 20)
        Me.key3.Text = "C"
        Me.key24.Name = "key24"
        Me.key24.Location = New System.Drawing.Point(98, 117)
        Me.key24.Size = New System.Drawing.Size(90, 20)
        Me.key24.Text = "X"
        Me.key26.Name = "key26"
        Me.key26.Location = New System.Drawing.Point(4, 117)
        Me.key26.Size = New System.Drawing.Size(90, 20)
        Me.key26.Text = "Z"
        Me.key21.Name = "key21"
        Me.key21.Location = New System.Drawing.Point(568, 75)
        Me.key21.Size = New System.Drawing.Size(90, 20)
        Me.key21.Text = "U"
        Me.key8.Name = "key8"
        Me.key8.Location = New System.Drawing.Point(474, 96)
        Me.key8.Size = New System.Drawing.Size(90, 20)
        Me.key8.Text = "H"
        Me.key25.Name = "key25"
        Me.key25.Location = New System.Drawing.Point(474, 75)
        Me.key25.Size = New System.Drawing.Size(90, 20)
        Me.key25.Text = "Y"
        Me.key7.Name = "key7"
        Me.key7.Location = New System.Drawing.Point(380, 96)
        Me.key7.Size = New System.Drawing.Size(90, 20)
        Me.key7.Text = "G"
        Me.key20.Name = "key20"
        Me.key20.Location = New System.Drawing.Point(380, 75)
        Me.key20.Size = New System.Drawing.Size(90, 20)
        Me.key20.Text = "T"
        Me.key6.Name = "key6"
        Me.key6.Location = New System.Drawing.Point(286, 96)
        Me.key6.Size = New System.Drawing.Size(90, 20)
        Me.key6.Text = "F"
        Me.key4.Name = "key4"
        Me.key4.Location = New System.Drawing.Point(192, 96)
        Me.key4.Size = New System.Drawing.Size(90, 20)
        Me.key4.Text = "D"
        Me.key19.Name = "key19"
        Me.key19.Location = New System.Drawing.Point(98, 96)
        Me.key19.Size = New System.Drawing.Size(90, 20)
        Me.key19.Text = "S"
        Me.key18.Name = "key18"
        Me.key18.Location = New System.Drawing.Point(286, 75)
        Me.key18.Size = New System.Drawing.Size(90, 20)
        Me.key18.Text = "R"
        Me.Label23.Name = "Label23"
        Me.Label23.Location = New System.Drawing.Point(220, 34)
        Me.Label23.Size = New System.Drawing.Size(120, 20)
        Me.Label23.Text = "Points per $"
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key1.Name = "key1"
        Me.key1.Location = New System.Drawing.Point(4, 96)
        Me.key1.Size = New System.Drawing.Size(90, 20)
        Me.key1.Text = "A"
        Me.Spacekey1.Name = "Spacekey1"
        Me.Spacekey1.Location = New System.Drawing.Point(192, 138)
        Me.Spacekey1.Size = New System.Drawing.Size(90, 20)
        Me.Spacekey1.Text = "Space"
        Me.key5.Name = "key5"
        Me.key5.Location = New System.Drawing.Point(192, 75)
        Me.key5.Size = New System.Drawing.Size(90, 20)
        Me.key5.Text = "E"
        Me.key17.Name = "key17"
        Me.key17.Location = New System.Drawing.Point(4, 75)
        Me.key17.Size = New System.Drawing.Size(90, 20)
        Me.key17.Text = "Q"
        Me.key23.Name = "key23"
        Me.key23.Location = New System.Drawing.Point(98, 75)
        Me.key23.Size = New System.Drawing.Size(90, 20)
        Me.key23.Text = "W"
        Me.capskey.Name = "capskey"
        Me.capskey.Location = New System.Drawing.Point(4, 138)
        Me.capskey.Size = New System.Drawing.Size(90, 20)
        Me.capskey.Text = "Caps"
        Me.Nkey3.Name = "Nkey3"
        Me.Nkey3.Location = New System.Drawing.Point(192, 54)
        Me.Nkey3.Size = New System.Drawing.Size(90, 20)
        Me.Nkey3.Text = "3"
        Me.Nkey2.Name = "Nkey2"
        Me.Nkey2.Location = New System.Drawing.Point(98, 54)
        Me.Nkey2.Size = New System.Drawing.Size(90, 20)
        Me.Nkey2.Text = "2"
        Me.Nkey1.Name = "Nkey1"
        Me.Nkey1.Location = New System.Drawing.Point(4, 54)
        Me.Nkey1.Size = New System.Drawing.Size(90, 20)
        Me.Nkey1.Text = "1"
        Me.Nkey6.Name = "Nkey6"
        Me.Nkey6.Location = New System.Drawing.Point(474, 54)
        Me.Nkey6.Size = New System.Drawing.Size(90, 20)
        Me.Nkey6.Text = "6"
        Me.Nkey5.Name = "Nkey5"
        Me.Nkey5.Location = New System.Drawing.Point(380, 54)
        Me.Nkey5.Size = New System.Drawing.Size(90, 20)
        Me.Nkey5.Text = "5"
        Me.Nkey4.Name = "Nkey4"
        Me.Nkey4.Location = New System.Drawing.Point(286, 54)
        Me.Nkey4.Size = New System.Drawing.Size(90, 20)
        Me.Nkey4.Text = "4"
        Me.Nkey9.Name = "Nkey9"
        Me.Nkey9.Location = New System.Drawing.Point(756, 54)
        Me.Nkey9.Size = New System.Drawing.Size(90, 20)
        Me.Nkey9.Text = "9"
        Me.Nkey8.Name = "Nkey8"
        Me.Nkey8.Location = New System.Drawing.Point(662, 54)
        Me.Nkey8.Size = New System.Drawing.Size(90, 20)
        Me.Nkey8.Text = "8"
        Me.Nkey7.Name = "Nkey7"
        Me.Nkey7.Location = New System.Drawing.Point(568, 54)
        Me.Nkey7.Size = New System.Drawing.Size(90, 20)
        Me.Nkey7.Text = "7"
        Me.backkey.Name = "backkey"
        Me.backkey.Location = New System.Drawing.Point(568, 138)
        Me.backkey.Size = New System.Drawing.Size(90, 20)
        Me.backkey.Text = "Back"
        Me.Label56.Name = "Label56"
        Me.Label56.Location = New System.Drawing.Point(756, 117)
        Me.Label56.Size = New System.Drawing.Size(90, 20)
        Me.Label56.Text = "."
        Me.Nkey0.Name = "Nkey0"
        Me.Nkey0.Location = New System.Drawing.Point(850, 54)
        Me.Nkey0.Size = New System.Drawing.Size(90, 20)
        Me.Nkey0.Text = "0"
        Me.butPanel.Name = "butPanel"
        Me.butPanel.Location = New System.Drawing.Point(4, 159)
        Me.butPanel.Size = New System.Drawing.Size(90, 20)
        Me.hiddenTextBox.Name = "hiddenTextBox"
        Me.hiddenTextBox.Location = New System.Drawing.Point(98, 159)
        Me.hiddenTextBox.Size = New System.Drawing.Size(90, 20)
        Me.KeyBdBut.Name = "KeyBdBut"
        Me.KeyBdBut.Location = New System.Drawing.Point(524, 4)
        Me.KeyBdBut.Size = New System.Drawing.Size(90, 44)
        Me.KeyBdBut.Text = "KeyBd"
        Me.finduntickBut.Name = "finduntickBut"
        Me.finduntickBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.finduntickBut.Location = New System.Drawing.Point(139, 108)
        Me.finduntickBut.Size = New System.Drawing.Size(57, 36)
        Me.finduntickBut.Text = "&Untick"
        Me.findtickBut.Name = "findtickBut"
        Me.findtickBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findtickBut.Location = New System.Drawing.Point(139, 66)
        Me.findtickBut.Size = New System.Drawing.Size(57, 36)
        Me.findtickBut.Text = "&Tick All"
        Me.openSBarBut.Name = "openSBarBut"
        Me.openSBarBut.BackColor = System.Drawing.Color.Transparent
        Me.openSBarBut.Location = New System.Drawing.Point(953, 268)
        Me.openSBarBut.Size = New System.Drawing.Size(34, 34)
        Me.openSBarBut.Text = "openSBar"
        Me.scrollPanel.Name = "scrollPanel"
        Me.scrollPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.scrollPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.scrollPanel.Location = New System.Drawing.Point(960, 42)
        Me.scrollPanel.Size = New System.Drawing.Size(53, 510)
        Me.scrollPanel.Visible = False
        Me.openBut.Name = "openBut"
        Me.openBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.openBut.Location = New System.Drawing.Point(0, 212)
        Me.openBut.Size = New System.Drawing.Size(53, 53)
        Me.openBut.Text = "open"
        Me.LeftBut.Name = "LeftBut"
        Me.LeftBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LeftBut.Location = New System.Drawing.Point(0, 298)
        Me.LeftBut.Size = New System.Drawing.Size(53, 53)
        Me.LeftBut.Text = "Left"
        Me.PDnBut.Name = "PDnBut"
        Me.PDnBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PDnBut.Location = New System.Drawing.Point(0, 351)
        Me.PDnBut.Size = New System.Drawing.Size(53, 53)
        Me.PDnBut.Text = "PDn"
        Me.RighBut.Name = "RighBut"
        Me.RighBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.RighBut.Location = New System.Drawing.Point(0, 159)
        Me.RighBut.Size = New System.Drawing.Size(53, 53)
        Me.RighBut.Text = "Righ"
        Me.PUpBut.Name = "PUpBut"
        Me.PUpBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.PUpBut.Location = New System.Drawing.Point(0, 106)
        Me.PUpBut.Size = New System.Drawing.Size(53, 53)
        Me.PUpBut.Text = "PUp"
        Me.PBotBut.Name = "PBotBut"
        Me.PBotBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PBotBut.Location = New System.Drawing.Point(0, 457)
        Me.PBotBut.Size = New System.Drawing.Size(53, 53)
        Me.PBotBut.Text = "PBot"
        Me.PTopBut.Name = "PTopBut"
        Me.PTopBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.PTopBut.Location = New System.Drawing.Point(0, 0)
        Me.PTopBut.Size = New System.Drawing.Size(53, 53)
        Me.PTopBut.Text = "PTop"
        Me.recentBut.Name = "recentBut"
        Me.recentBut.BackColor = System.Drawing.Color.Transparent
        Me.recentBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.recentBut.ForeColor = System.Drawing.Color.Navy
        Me.recentBut.Location = New System.Drawing.Point(163, 5)
        Me.recentBut.Size = New System.Drawing.Size(60, 32)
        Me.recentBut.Text = "recent"
        Me.recentList.Name = "recentList"
        Me.recentList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.recentList.Location = New System.Drawing.Point(225, 10)
        Me.recentList.Size = New System.Drawing.Size(20, 23)
        Me.refreshBut.Name = "refreshBut"
        Me.refreshBut.BackColor = System.Drawing.Color.Transparent
        Me.refreshBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refreshBut.ForeColor = System.Drawing.Color.Indigo
        Me.refreshBut.Location = New System.Drawing.Point(4, 6)
        Me.refreshBut.Size = New System.Drawing.Size(58, 27)
        Me.refreshBut.Text = "Refresh"
        Me.HideCk.Name = "HideCk"
        Me.HideCk.AutoSize = True
        Me.HideCk.BackColor = System.Drawing.Color.Magenta
        Me.HideCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HideCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.HideCk.Location = New System.Drawing.Point(28, 160)
        Me.HideCk.Size = New System.Drawing.Size(137, 19)
        Me.HideCk.Text = "Hide Deactivated"
        Me.DeactivateCK.Name = "DeactivateCK"
        Me.DeactivateCK.AutoSize = True
        Me.DeactivateCK.BackColor = System.Drawing.Color.Magenta
        Me.DeactivateCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeactivateCK.ForeColor = System.Drawing.Color.Indigo
        Me.DeactivateCK.Location = New System.Drawing.Point(750, 12)
        Me.DeactivateCK.Size = New System.Drawing.Size(137, 19)
        Me.DeactivateCK.Text = "Hide Deactivated"
        Me.otherCk.Name = "otherCk"
        Me.otherCk.Location = New System.Drawing.Point(11, 256)
        Me.otherCk.Size = New System.Drawing.Size(120, 19)
        Me.otherCk.Text = "&Other addresses"
        Me.otherCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noteCk.Name = "noteCk"
        Me.noteCk.Location = New System.Drawing.Point(11, 236)
        Me.noteCk.Size = New System.Drawing.Size(80, 19)
        Me.noteCk.Text = "&Notes"
        Me.noteCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.custlist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.custnumcol, Me.Namecol, Me.ContactCol, Me.Add1Col, Me.Add2Col, Me.Emailcol, Me.BalCol, Me.araynumCol})
        Me.totalPanel.Controls.Add(Me.PhLabel)
        Me.totalPanel.Controls.Add(Me.PhBox)
        Me.totalPanel.Controls.Add(Me.mobLabel)
        Me.totalPanel.Controls.Add(Me.spareLabel)
        Me.totalPanel.Controls.Add(Me.CodeLabel)
        Me.totalPanel.Controls.Add(Me.sparebox)
        Me.totalPanel.Controls.Add(Me.mobbox)
        Me.Controls.Add(Me.totalPanel)
        Me.totalPanel.Controls.Add(Me.codebox)
        Me.Controls.Add(Me.findPanel)
        Me.findPanel.Controls.Add(Me.findOkBut)
        Me.findPanel.Controls.Add(Me.FindExitBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.Controls.Add(Me.topbutpanel)
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.listPanel.Controls.Add(Me.Selectbut)
        Me.listPanel.Controls.Add(Me.changebut)
        Me.listPanel.Controls.Add(Me.deletebut)
        Me.listPanel.Controls.Add(Me.addbut)
        Me.listPanel.Controls.Add(Me.exitbut)
        Me.Controls.Add(Me.listPanel)
        Me.listPanel.Controls.Add(Me.findBut)
        Me.listPanel.Controls.Add(Me.upbut)
        Me.listPanel.Controls.Add(Me.printBut)
        Me.Controls.Add(Me.botpanel)
        Me.totalPanel.Controls.Add(Me.FaxLabel)
        Me.totalPanel.Controls.Add(Me.FaxBox)
        Me.Controls.Add(Me.findLabel)
        Me.Controls.Add(Me.CountLabel)
        Me.scrollPanel.Controls.Add(Me.DnBut)
        Me.botpanel.Controls.Add(Me.MemoLabel)
        Me.Controls.Add(Me.custlist)
        Me.findPanel.Controls.Add(Me.GroupBox1)
        Me.findPanel.Controls.Add(Me.findTextBox)
        Me.GroupBox1.Controls.Add(Me.MobCk)
        Me.GroupBox1.Controls.Add(Me.CodeCk)
        Me.GroupBox1.Controls.Add(Me.SpareCk)
        Me.GroupBox1.Controls.Add(Me.ContactCk)
        Me.GroupBox1.Controls.Add(Me.PhCk)
        Me.GroupBox1.Controls.Add(Me.PostCk)
        Me.GroupBox1.Controls.Add(Me.cityCk)
        Me.GroupBox1.Controls.Add(Me.AddCk)
        Me.GroupBox1.Controls.Add(Me.NameCk)
        Me.findPanel.Controls.Add(Me.Label2)
        Me.findPanel.Controls.Add(Me.findLetBox)
        Me.findPanel.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.FirstCk)
        Me.GroupBox1.Controls.Add(Me.findsavebut)
        Me.findPanel.Controls.Add(Me.Label7)
        Me.findPanel.Controls.Add(Me.Label6)
        Me.findPanel.Controls.Add(Me.Label5)
        Me.findPanel.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.EmailCk)
        Me.findPanel.Controls.Add(Me.SubFindBut)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.toplabel)
        Me.listPanel.Controls.Add(Me.ClearKey)
        Me.listPanel.Controls.Add(Me.RightKey)
        Me.listPanel.Controls.Add(Me.LeftKey)
        Me.listPanel.Controls.Add(Me.DelKey)
        Me.listPanel.Controls.Add(Me.enterKey)
        Me.listPanel.Controls.Add(Me.Label62)
        Me.listPanel.Controls.Add(Me.Spacekey)
        Me.listPanel.Controls.Add(Me.key11)
        Me.listPanel.Controls.Add(Me.key12)
        Me.listPanel.Controls.Add(Me.Label57)
        Me.listPanel.Controls.Add(Me.key13)
        Me.listPanel.Controls.Add(Me.Label54)
        Me.listPanel.Controls.Add(Me.key16)
        Me.listPanel.Controls.Add(Me.key15)
        Me.listPanel.Controls.Add(Me.key14)
        Me.listPanel.Controls.Add(Me.key10)
        Me.listPanel.Controls.Add(Me.key9)
        Me.listPanel.Controls.Add(Me.key2)
        Me.listPanel.Controls.Add(Me.key22)
        Me.listPanel.Controls.Add(Me.key3)
        Me.listPanel.Controls.Add(Me.key24)
        Me.listPanel.Controls.Add(Me.key26)
        Me.listPanel.Controls.Add(Me.key21)
        Me.listPanel.Controls.Add(Me.key8)
        Me.listPanel.Controls.Add(Me.key25)
        Me.listPanel.Controls.Add(Me.key7)
        Me.listPanel.Controls.Add(Me.key20)
        Me.listPanel.Controls.Add(Me.key6)
        Me.listPanel.Controls.Add(Me.key4)
        Me.listPanel.Controls.Add(Me.key19)
        Me.listPanel.Controls.Add(Me.key18)
        Me.Controls.Add(Me.Label23)
        Me.listPanel.Controls.Add(Me.key1)
        Me.listPanel.Controls.Add(Me.Spacekey1)
        Me.listPanel.Controls.Add(Me.key5)
        Me.listPanel.Controls.Add(Me.key17)
        Me.listPanel.Controls.Add(Me.key23)
        Me.listPanel.Controls.Add(Me.capskey)
        Me.listPanel.Controls.Add(Me.Nkey3)
        Me.listPanel.Controls.Add(Me.Nkey2)
        Me.listPanel.Controls.Add(Me.Nkey1)
        Me.listPanel.Controls.Add(Me.Nkey6)
        Me.listPanel.Controls.Add(Me.Nkey5)
        Me.listPanel.Controls.Add(Me.Nkey4)
        Me.listPanel.Controls.Add(Me.Nkey9)
        Me.listPanel.Controls.Add(Me.Nkey8)
        Me.listPanel.Controls.Add(Me.Nkey7)
        Me.listPanel.Controls.Add(Me.backkey)
        Me.listPanel.Controls.Add(Me.Label56)
        Me.listPanel.Controls.Add(Me.Nkey0)
        Me.listPanel.Controls.Add(Me.butPanel)
        Me.listPanel.Controls.Add(Me.hiddenTextBox)
        Me.listPanel.Controls.Add(Me.KeyBdBut)
        Me.GroupBox1.Controls.Add(Me.finduntickBut)
        Me.GroupBox1.Controls.Add(Me.findtickBut)
        Me.Controls.Add(Me.openSBarBut)
        Me.Controls.Add(Me.scrollPanel)
        Me.scrollPanel.Controls.Add(Me.openBut)
        Me.scrollPanel.Controls.Add(Me.LeftBut)
        Me.scrollPanel.Controls.Add(Me.PDnBut)
        Me.scrollPanel.Controls.Add(Me.RighBut)
        Me.scrollPanel.Controls.Add(Me.PUpBut)
        Me.scrollPanel.Controls.Add(Me.PBotBut)
        Me.scrollPanel.Controls.Add(Me.PTopBut)
        Me.Controls.Add(Me.recentBut)
        Me.Controls.Add(Me.recentList)
        Me.botpanel.Controls.Add(Me.refreshBut)
        Me.findPanel.Controls.Add(Me.HideCk)
        Me.Controls.Add(Me.DeactivateCK)
        Me.GroupBox1.Controls.Add(Me.otherCk)
        Me.GroupBox1.Controls.Add(Me.noteCk)
        Me.toplabel.SendToBack()
        Me.ClientSize = New System.Drawing.Size(1016, 730)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "custForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
    End Sub

End Class
End Namespace
