Namespace xmlToInv
Partial Class mainform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mainform))
        Me.biznamelabel = New System.Windows.Forms.Label()
        Me.makeBut = New System.Windows.Forms.Button()
        Me.loadnote = New System.Windows.Forms.Label()
        Me.selectBut = New System.Windows.Forms.Button()
        Me.DelBut = New System.Windows.Forms.Button()
        Me.PrintBut = New System.Windows.Forms.Button()
        Me.viewBut = New System.Windows.Forms.Button()
        Me.PrintDoc1 = New System.Drawing.Printing.PrintDocument()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BrowseBut1 = New System.Windows.Forms.Button()
        Me.devdockCh = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.stockfileBox = New System.Windows.Forms.TextBox()
        Me.KillCk = New System.Windows.Forms.CheckBox()
        Me.pntCk = New System.Windows.Forms.CheckBox()
        Me.OptCk3 = New System.Windows.Forms.RadioButton()
        Me.OptCk2 = New System.Windows.Forms.RadioButton()
        Me.OptCk1 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.prefixBox = New System.Windows.Forms.TextBox()
        Me.refreshBut = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.C1BarCode1 = New C1.Win.C1BarCode.C1BarCode()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.refreshBut2 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.explorerBut1 = New System.Windows.Forms.Button()
        Me.explorerBut2 = New System.Windows.Forms.Button()
        Me.invloadbut = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.refreshLabel1 = New System.Windows.Forms.Label()
        Me.refreshLabel2 = New System.Windows.Forms.Label()
        Me.fileListBox1 = New System.Windows.Forms.ListBox()
        Me.fileListBx2 = New System.Windows.Forms.ListBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'biznamelabel
        '
        Me.biznamelabel.BackColor = System.Drawing.Color.Lavender
        Me.biznamelabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.biznamelabel.Font = New System.Drawing.Font("Times New Roman", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.biznamelabel.ForeColor = System.Drawing.Color.Indigo
        Me.biznamelabel.Location = New System.Drawing.Point(0, 0)
        Me.biznamelabel.Margin = New System.Windows.Forms.Padding(0)
        Me.biznamelabel.Name = "biznamelabel"
        Me.biznamelabel.Size = New System.Drawing.Size(1178, 36)
        Me.biznamelabel.TabIndex = 30
        Me.biznamelabel.Text = "GarroNex Software"
        Me.biznamelabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'makeBut
        '
        Me.makeBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SkyBlue
        Me.makeBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Azure
        Me.makeBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.makeBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.makeBut.Image = CType(resources.GetObject("makeBut.Image"), System.Drawing.Image)
        Me.makeBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.makeBut.Location = New System.Drawing.Point(17, 479)
        Me.makeBut.Name = "makeBut"
        Me.makeBut.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.makeBut.Size = New System.Drawing.Size(170, 81)
        Me.makeBut.TabIndex = 31
        Me.makeBut.Text = "    Make Invoice"
        Me.makeBut.UseVisualStyleBackColor = True
        '
        'loadnote
        '
        Me.loadnote.BackColor = System.Drawing.Color.DarkOrange
        Me.loadnote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.loadnote.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loadnote.ForeColor = System.Drawing.Color.Black
        Me.loadnote.Location = New System.Drawing.Point(193, 334)
        Me.loadnote.Name = "loadnote"
        Me.loadnote.Size = New System.Drawing.Size(319, 109)
        Me.loadnote.TabIndex = 152
        Me.loadnote.Text = "Importing Files " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Please Wait !"
        Me.loadnote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.loadnote.Visible = False
        '
        'selectBut
        '
        Me.selectBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SkyBlue
        Me.selectBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Azure
        Me.selectBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.selectBut.Image = CType(resources.GetObject("selectBut.Image"), System.Drawing.Image)
        Me.selectBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.selectBut.Location = New System.Drawing.Point(17, 67)
        Me.selectBut.Name = "selectBut"
        Me.selectBut.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.selectBut.Size = New System.Drawing.Size(170, 81)
        Me.selectBut.TabIndex = 153
        Me.selectBut.Text = "Select All"
        Me.selectBut.UseVisualStyleBackColor = True
        '
        'DelBut
        '
        Me.DelBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SkyBlue
        Me.DelBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Azure
        Me.DelBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DelBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DelBut.Image = CType(resources.GetObject("DelBut.Image"), System.Drawing.Image)
        Me.DelBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DelBut.Location = New System.Drawing.Point(17, 170)
        Me.DelBut.Name = "DelBut"
        Me.DelBut.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.DelBut.Size = New System.Drawing.Size(170, 81)
        Me.DelBut.TabIndex = 154
        Me.DelBut.Text = "     Delete Selected"
        Me.DelBut.UseVisualStyleBackColor = True
        '
        'PrintBut
        '
        Me.PrintBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SkyBlue
        Me.PrintBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Azure
        Me.PrintBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PrintBut.Image = CType(resources.GetObject("PrintBut.Image"), System.Drawing.Image)
        Me.PrintBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrintBut.Location = New System.Drawing.Point(17, 273)
        Me.PrintBut.Name = "PrintBut"
        Me.PrintBut.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.PrintBut.Size = New System.Drawing.Size(170, 81)
        Me.PrintBut.TabIndex = 155
        Me.PrintBut.Text = "     Print Selected"
        Me.PrintBut.UseVisualStyleBackColor = True
        '
        'viewBut
        '
        Me.viewBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SkyBlue
        Me.viewBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Azure
        Me.viewBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.viewBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.viewBut.Image = CType(resources.GetObject("viewBut.Image"), System.Drawing.Image)
        Me.viewBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.viewBut.Location = New System.Drawing.Point(17, 376)
        Me.viewBut.Name = "viewBut"
        Me.viewBut.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.viewBut.Size = New System.Drawing.Size(170, 81)
        Me.viewBut.TabIndex = 156
        Me.viewBut.Text = "View Order"
        Me.viewBut.UseVisualStyleBackColor = True
        '
        'PrintDoc1
        '
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBox1.Controls.Add(Me.BrowseBut1)
        Me.GroupBox1.Controls.Add(Me.devdockCh)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.stockfileBox)
        Me.GroupBox1.Controls.Add(Me.KillCk)
        Me.GroupBox1.Controls.Add(Me.pntCk)
        Me.GroupBox1.Controls.Add(Me.OptCk3)
        Me.GroupBox1.Controls.Add(Me.OptCk2)
        Me.GroupBox1.Controls.Add(Me.OptCk1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.prefixBox)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(529, 226)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(308, 348)
        Me.GroupBox1.TabIndex = 157
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " OPTIONS "
        '
        'BrowseBut1
        '
        Me.BrowseBut1.BackColor = System.Drawing.Color.CornflowerBlue
        Me.BrowseBut1.FlatAppearance.BorderColor = System.Drawing.Color.RoyalBlue
        Me.BrowseBut1.FlatAppearance.BorderSize = 0
        Me.BrowseBut1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SkyBlue
        Me.BrowseBut1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Azure
        Me.BrowseBut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseBut1.ForeColor = System.Drawing.Color.White
        Me.BrowseBut1.Image = CType(resources.GetObject("BrowseBut1.Image"), System.Drawing.Image)
        Me.BrowseBut1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BrowseBut1.Location = New System.Drawing.Point(22, 296)
        Me.BrowseBut1.Name = "BrowseBut1"
        Me.BrowseBut1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BrowseBut1.Size = New System.Drawing.Size(270, 37)
        Me.BrowseBut1.TabIndex = 178
        Me.BrowseBut1.Text = "  Set Ftpsync.exe Folder"
        Me.BrowseBut1.UseVisualStyleBackColor = False
        '
        'devdockCh
        '
        Me.devdockCh.AutoSize = True
        Me.devdockCh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devdockCh.Location = New System.Drawing.Point(22, 183)
        Me.devdockCh.Name = "devdockCh"
        Me.devdockCh.Size = New System.Drawing.Size(253, 22)
        Me.devdockCh.TabIndex = 12
        Me.devdockCh.Text = "Print Delivery Docket After Invoice "
        Me.devdockCh.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(19, 269)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 18)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Stock File Name "
        '
        'stockfileBox
        '
        Me.stockfileBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.stockfileBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stockfileBox.Location = New System.Drawing.Point(144, 267)
        Me.stockfileBox.MaxLength = 8
        Me.stockfileBox.Name = "stockfileBox"
        Me.stockfileBox.Size = New System.Drawing.Size(148, 22)
        Me.stockfileBox.TabIndex = 10
        Me.stockfileBox.Tag = "Input Book Prefix"
        Me.stockfileBox.Text = "A"
        Me.stockfileBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'KillCk
        '
        Me.KillCk.AutoSize = True
        Me.KillCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KillCk.Location = New System.Drawing.Point(22, 239)
        Me.KillCk.Name = "KillCk"
        Me.KillCk.Size = New System.Drawing.Size(270, 22)
        Me.KillCk.TabIndex = 9
        Me.KillCk.Text = "Auto Delete Order After Invoice Made"
        Me.KillCk.UseVisualStyleBackColor = True
        '
        'pntCk
        '
        Me.pntCk.AutoSize = True
        Me.pntCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pntCk.Location = New System.Drawing.Point(22, 211)
        Me.pntCk.Name = "pntCk"
        Me.pntCk.Size = New System.Drawing.Size(258, 22)
        Me.pntCk.TabIndex = 8
        Me.pntCk.Text = "Auto Print Order After Invoice Made"
        Me.pntCk.UseVisualStyleBackColor = True
        '
        'OptCk3
        '
        Me.OptCk3.AutoSize = True
        Me.OptCk3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptCk3.Location = New System.Drawing.Point(22, 98)
        Me.OptCk3.Name = "OptCk3"
        Me.OptCk3.Size = New System.Drawing.Size(128, 22)
        Me.OptCk3.TabIndex = 7
        Me.OptCk3.TabStop = True
        Me.OptCk3.Text = "Make as Quote"
        Me.OptCk3.UseVisualStyleBackColor = True
        '
        'OptCk2
        '
        Me.OptCk2.AutoSize = True
        Me.OptCk2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptCk2.Location = New System.Drawing.Point(22, 60)
        Me.OptCk2.Name = "OptCk2"
        Me.OptCk2.Size = New System.Drawing.Size(148, 22)
        Me.OptCk2.TabIndex = 6
        Me.OptCk2.TabStop = True
        Me.OptCk2.Text = "Make as Job Card"
        Me.OptCk2.UseVisualStyleBackColor = True
        '
        'OptCk1
        '
        Me.OptCk1.AutoSize = True
        Me.OptCk1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptCk1.Location = New System.Drawing.Point(22, 24)
        Me.OptCk1.Name = "OptCk1"
        Me.OptCk1.Size = New System.Drawing.Size(133, 22)
        Me.OptCk1.TabIndex = 5
        Me.OptCk1.TabStop = True
        Me.OptCk1.Text = "Make as Invoice"
        Me.OptCk1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 138)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(154, 18)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Make in Invoice Book "
        '
        'prefixBox
        '
        Me.prefixBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.prefixBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prefixBox.Location = New System.Drawing.Point(173, 131)
        Me.prefixBox.MaxLength = 1
        Me.prefixBox.Name = "prefixBox"
        Me.prefixBox.Size = New System.Drawing.Size(31, 29)
        Me.prefixBox.TabIndex = 3
        Me.prefixBox.Tag = "Input Book Prefix"
        Me.prefixBox.Text = "A"
        Me.prefixBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'refreshBut
        '
        Me.refreshBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SkyBlue
        Me.refreshBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Azure
        Me.refreshBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refreshBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.refreshBut.Image = CType(resources.GetObject("refreshBut.Image"), System.Drawing.Image)
        Me.refreshBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.refreshBut.Location = New System.Drawing.Point(199, 679)
        Me.refreshBut.Name = "refreshBut"
        Me.refreshBut.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.refreshBut.Size = New System.Drawing.Size(150, 53)
        Me.refreshBut.TabIndex = 158
        Me.refreshBut.Text = "  Refresh List"
        Me.refreshBut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.refreshBut.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(620, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(171, 50)
        Me.Label3.TabIndex = 159
        Me.Label3.Text = "XML Files to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice Module"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(499, 55)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(151, 155)
        Me.PictureBox1.TabIndex = 160
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(640, 700)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 161
        Me.Label4.Text = "Version 28.06"
        '
        'C1BarCode1
        '
        Me.C1BarCode1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.C1BarCode1.BarHeight = 45
        Me.C1BarCode1.BarWide = 3
        Me.C1BarCode1.CodeType = C1.Win.C1BarCode.CodeTypeEnum.Ansi39x
        Me.C1BarCode1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1BarCode1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.C1BarCode1.Location = New System.Drawing.Point(443, -12)
        Me.C1BarCode1.Name = "C1BarCode1"
        Me.C1BarCode1.ShowText = True
        Me.C1BarCode1.Size = New System.Drawing.Size(370, 48)
        Me.C1BarCode1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.C1BarCode1.TabIndex = 162
        Me.C1BarCode1.Text = "(400)(90)"
        Me.C1BarCode1.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(538, 580)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(132, 81)
        Me.Button1.TabIndex = 163
        Me.Button1.Text = "Get New Orders"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(698, 580)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(132, 81)
        Me.Button2.TabIndex = 164
        Me.Button2.Text = "Send all to Web"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseVisualStyleBackColor = True
        '
        'refreshBut2
        '
        Me.refreshBut2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SkyBlue
        Me.refreshBut2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Azure
        Me.refreshBut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refreshBut2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.refreshBut2.Image = CType(resources.GetObject("refreshBut2.Image"), System.Drawing.Image)
        Me.refreshBut2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.refreshBut2.Location = New System.Drawing.Point(863, 679)
        Me.refreshBut2.Name = "refreshBut2"
        Me.refreshBut2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.refreshBut2.Size = New System.Drawing.Size(150, 53)
        Me.refreshBut2.TabIndex = 166
        Me.refreshBut2.Text = "  Refresh List"
        Me.refreshBut2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.refreshBut2.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(271, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(121, 24)
        Me.Label5.TabIndex = 167
        Me.Label5.Text = "ORDERS IN"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(942, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 24)
        Me.Label6.TabIndex = 168
        Me.Label6.Text = "ORDERS OUT "
        '
        'explorerBut1
        '
        Me.explorerBut1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SkyBlue
        Me.explorerBut1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Azure
        Me.explorerBut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.explorerBut1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.explorerBut1.Image = CType(resources.GetObject("explorerBut1.Image"), System.Drawing.Image)
        Me.explorerBut1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.explorerBut1.Location = New System.Drawing.Point(355, 679)
        Me.explorerBut1.Name = "explorerBut1"
        Me.explorerBut1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.explorerBut1.Size = New System.Drawing.Size(150, 53)
        Me.explorerBut1.TabIndex = 169
        Me.explorerBut1.Text = "  Open Folder"
        Me.explorerBut1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.explorerBut1.UseVisualStyleBackColor = True
        '
        'explorerBut2
        '
        Me.explorerBut2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SkyBlue
        Me.explorerBut2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Azure
        Me.explorerBut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.explorerBut2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.explorerBut2.Image = CType(resources.GetObject("explorerBut2.Image"), System.Drawing.Image)
        Me.explorerBut2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.explorerBut2.Location = New System.Drawing.Point(1019, 679)
        Me.explorerBut2.Name = "explorerBut2"
        Me.explorerBut2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.explorerBut2.Size = New System.Drawing.Size(150, 53)
        Me.explorerBut2.TabIndex = 170
        Me.explorerBut2.Text = "  Open Folder"
        Me.explorerBut2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.explorerBut2.UseVisualStyleBackColor = True
        '
        'invloadbut
        '
        Me.invloadbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SkyBlue
        Me.invloadbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Azure
        Me.invloadbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invloadbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.invloadbut.Image = CType(resources.GetObject("invloadbut.Image"), System.Drawing.Image)
        Me.invloadbut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.invloadbut.Location = New System.Drawing.Point(17, 582)
        Me.invloadbut.Name = "invloadbut"
        Me.invloadbut.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.invloadbut.Size = New System.Drawing.Size(170, 81)
        Me.invloadbut.TabIndex = 171
        Me.invloadbut.Text = "     Open Invoicing"
        Me.invloadbut.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.Location = New System.Drawing.Point(497, 606)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 25)
        Me.Label7.TabIndex = 172
        '
        'Label8
        '
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.Location = New System.Drawing.Point(826, 607)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 25)
        Me.Label8.TabIndex = 173
        '
        'refreshLabel1
        '
        Me.refreshLabel1.BackColor = System.Drawing.Color.DarkMagenta
        Me.refreshLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refreshLabel1.ForeColor = System.Drawing.Color.White
        Me.refreshLabel1.Location = New System.Drawing.Point(246, 226)
        Me.refreshLabel1.Name = "refreshLabel1"
        Me.refreshLabel1.Size = New System.Drawing.Size(199, 285)
        Me.refreshLabel1.TabIndex = 174
        Me.refreshLabel1.Text = "REFRESH LIST" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Changes may" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "have been done "
        Me.refreshLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.refreshLabel1.Visible = False
        '
        'refreshLabel2
        '
        Me.refreshLabel2.BackColor = System.Drawing.Color.DarkMagenta
        Me.refreshLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refreshLabel2.ForeColor = System.Drawing.Color.White
        Me.refreshLabel2.Location = New System.Drawing.Point(913, 230)
        Me.refreshLabel2.Name = "refreshLabel2"
        Me.refreshLabel2.Size = New System.Drawing.Size(199, 285)
        Me.refreshLabel2.TabIndex = 175
        Me.refreshLabel2.Text = "REFRESH LIST" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Changes may" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "have been done " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.refreshLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.refreshLabel2.Visible = False
        '
        'fileListBox1
        '
        Me.fileListBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.fileListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fileListBox1.FormattingEnabled = True
        Me.fileListBox1.ItemHeight = 18
        Me.fileListBox1.Location = New System.Drawing.Point(203, 67)
        Me.fileListBox1.Name = "fileListBox1"
        Me.fileListBox1.ScrollAlwaysVisible = True
        Me.fileListBox1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.fileListBox1.Size = New System.Drawing.Size(299, 598)
        Me.fileListBox1.Sorted = True
        Me.fileListBox1.TabIndex = 176
        Me.fileListBox1.Tag = """Select the file you wish to make an invoice for."""
        '
        'fileListBx2
        '
        Me.fileListBx2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.fileListBx2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fileListBx2.FormattingEnabled = True
        Me.fileListBx2.ItemHeight = 18
        Me.fileListBx2.Location = New System.Drawing.Point(867, 67)
        Me.fileListBx2.Name = "fileListBx2"
        Me.fileListBx2.ScrollAlwaysVisible = True
        Me.fileListBx2.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.fileListBx2.Size = New System.Drawing.Size(299, 598)
        Me.fileListBx2.Sorted = True
        Me.fileListBx2.TabIndex = 177
        Me.fileListBx2.Tag = "Select the  file you wish to send."
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'mainform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.CornflowerBlue
        Me.ClientSize = New System.Drawing.Size(1178, 744)
        Me.Controls.Add(Me.refreshLabel2)
        Me.Controls.Add(Me.fileListBx2)
        Me.Controls.Add(Me.refreshLabel1)
        Me.Controls.Add(Me.loadnote)
        Me.Controls.Add(Me.fileListBox1)
        Me.Controls.Add(Me.invloadbut)
        Me.Controls.Add(Me.explorerBut2)
        Me.Controls.Add(Me.explorerBut1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.refreshBut2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.C1BarCode1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.refreshBut)
        Me.Controls.Add(Me.viewBut)
        Me.Controls.Add(Me.PrintBut)
        Me.Controls.Add(Me.DelBut)
        Me.Controls.Add(Me.selectBut)
        Me.Controls.Add(Me.makeBut)
        Me.Controls.Add(Me.biznamelabel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "mainform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "mainForm"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
