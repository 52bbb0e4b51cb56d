Partial Class custInputForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(custInputForm))
        Me.C1Spell1 = New C1.Win.C1Spell.C1Spell()
        Me.mainpanel = New System.Windows.Forms.Panel()
        Me.USIbox = New System.Windows.Forms.TextBox()
        Me.WebBox = New System.Windows.Forms.TextBox()
        Me.SFSFck = New System.Windows.Forms.CheckBox()
        Me.contactNumbox = New System.Windows.Forms.TextBox()
        Me.Notepanel = New System.Windows.Forms.Panel()
        Me.Emailbut = New System.Windows.Forms.Button()
        Me.Docbut = New System.Windows.Forms.Button()
        Me.notesbox = New System.Windows.Forms.TextBox()
        Me.spellnoteBut = New System.Windows.Forms.Button()
        Me.ResizeNoteBut = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LastDatebox = New System.Windows.Forms.TextBox()
        Me.bsbnameBox = New System.Windows.Forms.TextBox()
        Me.bsbNoBox = New System.Windows.Forms.TextBox()
        Me.bankactbox = New System.Windows.Forms.TextBox()
        Me.AcctLabel = New System.Windows.Forms.Label()
        Me.bsbNoLabel = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SpareLabel = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Codelabel = New System.Windows.Forms.Label()
        Me.nowbut = New System.Windows.Forms.Button()
        Me.memoBox = New System.Windows.Forms.TextBox()
        Me.PointBALBox = New System.Windows.Forms.TextBox()
        Me.SpareBox = New System.Windows.Forms.TextBox()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.CodeBox = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.MDBox = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.EmailBox = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.mobBox = New System.Windows.Forms.TextBox()
        Me.swapBut = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PcodeBox2 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cityBox2 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.AddressBox2 = New System.Windows.Forms.TextBox()
        Me.LinkBox = New System.Windows.Forms.TextBox()
        Me.okbut = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LastINVbox = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Termsbox = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.taxbox = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Faxbox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.phbox = New System.Windows.Forms.TextBox()
        Me.banklabel = New System.Windows.Forms.Label()
        Me.Contactbox = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Pcodebox1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.citybox1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Addressbox1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Firstbox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.namebox = New System.Windows.Forms.TextBox()
        Me.mailOpt2 = New System.Windows.Forms.RadioButton()
        Me.mailOpt1 = New System.Windows.Forms.RadioButton()
        Me.docCk = New System.Windows.Forms.CheckBox()
        Me.MemoCk = New System.Windows.Forms.CheckBox()
        Me.DepRemitLabel = New System.Windows.Forms.Label()
        Me.payActCk = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.acctbox = New System.Windows.Forms.TextBox()
        Me.webLable = New System.Windows.Forms.Label()
        Me.usiLabel = New System.Windows.Forms.Label()
        Me.ABAck = New System.Windows.Forms.CheckBox()
        Me.topPanel = New System.Windows.Forms.Panel()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.topLabel = New System.Windows.Forms.Label()
        Me.botPanel = New System.Windows.Forms.Panel()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.mainpanel.SuspendLayout()
        Me.Notepanel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.topPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.botPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'C1Spell1
        '
        Me.C1Spell1.CustomDictFiles = New String() {"custom.txt"}
        Me.C1Spell1.DialogChangedWord = ""
        Me.C1Spell1.DialogProp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.C1Spell1.DialogProp.Location = New System.Drawing.Point(0, 0)
        Me.C1Spell1.DialogProp.Title = "Spelling Check"
        Me.C1Spell1.HelpBtnVisible = True
        Me.C1Spell1.IgnoreWithNumbers = True
        Me.C1Spell1.IntegerTag = 0
        Me.C1Spell1.MainDictFile = ""
        Me.C1Spell1.OptionBtnVisible = True
        Me.C1Spell1.Tag = ""
        Me.C1Spell1.UnderlineColor = System.Drawing.Color.Red
        '
        'mainpanel
        '
        Me.mainpanel.BackColor = System.Drawing.Color.White
        Me.mainpanel.BackgroundImage = CType(resources.GetObject("mainpanel.BackgroundImage"), System.Drawing.Image)
        Me.mainpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mainpanel.Controls.Add(Me.USIbox)
        Me.mainpanel.Controls.Add(Me.WebBox)
        Me.mainpanel.Controls.Add(Me.SFSFck)
        Me.mainpanel.Controls.Add(Me.contactNumbox)
        Me.mainpanel.Controls.Add(Me.Notepanel)
        Me.mainpanel.Controls.Add(Me.LastDatebox)
        Me.mainpanel.Controls.Add(Me.bsbnameBox)
        Me.mainpanel.Controls.Add(Me.bsbNoBox)
        Me.mainpanel.Controls.Add(Me.bankactbox)
        Me.mainpanel.Controls.Add(Me.AcctLabel)
        Me.mainpanel.Controls.Add(Me.bsbNoLabel)
        Me.mainpanel.Controls.Add(Me.Label21)
        Me.mainpanel.Controls.Add(Me.Panel2)
        Me.mainpanel.Controls.Add(Me.Panel1)
        Me.mainpanel.Controls.Add(Me.nowbut)
        Me.mainpanel.Controls.Add(Me.memoBox)
        Me.mainpanel.Controls.Add(Me.PointBALBox)
        Me.mainpanel.Controls.Add(Me.SpareBox)
        Me.mainpanel.Controls.Add(Me.exitbut)
        Me.mainpanel.Controls.Add(Me.CodeBox)
        Me.mainpanel.Controls.Add(Me.Label28)
        Me.mainpanel.Controls.Add(Me.MDBox)
        Me.mainpanel.Controls.Add(Me.Label27)
        Me.mainpanel.Controls.Add(Me.EmailBox)
        Me.mainpanel.Controls.Add(Me.Label26)
        Me.mainpanel.Controls.Add(Me.mobBox)
        Me.mainpanel.Controls.Add(Me.swapBut)
        Me.mainpanel.Controls.Add(Me.Label4)
        Me.mainpanel.Controls.Add(Me.PcodeBox2)
        Me.mainpanel.Controls.Add(Me.Label23)
        Me.mainpanel.Controls.Add(Me.cityBox2)
        Me.mainpanel.Controls.Add(Me.Label25)
        Me.mainpanel.Controls.Add(Me.AddressBox2)
        Me.mainpanel.Controls.Add(Me.LinkBox)
        Me.mainpanel.Controls.Add(Me.okbut)
        Me.mainpanel.Controls.Add(Me.Label19)
        Me.mainpanel.Controls.Add(Me.Label18)
        Me.mainpanel.Controls.Add(Me.LastINVbox)
        Me.mainpanel.Controls.Add(Me.Label17)
        Me.mainpanel.Controls.Add(Me.Label15)
        Me.mainpanel.Controls.Add(Me.Termsbox)
        Me.mainpanel.Controls.Add(Me.Label14)
        Me.mainpanel.Controls.Add(Me.taxbox)
        Me.mainpanel.Controls.Add(Me.Label13)
        Me.mainpanel.Controls.Add(Me.Faxbox)
        Me.mainpanel.Controls.Add(Me.Label12)
        Me.mainpanel.Controls.Add(Me.phbox)
        Me.mainpanel.Controls.Add(Me.banklabel)
        Me.mainpanel.Controls.Add(Me.Contactbox)
        Me.mainpanel.Controls.Add(Me.Label10)
        Me.mainpanel.Controls.Add(Me.Pcodebox1)
        Me.mainpanel.Controls.Add(Me.Label9)
        Me.mainpanel.Controls.Add(Me.citybox1)
        Me.mainpanel.Controls.Add(Me.Label8)
        Me.mainpanel.Controls.Add(Me.Addressbox1)
        Me.mainpanel.Controls.Add(Me.Label7)
        Me.mainpanel.Controls.Add(Me.Firstbox)
        Me.mainpanel.Controls.Add(Me.Label1)
        Me.mainpanel.Controls.Add(Me.namebox)
        Me.mainpanel.Controls.Add(Me.mailOpt2)
        Me.mainpanel.Controls.Add(Me.mailOpt1)
        Me.mainpanel.Controls.Add(Me.docCk)
        Me.mainpanel.Controls.Add(Me.MemoCk)
        Me.mainpanel.Controls.Add(Me.DepRemitLabel)
        Me.mainpanel.Controls.Add(Me.payActCk)
        Me.mainpanel.Controls.Add(Me.Label20)
        Me.mainpanel.Controls.Add(Me.acctbox)
        Me.mainpanel.Controls.Add(Me.webLable)
        Me.mainpanel.Controls.Add(Me.usiLabel)
        Me.mainpanel.Controls.Add(Me.ABAck)
        Me.mainpanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mainpanel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.mainpanel.Location = New System.Drawing.Point(0, 42)
        Me.mainpanel.Name = "mainpanel"
        Me.mainpanel.Size = New System.Drawing.Size(771, 504)
        Me.mainpanel.TabIndex = 0
        '
        'USIbox
        '
        Me.USIbox.BackColor = System.Drawing.Color.White
        Me.USIbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.USIbox.Location = New System.Drawing.Point(535, 403)
        Me.USIbox.MaxLength = 14
        Me.USIbox.Name = "USIbox"
        Me.USIbox.Size = New System.Drawing.Size(121, 22)
        Me.USIbox.TabIndex = 116
        Me.USIbox.Tag = "Enter APRA Super Fund USI Number can get from super company.  Not needed for self " & _
    "managed funds. "
        Me.USIbox.Visible = False
        '
        'WebBox
        '
        Me.WebBox.BackColor = System.Drawing.Color.White
        Me.WebBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WebBox.Location = New System.Drawing.Point(511, 377)
        Me.WebBox.MaxLength = 45
        Me.WebBox.Name = "WebBox"
        Me.WebBox.Size = New System.Drawing.Size(241, 21)
        Me.WebBox.TabIndex = 114
        Me.WebBox.Tag = "Enter Web address for Self Managed Super Fund Only."
        Me.WebBox.Visible = False
        '
        'SFSFck
        '
        Me.SFSFck.BackColor = System.Drawing.Color.Transparent
        Me.SFSFck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SFSFck.ForeColor = System.Drawing.Color.SaddleBrown
        Me.SFSFck.Location = New System.Drawing.Point(514, 335)
        Me.SFSFck.Name = "SFSFck"
        Me.SFSFck.Padding = New System.Windows.Forms.Padding(6, 1, 0, 0)
        Me.SFSFck.Size = New System.Drawing.Size(241, 22)
        Me.SFSFck.TabIndex = 113
        Me.SFSFck.Tag = "When ticked the Super fund is self Managed"
        Me.SFSFck.Text = "Super is a Self Managed Super Fund"
        Me.SFSFck.UseVisualStyleBackColor = False
        Me.SFSFck.Visible = False
        '
        'contactNumbox
        '
        Me.contactNumbox.BackColor = System.Drawing.Color.Lavender
        Me.contactNumbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contactNumbox.Location = New System.Drawing.Point(131, 233)
        Me.contactNumbox.MaxLength = 2
        Me.contactNumbox.Name = "contactNumbox"
        Me.contactNumbox.ReadOnly = True
        Me.contactNumbox.Size = New System.Drawing.Size(32, 22)
        Me.contactNumbox.TabIndex = 112
        Me.contactNumbox.TabStop = False
        Me.contactNumbox.Tag = "The Contact Number"
        Me.contactNumbox.Text = " "
        Me.contactNumbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Notepanel
        '
        Me.Notepanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Notepanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.Notepanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Notepanel.Controls.Add(Me.Emailbut)
        Me.Notepanel.Controls.Add(Me.Docbut)
        Me.Notepanel.Controls.Add(Me.notesbox)
        Me.Notepanel.Controls.Add(Me.spellnoteBut)
        Me.Notepanel.Controls.Add(Me.ResizeNoteBut)
        Me.Notepanel.Controls.Add(Me.Label2)
        Me.Notepanel.Controls.Add(Me.Label3)
        Me.Notepanel.Location = New System.Drawing.Point(494, 11)
        Me.Notepanel.Name = "Notepanel"
        Me.Notepanel.Size = New System.Drawing.Size(261, 238)
        Me.Notepanel.TabIndex = 32
        '
        'Emailbut
        '
        Me.Emailbut.BackColor = System.Drawing.Color.Transparent
        Me.Emailbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Emailbut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.Emailbut.FlatAppearance.BorderSize = 0
        Me.Emailbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Emailbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Emailbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Emailbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Emailbut.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Emailbut.Image = CType(resources.GetObject("Emailbut.Image"), System.Drawing.Image)
        Me.Emailbut.Location = New System.Drawing.Point(-5, 130)
        Me.Emailbut.Name = "Emailbut"
        Me.Emailbut.Size = New System.Drawing.Size(83, 60)
        Me.Emailbut.TabIndex = 32
        Me.Emailbut.Tag = "Click to email Supplier"
        Me.Emailbut.Text = "Ok && &Email"
        Me.Emailbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Emailbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Emailbut.UseVisualStyleBackColor = False
        Me.Emailbut.Visible = False
        '
        'Docbut
        '
        Me.Docbut.BackColor = System.Drawing.Color.Transparent
        Me.Docbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Docbut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.Docbut.FlatAppearance.BorderSize = 0
        Me.Docbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Docbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Docbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Docbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Docbut.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Docbut.Image = CType(resources.GetObject("Docbut.Image"), System.Drawing.Image)
        Me.Docbut.Location = New System.Drawing.Point(-5, 47)
        Me.Docbut.Name = "Docbut"
        Me.Docbut.Size = New System.Drawing.Size(83, 60)
        Me.Docbut.TabIndex = 33
        Me.Docbut.Tag = "Click to add and show documents and pictures for this Supplier"
        Me.Docbut.Text = "&Documents"
        Me.Docbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Docbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Docbut.UseVisualStyleBackColor = False
        Me.Docbut.Visible = False
        '
        'notesbox
        '
        Me.notesbox.AcceptsTab = True
        Me.notesbox.BackColor = System.Drawing.Color.White
        Me.notesbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.notesbox.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.notesbox.ForeColor = System.Drawing.Color.Black
        Me.notesbox.HideSelection = False
        Me.notesbox.Location = New System.Drawing.Point(0, 26)
        Me.notesbox.MaxLength = 2000
        Me.notesbox.Multiline = True
        Me.notesbox.Name = "notesbox"
        Me.notesbox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.notesbox.Size = New System.Drawing.Size(261, 189)
        Me.notesbox.TabIndex = 0
        Me.notesbox.Tag = "Enter Supplier notes press enter for new line and escape to exit"
        Me.notesbox.WordWrap = False
        '
        'spellnoteBut
        '
        Me.spellnoteBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spellnoteBut.BackColor = System.Drawing.Color.Transparent
        Me.spellnoteBut.BackgroundImage = CType(resources.GetObject("spellnoteBut.BackgroundImage"), System.Drawing.Image)
        Me.spellnoteBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.spellnoteBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.spellnoteBut.FlatAppearance.BorderSize = 0
        Me.spellnoteBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.spellnoteBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.spellnoteBut.ForeColor = System.Drawing.Color.SaddleBrown
        Me.spellnoteBut.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.spellnoteBut.Location = New System.Drawing.Point(106, 1)
        Me.spellnoteBut.Name = "spellnoteBut"
        Me.spellnoteBut.Size = New System.Drawing.Size(73, 24)
        Me.spellnoteBut.TabIndex = 23
        Me.spellnoteBut.Tag = "Click to resize the notes window"
        Me.spellnoteBut.Text = "&Spelling"
        Me.spellnoteBut.UseVisualStyleBackColor = False
        '
        'ResizeNoteBut
        '
        Me.ResizeNoteBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ResizeNoteBut.BackColor = System.Drawing.Color.Transparent
        Me.ResizeNoteBut.BackgroundImage = CType(resources.GetObject("ResizeNoteBut.BackgroundImage"), System.Drawing.Image)
        Me.ResizeNoteBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ResizeNoteBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.ResizeNoteBut.FlatAppearance.BorderSize = 0
        Me.ResizeNoteBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ResizeNoteBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ResizeNoteBut.ForeColor = System.Drawing.Color.SaddleBrown
        Me.ResizeNoteBut.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ResizeNoteBut.Location = New System.Drawing.Point(185, 1)
        Me.ResizeNoteBut.Name = "ResizeNoteBut"
        Me.ResizeNoteBut.Size = New System.Drawing.Size(73, 24)
        Me.ResizeNoteBut.TabIndex = 1
        Me.ResizeNoteBut.Tag = "Click to resize the notes window"
        Me.ResizeNoteBut.Text = "&Resize"
        Me.ResizeNoteBut.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Goldenrod
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label2.Location = New System.Drawing.Point(0, 215)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label2.Size = New System.Drawing.Size(261, 23)
        Me.Label2.TabIndex = 22
        Me.Label2.Tag = ""
        Me.Label2.Text = "PRESS  [ ESC ]  TO  EXIT NOTE  INPUT. "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Goldenrod
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label3.Size = New System.Drawing.Size(261, 26)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = ""
        Me.Label3.Text = "Notes"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LastDatebox
        '
        Me.LastDatebox.BackColor = System.Drawing.Color.White
        Me.LastDatebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastDatebox.Location = New System.Drawing.Point(131, 386)
        Me.LastDatebox.MaxLength = 10
        Me.LastDatebox.Name = "LastDatebox"
        Me.LastDatebox.Size = New System.Drawing.Size(80, 22)
        Me.LastDatebox.TabIndex = 23
        Me.LastDatebox.Tag = "Date of last order"
        Me.LastDatebox.Text = "00-00-0000 "
        '
        'bsbnameBox
        '
        Me.bsbnameBox.BackColor = System.Drawing.Color.White
        Me.bsbnameBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsbnameBox.Location = New System.Drawing.Point(92, 430)
        Me.bsbnameBox.MaxLength = 28
        Me.bsbnameBox.Name = "bsbnameBox"
        Me.bsbnameBox.Size = New System.Drawing.Size(214, 22)
        Me.bsbnameBox.TabIndex = 26
        Me.bsbnameBox.Tag = "Bank Account Name that transaction is paid to."
        '
        'bsbNoBox
        '
        Me.bsbNoBox.BackColor = System.Drawing.Color.White
        Me.bsbNoBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsbNoBox.Location = New System.Drawing.Point(352, 430)
        Me.bsbNoBox.MaxLength = 17
        Me.bsbNoBox.Name = "bsbNoBox"
        Me.bsbNoBox.Size = New System.Drawing.Size(59, 22)
        Me.bsbNoBox.TabIndex = 27
        Me.bsbNoBox.Tag = "BSB number that  transaction is paid to.  Format is ###-###"
        Me.bsbNoBox.Text = "###-###"
        '
        'bankactbox
        '
        Me.bankactbox.BackColor = System.Drawing.Color.White
        Me.bankactbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bankactbox.Location = New System.Drawing.Point(493, 430)
        Me.bankactbox.MaxLength = 17
        Me.bankactbox.Name = "bankactbox"
        Me.bankactbox.Size = New System.Drawing.Size(76, 22)
        Me.bankactbox.TabIndex = 28
        Me.bankactbox.Tag = "Account number the transaction is paid to."
        Me.bankactbox.Text = "000000000"
        '
        'AcctLabel
        '
        Me.AcctLabel.BackColor = System.Drawing.Color.Transparent
        Me.AcctLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AcctLabel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.AcctLabel.Location = New System.Drawing.Point(414, 430)
        Me.AcctLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.AcctLabel.Name = "AcctLabel"
        Me.AcctLabel.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.AcctLabel.Size = New System.Drawing.Size(94, 22)
        Me.AcctLabel.TabIndex = 98
        Me.AcctLabel.Tag = "BSB number"
        Me.AcctLabel.Text = "Account No"
        Me.AcctLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bsbNoLabel
        '
        Me.bsbNoLabel.BackColor = System.Drawing.Color.Transparent
        Me.bsbNoLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsbNoLabel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.bsbNoLabel.Location = New System.Drawing.Point(312, 430)
        Me.bsbNoLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.bsbNoLabel.Name = "bsbNoLabel"
        Me.bsbNoLabel.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.bsbNoLabel.Size = New System.Drawing.Size(41, 22)
        Me.bsbNoLabel.TabIndex = 97
        Me.bsbNoLabel.Tag = "BSB number as ###-###"
        Me.bsbNoLabel.Text = "BSB"
        Me.bsbNoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label21.Location = New System.Drawing.Point(17, 434)
        Me.Label21.Margin = New System.Windows.Forms.Padding(3)
        Me.Label21.Name = "Label21"
        Me.Label21.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label21.Size = New System.Drawing.Size(119, 16)
        Me.Label21.TabIndex = 94
        Me.Label21.Tag = "BSB number"
        Me.Label21.Text = "Acct Name"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label21.UseCompatibleTextRendering = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.SpareLabel)
        Me.Panel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(14, 359)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(115, 25)
        Me.Panel2.TabIndex = 87
        '
        'SpareLabel
        '
        Me.SpareLabel.AutoSize = True
        Me.SpareLabel.BackColor = System.Drawing.Color.Transparent
        Me.SpareLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpareLabel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.SpareLabel.Location = New System.Drawing.Point(5, 4)
        Me.SpareLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.SpareLabel.Name = "SpareLabel"
        Me.SpareLabel.Size = New System.Drawing.Size(80, 16)
        Me.SpareLabel.TabIndex = 78
        Me.SpareLabel.Tag = ""
        Me.SpareLabel.Text = "Spare Field "
        Me.SpareLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Codelabel)
        Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(14, 334)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(115, 25)
        Me.Panel1.TabIndex = 86
        '
        'Codelabel
        '
        Me.Codelabel.AutoSize = True
        Me.Codelabel.BackColor = System.Drawing.Color.Transparent
        Me.Codelabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Codelabel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Codelabel.Location = New System.Drawing.Point(4, 5)
        Me.Codelabel.Margin = New System.Windows.Forms.Padding(3)
        Me.Codelabel.Name = "Codelabel"
        Me.Codelabel.Size = New System.Drawing.Size(79, 16)
        Me.Codelabel.TabIndex = 77
        Me.Codelabel.Tag = ""
        Me.Codelabel.Text = "Code Field  "
        Me.Codelabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nowbut
        '
        Me.nowbut.BackColor = System.Drawing.Color.Transparent
        Me.nowbut.BackgroundImage = CType(resources.GetObject("nowbut.BackgroundImage"), System.Drawing.Image)
        Me.nowbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.nowbut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.nowbut.FlatAppearance.BorderSize = 0
        Me.nowbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.nowbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.nowbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.nowbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nowbut.ForeColor = System.Drawing.Color.SaddleBrown
        Me.nowbut.Location = New System.Drawing.Point(214, 385)
        Me.nowbut.Name = "nowbut"
        Me.nowbut.Size = New System.Drawing.Size(52, 24)
        Me.nowbut.TabIndex = 32
        Me.nowbut.Tag = "Click to automatically enter todays date"
        Me.nowbut.Text = "&Today"
        Me.nowbut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.nowbut.UseVisualStyleBackColor = False
        '
        'memoBox
        '
        Me.memoBox.BackColor = System.Drawing.Color.White
        Me.memoBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memoBox.HideSelection = False
        Me.memoBox.Location = New System.Drawing.Point(22, 474)
        Me.memoBox.MaxLength = 255
        Me.memoBox.Name = "memoBox"
        Me.memoBox.Size = New System.Drawing.Size(733, 21)
        Me.memoBox.TabIndex = 30
        Me.memoBox.Tag = "Enter memo for Supplier"
        Me.memoBox.Text = " "
        Me.memoBox.WordWrap = False
        '
        'PointBALBox
        '
        Me.PointBALBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.PointBALBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PointBALBox.Location = New System.Drawing.Point(371, 359)
        Me.PointBALBox.MaxLength = 15
        Me.PointBALBox.Name = "PointBALBox"
        Me.PointBALBox.ReadOnly = True
        Me.PointBALBox.Size = New System.Drawing.Size(112, 22)
        Me.PointBALBox.TabIndex = 22
        Me.PointBALBox.TabStop = False
        Me.PointBALBox.Tag = "Automatically filled with purchase balance. ( To Change open in Creditors program " & _
    ")."
        '
        'SpareBox
        '
        Me.SpareBox.BackColor = System.Drawing.Color.White
        Me.SpareBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpareBox.Location = New System.Drawing.Point(131, 359)
        Me.SpareBox.MaxLength = 16
        Me.SpareBox.Name = "SpareBox"
        Me.SpareBox.Size = New System.Drawing.Size(168, 22)
        Me.SpareBox.TabIndex = 21
        Me.SpareBox.Tag = "Enter spare field information, note this field can change names"
        Me.SpareBox.Text = " "
        '
        'exitbut
        '
        Me.exitbut.BackColor = System.Drawing.Color.Transparent
        Me.exitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitbut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.exitbut.FlatAppearance.BorderSize = 0
        Me.exitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.exitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.exitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbut.ForeColor = System.Drawing.Color.SaddleBrown
        Me.exitbut.Image = CType(resources.GetObject("exitbut.Image"), System.Drawing.Image)
        Me.exitbut.Location = New System.Drawing.Point(583, 407)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(83, 60)
        Me.exitbut.TabIndex = 28
        Me.exitbut.Tag = "Click to exit without saving changes"
        Me.exitbut.Text = "E&xit"
        Me.exitbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.exitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitbut.UseVisualStyleBackColor = False
        Me.exitbut.Visible = False
        '
        'CodeBox
        '
        Me.CodeBox.BackColor = System.Drawing.Color.White
        Me.CodeBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeBox.Location = New System.Drawing.Point(131, 334)
        Me.CodeBox.MaxLength = 16
        Me.CodeBox.Name = "CodeBox"
        Me.CodeBox.Size = New System.Drawing.Size(168, 22)
        Me.CodeBox.TabIndex = 18
        Me.CodeBox.Tag = "Enter code field information, note this field can change names"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label28.Location = New System.Drawing.Point(180, 309)
        Me.Label28.Margin = New System.Windows.Forms.Padding(3)
        Me.Label28.Name = "Label28"
        Me.Label28.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label28.Size = New System.Drawing.Size(263, 22)
        Me.Label28.TabIndex = 72
        Me.Label28.Tag = ""
        Me.Label28.Text = "Age from (M)onth end or (D)ate of Order"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MDBox
        '
        Me.MDBox.BackColor = System.Drawing.Color.White
        Me.MDBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDBox.Location = New System.Drawing.Point(445, 309)
        Me.MDBox.MaxLength = 2
        Me.MDBox.Name = "MDBox"
        Me.MDBox.Size = New System.Drawing.Size(38, 22)
        Me.MDBox.TabIndex = 16
        Me.MDBox.Tag = "Enter whether the terms start from the Date of the Order or the end of the Month"
        Me.MDBox.Text = " "
        Me.MDBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label27.Location = New System.Drawing.Point(14, 284)
        Me.Label27.Margin = New System.Windows.Forms.Padding(3)
        Me.Label27.Name = "Label27"
        Me.Label27.Padding = New System.Windows.Forms.Padding(5, 3, 1, 3)
        Me.Label27.Size = New System.Drawing.Size(115, 25)
        Me.Label27.TabIndex = 70
        Me.Label27.Tag = ""
        Me.Label27.Text = "Email  Address"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EmailBox
        '
        Me.EmailBox.BackColor = System.Drawing.Color.White
        Me.EmailBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailBox.Location = New System.Drawing.Point(131, 284)
        Me.EmailBox.MaxLength = 48
        Me.EmailBox.Name = "EmailBox"
        Me.EmailBox.Size = New System.Drawing.Size(352, 22)
        Me.EmailBox.TabIndex = 13
        Me.EmailBox.Tag = "Enter the email address for the Supplier"
        Me.EmailBox.Text = " "
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label26.Location = New System.Drawing.Point(494, 261)
        Me.Label26.Margin = New System.Windows.Forms.Padding(3)
        Me.Label26.Name = "Label26"
        Me.Label26.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label26.Size = New System.Drawing.Size(121, 25)
        Me.Label26.TabIndex = 68
        Me.Label26.Tag = ""
        Me.Label26.Text = "Mobile  Number"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mobBox
        '
        Me.mobBox.BackColor = System.Drawing.Color.White
        Me.mobBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobBox.Location = New System.Drawing.Point(617, 261)
        Me.mobBox.MaxLength = 14
        Me.mobBox.Name = "mobBox"
        Me.mobBox.Size = New System.Drawing.Size(138, 22)
        Me.mobBox.TabIndex = 12
        Me.mobBox.Tag = "Enter the mobile number  / Double Click to Dial Number."
        Me.mobBox.Text = " "
        '
        'swapBut
        '
        Me.swapBut.BackColor = System.Drawing.Color.Transparent
        Me.swapBut.BackgroundImage = CType(resources.GetObject("swapBut.BackgroundImage"), System.Drawing.Image)
        Me.swapBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.swapBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.swapBut.FlatAppearance.BorderSize = 0
        Me.swapBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.swapBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.swapBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.swapBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.swapBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.swapBut.Location = New System.Drawing.Point(447, 117)
        Me.swapBut.Name = "swapBut"
        Me.swapBut.Size = New System.Drawing.Size(36, 32)
        Me.swapBut.TabIndex = 34
        Me.swapBut.Tag = "Click to swap addresses"
        Me.swapBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.swapBut.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.OrangeRed
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(14, 201)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label4.Size = New System.Drawing.Size(115, 22)
        Me.Label4.TabIndex = 64
        Me.Label4.Tag = ""
        Me.Label4.Text = "Post  Code"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PcodeBox2
        '
        Me.PcodeBox2.BackColor = System.Drawing.Color.White
        Me.PcodeBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PcodeBox2.Location = New System.Drawing.Point(131, 201)
        Me.PcodeBox2.MaxLength = 8
        Me.PcodeBox2.Name = "PcodeBox2"
        Me.PcodeBox2.Size = New System.Drawing.Size(80, 22)
        Me.PcodeBox2.TabIndex = 8
        Me.PcodeBox2.Tag = "Enter the postcode"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.OrangeRed
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(14, 176)
        Me.Label23.Margin = New System.Windows.Forms.Padding(3)
        Me.Label23.Name = "Label23"
        Me.Label23.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label23.Size = New System.Drawing.Size(115, 25)
        Me.Label23.TabIndex = 63
        Me.Label23.Tag = ""
        Me.Label23.Text = "City  &&  State"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cityBox2
        '
        Me.cityBox2.BackColor = System.Drawing.Color.White
        Me.cityBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cityBox2.Location = New System.Drawing.Point(131, 176)
        Me.cityBox2.MaxLength = 40
        Me.cityBox2.Name = "cityBox2"
        Me.cityBox2.Size = New System.Drawing.Size(352, 22)
        Me.cityBox2.TabIndex = 7
        Me.cityBox2.Tag = "Enter the city and state"
        Me.cityBox2.Text = " "
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.OrangeRed
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(14, 151)
        Me.Label25.Margin = New System.Windows.Forms.Padding(3)
        Me.Label25.Name = "Label25"
        Me.Label25.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label25.Size = New System.Drawing.Size(115, 25)
        Me.Label25.TabIndex = 62
        Me.Label25.Tag = ""
        Me.Label25.Text = "Delivery Address"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddressBox2
        '
        Me.AddressBox2.BackColor = System.Drawing.Color.White
        Me.AddressBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressBox2.Location = New System.Drawing.Point(131, 151)
        Me.AddressBox2.MaxLength = 50
        Me.AddressBox2.Name = "AddressBox2"
        Me.AddressBox2.Size = New System.Drawing.Size(352, 22)
        Me.AddressBox2.TabIndex = 6
        Me.AddressBox2.Tag = "Enter the second address or PO Box "
        Me.AddressBox2.Text = " "
        '
        'LinkBox
        '
        Me.LinkBox.BackColor = System.Drawing.Color.White
        Me.LinkBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkBox.Location = New System.Drawing.Point(433, 36)
        Me.LinkBox.MaxLength = 12
        Me.LinkBox.Name = "LinkBox"
        Me.LinkBox.Size = New System.Drawing.Size(50, 22)
        Me.LinkBox.TabIndex = 2
        Me.LinkBox.Tag = "Enter the Account number of another Supplier you wish to link  as the main account" & _
    " or leave blank"
        Me.LinkBox.Text = "00000"
        '
        'okbut
        '
        Me.okbut.BackColor = System.Drawing.Color.Transparent
        Me.okbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.okbut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.okbut.FlatAppearance.BorderSize = 0
        Me.okbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.okbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.okbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okbut.ForeColor = System.Drawing.Color.SaddleBrown
        Me.okbut.Image = CType(resources.GetObject("okbut.Image"), System.Drawing.Image)
        Me.okbut.Location = New System.Drawing.Point(670, 407)
        Me.okbut.Name = "okbut"
        Me.okbut.Size = New System.Drawing.Size(83, 60)
        Me.okbut.TabIndex = 31
        Me.okbut.Tag = "Click to save changes"
        Me.okbut.Text = "&Ok Save"
        Me.okbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.okbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.okbut.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label19.Location = New System.Drawing.Point(14, 386)
        Me.Label19.Margin = New System.Windows.Forms.Padding(3)
        Me.Label19.Name = "Label19"
        Me.Label19.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label19.Size = New System.Drawing.Size(115, 22)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "Last Order Date"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label19.UseCompatibleTextRendering = True
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label18.Location = New System.Drawing.Point(274, 386)
        Me.Label18.Margin = New System.Windows.Forms.Padding(3)
        Me.Label18.Name = "Label18"
        Me.Label18.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label18.Size = New System.Drawing.Size(137, 22)
        Me.Label18.TabIndex = 33
        Me.Label18.Tag = ""
        Me.Label18.Text = "Last Order Number"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LastINVbox
        '
        Me.LastINVbox.BackColor = System.Drawing.Color.White
        Me.LastINVbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastINVbox.Location = New System.Drawing.Point(413, 386)
        Me.LastINVbox.MaxLength = 6
        Me.LastINVbox.Name = "LastINVbox"
        Me.LastINVbox.Size = New System.Drawing.Size(70, 22)
        Me.LastINVbox.TabIndex = 24
        Me.LastINVbox.Tag = "Last order number"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label17.Location = New System.Drawing.Point(310, 356)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 28)
        Me.Label17.TabIndex = 31
        Me.Label17.Tag = ""
        Me.Label17.Text = "Balance"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label15.Location = New System.Drawing.Point(14, 309)
        Me.Label15.Margin = New System.Windows.Forms.Padding(3)
        Me.Label15.Name = "Label15"
        Me.Label15.Padding = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.Label15.Size = New System.Drawing.Size(115, 25)
        Me.Label15.TabIndex = 27
        Me.Label15.Tag = ""
        Me.Label15.Text = "Terms in Days"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Termsbox
        '
        Me.Termsbox.BackColor = System.Drawing.Color.White
        Me.Termsbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Termsbox.Location = New System.Drawing.Point(131, 309)
        Me.Termsbox.MaxLength = 2
        Me.Termsbox.Name = "Termsbox"
        Me.Termsbox.Size = New System.Drawing.Size(39, 22)
        Me.Termsbox.TabIndex = 15
        Me.Termsbox.Tag = "Enter your terms with this Supplier "
        Me.Termsbox.Text = " "
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label14.Location = New System.Drawing.Point(494, 286)
        Me.Label14.Margin = New System.Windows.Forms.Padding(3)
        Me.Label14.Name = "Label14"
        Me.Label14.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label14.Size = New System.Drawing.Size(121, 25)
        Me.Label14.TabIndex = 25
        Me.Label14.Tag = ""
        Me.Label14.Text = "ABN  /  Tax  No."
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'taxbox
        '
        Me.taxbox.BackColor = System.Drawing.Color.White
        Me.taxbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taxbox.Location = New System.Drawing.Point(617, 286)
        Me.taxbox.MaxLength = 14
        Me.taxbox.Name = "taxbox"
        Me.taxbox.Size = New System.Drawing.Size(138, 22)
        Me.taxbox.TabIndex = 14
        Me.taxbox.Tag = "Enter the ABN/Tax number "
        Me.taxbox.Text = " "
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label13.Location = New System.Drawing.Point(252, 259)
        Me.Label13.Margin = New System.Windows.Forms.Padding(3)
        Me.Label13.Name = "Label13"
        Me.Label13.Padding = New System.Windows.Forms.Padding(5, 3, 1, 3)
        Me.Label13.Size = New System.Drawing.Size(115, 22)
        Me.Label13.TabIndex = 23
        Me.Label13.Tag = ""
        Me.Label13.Text = "   Fax  Number"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Faxbox
        '
        Me.Faxbox.BackColor = System.Drawing.Color.White
        Me.Faxbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Faxbox.Location = New System.Drawing.Point(369, 259)
        Me.Faxbox.MaxLength = 14
        Me.Faxbox.Name = "Faxbox"
        Me.Faxbox.Size = New System.Drawing.Size(114, 22)
        Me.Faxbox.TabIndex = 11
        Me.Faxbox.Tag = "Enter the fax number "
        Me.Faxbox.Text = " "
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label12.Location = New System.Drawing.Point(14, 259)
        Me.Label12.Margin = New System.Windows.Forms.Padding(3)
        Me.Label12.Name = "Label12"
        Me.Label12.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label12.Size = New System.Drawing.Size(115, 25)
        Me.Label12.TabIndex = 21
        Me.Label12.Tag = ""
        Me.Label12.Text = "Phone  Number"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'phbox
        '
        Me.phbox.BackColor = System.Drawing.Color.White
        Me.phbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.phbox.Location = New System.Drawing.Point(131, 259)
        Me.phbox.MaxLength = 14
        Me.phbox.Name = "phbox"
        Me.phbox.Size = New System.Drawing.Size(111, 22)
        Me.phbox.TabIndex = 10
        Me.phbox.Tag = "Enter the phone number / Double Click to Dial Number."
        '
        'banklabel
        '
        Me.banklabel.BackColor = System.Drawing.Color.Transparent
        Me.banklabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.banklabel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.banklabel.Location = New System.Drawing.Point(14, 233)
        Me.banklabel.Margin = New System.Windows.Forms.Padding(3)
        Me.banklabel.Name = "banklabel"
        Me.banklabel.Padding = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.banklabel.Size = New System.Drawing.Size(115, 22)
        Me.banklabel.TabIndex = 19
        Me.banklabel.Tag = ""
        Me.banklabel.Text = "Contact  Name"
        Me.banklabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Contactbox
        '
        Me.Contactbox.BackColor = System.Drawing.Color.White
        Me.Contactbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Contactbox.Location = New System.Drawing.Point(166, 233)
        Me.Contactbox.MaxLength = 30
        Me.Contactbox.Name = "Contactbox"
        Me.Contactbox.Size = New System.Drawing.Size(317, 22)
        Me.Contactbox.TabIndex = 9
        Me.Contactbox.Tag = "Enter the contact name if Company name was used above"
        Me.Contactbox.Text = " "
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.LimeGreen
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(14, 118)
        Me.Label10.Margin = New System.Windows.Forms.Padding(3)
        Me.Label10.Name = "Label10"
        Me.Label10.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label10.Size = New System.Drawing.Size(115, 22)
        Me.Label10.TabIndex = 17
        Me.Label10.Tag = ""
        Me.Label10.Text = "Post  Code"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pcodebox1
        '
        Me.Pcodebox1.BackColor = System.Drawing.Color.White
        Me.Pcodebox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pcodebox1.Location = New System.Drawing.Point(131, 118)
        Me.Pcodebox1.MaxLength = 8
        Me.Pcodebox1.Name = "Pcodebox1"
        Me.Pcodebox1.Size = New System.Drawing.Size(80, 22)
        Me.Pcodebox1.TabIndex = 5
        Me.Pcodebox1.Tag = "Enter the post code"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.LimeGreen
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(14, 93)
        Me.Label9.Margin = New System.Windows.Forms.Padding(3)
        Me.Label9.Name = "Label9"
        Me.Label9.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label9.Size = New System.Drawing.Size(115, 25)
        Me.Label9.TabIndex = 15
        Me.Label9.Tag = ""
        Me.Label9.Text = "City  &&  State"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'citybox1
        '
        Me.citybox1.BackColor = System.Drawing.Color.White
        Me.citybox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.citybox1.Location = New System.Drawing.Point(131, 93)
        Me.citybox1.MaxLength = 40
        Me.citybox1.Name = "citybox1"
        Me.citybox1.Size = New System.Drawing.Size(352, 22)
        Me.citybox1.TabIndex = 4
        Me.citybox1.Tag = "Enter the city and state "
        Me.citybox1.Text = " "
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.LimeGreen
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(14, 68)
        Me.Label8.Margin = New System.Windows.Forms.Padding(3)
        Me.Label8.Name = "Label8"
        Me.Label8.Padding = New System.Windows.Forms.Padding(4, 3, 0, 3)
        Me.Label8.Size = New System.Drawing.Size(115, 25)
        Me.Label8.TabIndex = 13
        Me.Label8.Tag = ""
        Me.Label8.Text = "Main  Address"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Addressbox1
        '
        Me.Addressbox1.BackColor = System.Drawing.Color.White
        Me.Addressbox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Addressbox1.Location = New System.Drawing.Point(131, 68)
        Me.Addressbox1.MaxLength = 50
        Me.Addressbox1.Name = "Addressbox1"
        Me.Addressbox1.Size = New System.Drawing.Size(352, 22)
        Me.Addressbox1.TabIndex = 3
        Me.Addressbox1.Tag = "Enter the site  address "
        Me.Addressbox1.Text = " "
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label7.Location = New System.Drawing.Point(14, 36)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(5, 3, 1, 3)
        Me.Label7.Size = New System.Drawing.Size(115, 25)
        Me.Label7.TabIndex = 11
        Me.Label7.Tag = "Description of transaction"
        Me.Label7.Text = "First  Name"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Firstbox
        '
        Me.Firstbox.BackColor = System.Drawing.Color.White
        Me.Firstbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Firstbox.Location = New System.Drawing.Point(131, 36)
        Me.Firstbox.MaxLength = 15
        Me.Firstbox.Name = "Firstbox"
        Me.Firstbox.Size = New System.Drawing.Size(168, 22)
        Me.Firstbox.TabIndex = 1
        Me.Firstbox.Tag = "Enter the first name of Supplier only if surname was used above "
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label1.Location = New System.Drawing.Point(14, 11)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.Label1.Size = New System.Drawing.Size(115, 25)
        Me.Label1.TabIndex = 2
        Me.Label1.Tag = "Name or details of this transaction"
        Me.Label1.Text = "Surname or Co."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'namebox
        '
        Me.namebox.BackColor = System.Drawing.Color.White
        Me.namebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.namebox.Location = New System.Drawing.Point(131, 11)
        Me.namebox.MaxLength = 40
        Me.namebox.Name = "namebox"
        Me.namebox.Size = New System.Drawing.Size(352, 22)
        Me.namebox.TabIndex = 0
        Me.namebox.Tag = "Enter  the Surname or Company name"
        '
        'mailOpt2
        '
        Me.mailOpt2.AutoSize = True
        Me.mailOpt2.BackColor = System.Drawing.Color.Transparent
        Me.mailOpt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mailOpt2.ForeColor = System.Drawing.Color.SaddleBrown
        Me.mailOpt2.Location = New System.Drawing.Point(220, 203)
        Me.mailOpt2.Name = "mailOpt2"
        Me.mailOpt2.Size = New System.Drawing.Size(256, 19)
        Me.mailOpt2.TabIndex = 65
        Me.mailOpt2.Tag = "Select this option to set the Delivery address as the  mailing  address "
        Me.mailOpt2.Text = "&2 Set Delivery address as Mailing address."
        Me.mailOpt2.UseVisualStyleBackColor = False
        '
        'mailOpt1
        '
        Me.mailOpt1.AutoSize = True
        Me.mailOpt1.BackColor = System.Drawing.Color.Transparent
        Me.mailOpt1.Checked = True
        Me.mailOpt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mailOpt1.ForeColor = System.Drawing.Color.SaddleBrown
        Me.mailOpt1.Location = New System.Drawing.Point(220, 120)
        Me.mailOpt1.Name = "mailOpt1"
        Me.mailOpt1.Size = New System.Drawing.Size(219, 19)
        Me.mailOpt1.TabIndex = 58
        Me.mailOpt1.TabStop = True
        Me.mailOpt1.Tag = "Select this option to set first Main address as the  mailing  address "
        Me.mailOpt1.Text = "Set &1st address as Mailing address."
        Me.mailOpt1.UseVisualStyleBackColor = False
        '
        'docCk
        '
        Me.docCk.AutoSize = True
        Me.docCk.BackColor = System.Drawing.Color.Transparent
        Me.docCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.docCk.ForeColor = System.Drawing.Color.SaddleBrown
        Me.docCk.Location = New System.Drawing.Point(317, 337)
        Me.docCk.Name = "docCk"
        Me.docCk.Size = New System.Drawing.Size(172, 20)
        Me.docCk.TabIndex = 34
        Me.docCk.Tag = "Tick to override document settings "
        Me.docCk.Text = "Documents are Attacted "
        Me.docCk.UseVisualStyleBackColor = False
        '
        'MemoCk
        '
        Me.MemoCk.AutoSize = True
        Me.MemoCk.BackColor = System.Drawing.Color.Transparent
        Me.MemoCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MemoCk.ForeColor = System.Drawing.Color.SaddleBrown
        Me.MemoCk.Location = New System.Drawing.Point(157, 457)
        Me.MemoCk.Name = "MemoCk"
        Me.MemoCk.Size = New System.Drawing.Size(402, 19)
        Me.MemoCk.TabIndex = 29
        Me.MemoCk.Tag = "Click to tag memo to show when entering new bills "
        Me.MemoCk.Text = "Check to show &Memo when Supplier is selected for new transactions."
        Me.MemoCk.UseVisualStyleBackColor = False
        '
        'DepRemitLabel
        '
        Me.DepRemitLabel.BackColor = System.Drawing.Color.Transparent
        Me.DepRemitLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DepRemitLabel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.DepRemitLabel.Location = New System.Drawing.Point(16, 455)
        Me.DepRemitLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.DepRemitLabel.Name = "DepRemitLabel"
        Me.DepRemitLabel.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.DepRemitLabel.Size = New System.Drawing.Size(563, 36)
        Me.DepRemitLabel.TabIndex = 39
        Me.DepRemitLabel.Tag = ""
        Me.DepRemitLabel.Text = "Memo on Supplier"
        '
        'payActCk
        '
        Me.payActCk.BackColor = System.Drawing.Color.Transparent
        Me.payActCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.payActCk.ForeColor = System.Drawing.Color.SaddleBrown
        Me.payActCk.Location = New System.Drawing.Point(313, 35)
        Me.payActCk.Name = "payActCk"
        Me.payActCk.Padding = New System.Windows.Forms.Padding(6, 1, 0, 0)
        Me.payActCk.Size = New System.Drawing.Size(122, 22)
        Me.payActCk.TabIndex = 92
        Me.payActCk.Tag = "When ticked the linked account is paid not the list account. "
        Me.payActCk.Text = "Pay Account link"
        Me.payActCk.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label20.Location = New System.Drawing.Point(494, 311)
        Me.Label20.Margin = New System.Windows.Forms.Padding(3)
        Me.Label20.Name = "Label20"
        Me.Label20.Padding = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.Label20.Size = New System.Drawing.Size(121, 22)
        Me.Label20.TabIndex = 91
        Me.Label20.Text = "Account No."
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'acctbox
        '
        Me.acctbox.BackColor = System.Drawing.Color.White
        Me.acctbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acctbox.Location = New System.Drawing.Point(617, 311)
        Me.acctbox.MaxLength = 16
        Me.acctbox.Name = "acctbox"
        Me.acctbox.Size = New System.Drawing.Size(138, 22)
        Me.acctbox.TabIndex = 90
        Me.acctbox.Tag = "Enter your account number with the Supplier"
        '
        'webLable
        '
        Me.webLable.BackColor = System.Drawing.Color.Transparent
        Me.webLable.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.webLable.ForeColor = System.Drawing.Color.SaddleBrown
        Me.webLable.Location = New System.Drawing.Point(508, 356)
        Me.webLable.Margin = New System.Windows.Forms.Padding(3)
        Me.webLable.Name = "webLable"
        Me.webLable.Padding = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.webLable.Size = New System.Drawing.Size(251, 22)
        Me.webLable.TabIndex = 115
        Me.webLable.Text = "Web address for Self Managed Super Fund"
        Me.webLable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.webLable.Visible = False
        '
        'usiLabel
        '
        Me.usiLabel.BackColor = System.Drawing.Color.Transparent
        Me.usiLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.usiLabel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.usiLabel.Location = New System.Drawing.Point(497, 402)
        Me.usiLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.usiLabel.Name = "usiLabel"
        Me.usiLabel.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.usiLabel.Size = New System.Drawing.Size(38, 22)
        Me.usiLabel.TabIndex = 117
        Me.usiLabel.Tag = "USI number as ###-###"
        Me.usiLabel.Text = "USI"
        Me.usiLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ABAck
        '
        Me.ABAck.AutoSize = True
        Me.ABAck.BackColor = System.Drawing.Color.Transparent
        Me.ABAck.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ABAck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ABAck.ForeColor = System.Drawing.Color.SaddleBrown
        Me.ABAck.Location = New System.Drawing.Point(22, 410)
        Me.ABAck.Name = "ABAck"
        Me.ABAck.Size = New System.Drawing.Size(203, 19)
        Me.ABAck.TabIndex = 25
        Me.ABAck.TabStop = False
        Me.ABAck.Tag = "Add to ABA File for Bulk Payment to upload to bank( Check bank account setups in L" & _
    "edger)  NOT Needed for auto Super Payment"
        Me.ABAck.Text = "Add to ABA File for Bulk Payment"
        Me.ABAck.UseVisualStyleBackColor = True
        '
        'topPanel
        '
        Me.topPanel.BackColor = System.Drawing.Color.Gray
        Me.topPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.topPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topPanel.Controls.Add(Me.topbutpanel)
        Me.topPanel.Controls.Add(Me.topLabel)
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(771, 42)
        Me.topPanel.TabIndex = 61
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.Silver
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(644, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(114, 28)
        Me.topbutpanel.TabIndex = 58
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.helpBut.BackgroundImage = CType(resources.GetObject("helpBut.BackgroundImage"), System.Drawing.Image)
        Me.helpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.helpBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.helpBut.FlatAppearance.BorderSize = 0
        Me.helpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.helpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.helpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpBut.ForeColor = System.Drawing.Color.White
        Me.helpBut.Location = New System.Drawing.Point(2, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 23
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click for help"
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'tmaxbut
        '
        Me.tmaxbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tmaxbut.BackColor = System.Drawing.Color.Blue
        Me.tmaxbut.BackgroundImage = CType(resources.GetObject("tmaxbut.BackgroundImage"), System.Drawing.Image)
        Me.tmaxbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tmaxbut.FlatAppearance.BorderSize = 0
        Me.tmaxbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.tmaxbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tmaxbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tmaxbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmaxbut.ForeColor = System.Drawing.Color.White
        Me.tmaxbut.Location = New System.Drawing.Point(58, 0)
        Me.tmaxbut.Margin = New System.Windows.Forms.Padding(0)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.TabIndex = 1
        Me.tmaxbut.TabStop = False
        Me.tmaxbut.Tag = "Click to resize "
        Me.tmaxbut.UseVisualStyleBackColor = False
        '
        'texitbut
        '
        Me.texitbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = My.Resources.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(86, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 0
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to exit without saving changes"
        Me.texitbut.Text = "      X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'Tminbut
        '
        Me.Tminbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.BackgroundImage = CType(resources.GetObject("Tminbut.BackgroundImage"), System.Drawing.Image)
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Tminbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(30, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 0
        Me.Tminbut.TabStop = False
        Me.Tminbut.Tag = "Click to minimize "
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'topLabel
        '
        Me.topLabel.BackColor = System.Drawing.Color.Transparent
        Me.topLabel.Dock = System.Windows.Forms.DockStyle.Left
        Me.topLabel.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.topLabel.ForeColor = System.Drawing.Color.Indigo
        Me.topLabel.Location = New System.Drawing.Point(0, 0)
        Me.topLabel.Name = "topLabel"
        Me.topLabel.Size = New System.Drawing.Size(640, 42)
        Me.topLabel.TabIndex = 6
        Me.topLabel.Text = "New Record"
        Me.topLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botPanel
        '
        Me.botPanel.BackColor = System.Drawing.Color.Gray
        Me.botPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botPanel.Controls.Add(Me.helpbox)
        Me.botPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botPanel.Location = New System.Drawing.Point(0, 546)
        Me.botPanel.Name = "botPanel"
        Me.botPanel.Size = New System.Drawing.Size(771, 38)
        Me.botPanel.TabIndex = 63
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.Location = New System.Drawing.Point(14, 10)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(741, 20)
        Me.helpbox.TabIndex = 50
        Me.helpbox.Text = "Help Box"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'custInputForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(771, 584)
        Me.ControlBox = False
        Me.Controls.Add(Me.mainpanel)
        Me.Controls.Add(Me.topPanel)
        Me.Controls.Add(Me.botPanel)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "custInputForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "custInputForm"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.mainpanel.ResumeLayout(False)
        Me.mainpanel.PerformLayout()
        Me.Notepanel.ResumeLayout(False)
        Me.Notepanel.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.topPanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.botPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
