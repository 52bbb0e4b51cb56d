Namespace Point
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
        Me.CreditBox = New System.Windows.Forms.TextBox()
        Me.Notepanel = New System.Windows.Forms.Panel()
        Me.spellnoteBut = New System.Windows.Forms.Button()
        Me.ResizeNoteBut = New System.Windows.Forms.Button()
        Me.notesbox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.contactsBut = New System.Windows.Forms.Button()
        Me.Contactlabel = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.contactNumbox = New System.Windows.Forms.TextBox()
        Me.duePanel = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Totbox = New System.Windows.Forms.Label()
        Me.oduebox = New System.Windows.Forms.Label()
        Me.duebox = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SpareLabel = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Codelabel = New System.Windows.Forms.Label()
        Me.nowbut = New System.Windows.Forms.Button()
        Me.memoBox = New System.Windows.Forms.TextBox()
        Me.KpointsBox = New System.Windows.Forms.TextBox()
        Me.PointBALBox = New System.Windows.Forms.TextBox()
        Me.SpareBox = New System.Windows.Forms.TextBox()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.CodeBox = New System.Windows.Forms.TextBox()
        Me.MDBox = New System.Windows.Forms.TextBox()
        Me.EmailBox = New System.Windows.Forms.TextBox()
        Me.mobBox = New System.Windows.Forms.TextBox()
        Me.swapBut = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PcodeBox2 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LinkBox = New System.Windows.Forms.TextBox()
        Me.okbut = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LastDatebox = New System.Windows.Forms.TextBox()
        Me.LastINVbox = New System.Windows.Forms.TextBox()
        Me.Termsbox = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.taxbox = New System.Windows.Forms.TextBox()
        Me.Faxbox = New System.Windows.Forms.TextBox()
        Me.phbox = New System.Windows.Forms.TextBox()
        Me.Contactbox = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Pcodebox1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.citybox1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Addressbox1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Firstbox = New System.Windows.Forms.TextBox()
        Me.Printbut = New System.Windows.Forms.Button()
        Me.namebox = New System.Windows.Forms.TextBox()
        Me.mailOpt2 = New System.Windows.Forms.RadioButton()
        Me.mailOpt1 = New System.Windows.Forms.RadioButton()
        Me.conPanel = New System.Windows.Forms.Panel()
        Me.acctbox = New System.Windows.Forms.TextBox()
        Me.todaybut = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cityBox2 = New System.Windows.Forms.TextBox()
        Me.AddressBox2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.MemoCk = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DepRemitLabel = New System.Windows.Forms.Label()
        Me.RateBox = New System.Windows.Forms.TextBox()
        Me.ServDaysBox = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.memoMailBut = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.allactCk = New System.Windows.Forms.CheckBox()
        Me.topPanel = New System.Windows.Forms.Panel()
        Me.DeactivateCK = New System.Windows.Forms.CheckBox()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.topLabel = New System.Windows.Forms.Label()
        Me.botPanel = New System.Windows.Forms.Panel()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker()
        Me.totLb = New System.Windows.Forms.Label()
        Me.ovDueLb = New System.Windows.Forms.Label()
        Me.duecntLab = New System.Windows.Forms.Label()
        Me.mainpanel.SuspendLayout()
        Me.Notepanel.SuspendLayout()
        Me.duePanel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.conPanel.SuspendLayout()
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
        Me.mainpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.mainpanel.BackgroundImage = CType(resources.GetObject("mainpanel.BackgroundImage"), System.Drawing.Image)
        Me.mainpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mainpanel.Controls.Add(Me.CreditBox)
        Me.mainpanel.Controls.Add(Me.Notepanel)
        Me.mainpanel.Controls.Add(Me.Label1)
        Me.mainpanel.Controls.Add(Me.contactsBut)
        Me.mainpanel.Controls.Add(Me.Contactlabel)
        Me.mainpanel.Controls.Add(Me.Label27)
        Me.mainpanel.Controls.Add(Me.Label12)
        Me.mainpanel.Controls.Add(Me.contactNumbox)
        Me.mainpanel.Controls.Add(Me.duePanel)
        Me.mainpanel.Controls.Add(Me.Panel2)
        Me.mainpanel.Controls.Add(Me.Panel1)
        Me.mainpanel.Controls.Add(Me.nowbut)
        Me.mainpanel.Controls.Add(Me.memoBox)
        Me.mainpanel.Controls.Add(Me.KpointsBox)
        Me.mainpanel.Controls.Add(Me.PointBALBox)
        Me.mainpanel.Controls.Add(Me.SpareBox)
        Me.mainpanel.Controls.Add(Me.exitbut)
        Me.mainpanel.Controls.Add(Me.CodeBox)
        Me.mainpanel.Controls.Add(Me.MDBox)
        Me.mainpanel.Controls.Add(Me.EmailBox)
        Me.mainpanel.Controls.Add(Me.mobBox)
        Me.mainpanel.Controls.Add(Me.swapBut)
        Me.mainpanel.Controls.Add(Me.Label4)
        Me.mainpanel.Controls.Add(Me.PcodeBox2)
        Me.mainpanel.Controls.Add(Me.Label23)
        Me.mainpanel.Controls.Add(Me.Label25)
        Me.mainpanel.Controls.Add(Me.LinkBox)
        Me.mainpanel.Controls.Add(Me.okbut)
        Me.mainpanel.Controls.Add(Me.Label19)
        Me.mainpanel.Controls.Add(Me.LastDatebox)
        Me.mainpanel.Controls.Add(Me.LastINVbox)
        Me.mainpanel.Controls.Add(Me.Termsbox)
        Me.mainpanel.Controls.Add(Me.Label14)
        Me.mainpanel.Controls.Add(Me.taxbox)
        Me.mainpanel.Controls.Add(Me.Faxbox)
        Me.mainpanel.Controls.Add(Me.phbox)
        Me.mainpanel.Controls.Add(Me.Contactbox)
        Me.mainpanel.Controls.Add(Me.Label10)
        Me.mainpanel.Controls.Add(Me.Pcodebox1)
        Me.mainpanel.Controls.Add(Me.Label9)
        Me.mainpanel.Controls.Add(Me.citybox1)
        Me.mainpanel.Controls.Add(Me.Label8)
        Me.mainpanel.Controls.Add(Me.Addressbox1)
        Me.mainpanel.Controls.Add(Me.Label7)
        Me.mainpanel.Controls.Add(Me.Firstbox)
        Me.mainpanel.Controls.Add(Me.Printbut)
        Me.mainpanel.Controls.Add(Me.namebox)
        Me.mainpanel.Controls.Add(Me.mailOpt2)
        Me.mainpanel.Controls.Add(Me.mailOpt1)
        Me.mainpanel.Controls.Add(Me.conPanel)
        Me.mainpanel.Controls.Add(Me.cityBox2)
        Me.mainpanel.Controls.Add(Me.AddressBox2)
        Me.mainpanel.Controls.Add(Me.Label5)
        Me.mainpanel.Controls.Add(Me.Label28)
        Me.mainpanel.Controls.Add(Me.Label13)
        Me.mainpanel.Controls.Add(Me.Label26)
        Me.mainpanel.Controls.Add(Me.Label17)
        Me.mainpanel.Controls.Add(Me.Label21)
        Me.mainpanel.Controls.Add(Me.MemoCk)
        Me.mainpanel.Controls.Add(Me.Label18)
        Me.mainpanel.Controls.Add(Me.DepRemitLabel)
        Me.mainpanel.Controls.Add(Me.RateBox)
        Me.mainpanel.Controls.Add(Me.ServDaysBox)
        Me.mainpanel.Controls.Add(Me.Label16)
        Me.mainpanel.Controls.Add(Me.Label29)
        Me.mainpanel.Controls.Add(Me.memoMailBut)
        Me.mainpanel.Controls.Add(Me.Label15)
        Me.mainpanel.Controls.Add(Me.Label11)
        Me.mainpanel.Controls.Add(Me.Button1)
        Me.mainpanel.Controls.Add(Me.allactCk)
        Me.mainpanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mainpanel.Location = New System.Drawing.Point(0, 42)
        Me.mainpanel.Name = "mainpanel"
        Me.mainpanel.Size = New System.Drawing.Size(793, 531)
        Me.mainpanel.TabIndex = 0
        '
        'CreditBox
        '
        Me.CreditBox.BackColor = System.Drawing.Color.White
        Me.CreditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CreditBox.Location = New System.Drawing.Point(702, 474)
        Me.CreditBox.MaxLength = 6
        Me.CreditBox.Name = "CreditBox"
        Me.CreditBox.Size = New System.Drawing.Size(73, 22)
        Me.CreditBox.TabIndex = 110
        Me.CreditBox.TabStop = False
        Me.CreditBox.Tag = "Credit Limit for this customer."
        Me.CreditBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Notepanel
        '
        Me.Notepanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Notepanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.Notepanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Notepanel.Controls.Add(Me.spellnoteBut)
        Me.Notepanel.Controls.Add(Me.ResizeNoteBut)
        Me.Notepanel.Controls.Add(Me.notesbox)
        Me.Notepanel.Controls.Add(Me.Label2)
        Me.Notepanel.Controls.Add(Me.Label3)
        Me.Notepanel.Location = New System.Drawing.Point(491, 11)
        Me.Notepanel.Name = "Notepanel"
        Me.Notepanel.Size = New System.Drawing.Size(286, 238)
        Me.Notepanel.TabIndex = 30
        '
        'spellnoteBut
        '
        Me.spellnoteBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spellnoteBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.spellnoteBut.BackgroundImage = CType(resources.GetObject("spellnoteBut.BackgroundImage"), System.Drawing.Image)
        Me.spellnoteBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.spellnoteBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.spellnoteBut.FlatAppearance.BorderSize = 0
        Me.spellnoteBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.spellnoteBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.spellnoteBut.ForeColor = System.Drawing.Color.SaddleBrown
        Me.spellnoteBut.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.spellnoteBut.Location = New System.Drawing.Point(131, 1)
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
        Me.ResizeNoteBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.ResizeNoteBut.BackgroundImage = CType(resources.GetObject("ResizeNoteBut.BackgroundImage"), System.Drawing.Image)
        Me.ResizeNoteBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ResizeNoteBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.ResizeNoteBut.FlatAppearance.BorderSize = 0
        Me.ResizeNoteBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ResizeNoteBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ResizeNoteBut.ForeColor = System.Drawing.Color.SaddleBrown
        Me.ResizeNoteBut.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ResizeNoteBut.Location = New System.Drawing.Point(210, 1)
        Me.ResizeNoteBut.Name = "ResizeNoteBut"
        Me.ResizeNoteBut.Size = New System.Drawing.Size(73, 24)
        Me.ResizeNoteBut.TabIndex = 1
        Me.ResizeNoteBut.Tag = "Click to resize the notes window"
        Me.ResizeNoteBut.Text = "&Resize"
        Me.ResizeNoteBut.UseVisualStyleBackColor = False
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
        Me.notesbox.Size = New System.Drawing.Size(286, 189)
        Me.notesbox.TabIndex = 0
        Me.notesbox.Tag = "Enter Contacts notes press enter for new line and escape to exit"
        Me.notesbox.WordWrap = False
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
        Me.Label2.Size = New System.Drawing.Size(286, 23)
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
        Me.Label3.Size = New System.Drawing.Size(286, 26)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = ""
        Me.Label3.Text = "Notes"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(618, 477)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 16)
        Me.Label1.TabIndex = 109
        Me.Label1.Text = "Credit Limit $"
        '
        'contactsBut
        '
        Me.contactsBut.BackgroundImage = My.Resources.Resources.butbarB3
        Me.contactsBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.contactsBut.FlatAppearance.BorderSize = 0
        Me.contactsBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.contactsBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contactsBut.ForeColor = System.Drawing.Color.Indigo
        Me.contactsBut.Location = New System.Drawing.Point(17, 229)
        Me.contactsBut.Name = "contactsBut"
        Me.contactsBut.Size = New System.Drawing.Size(107, 23)
        Me.contactsBut.TabIndex = 117
        Me.contactsBut.Text = "Contacts List"
        Me.contactsBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.contactsBut.UseVisualStyleBackColor = True
        '
        'Contactlabel
        '
        Me.Contactlabel.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Contactlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Contactlabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Contactlabel.Location = New System.Drawing.Point(14, 228)
        Me.Contactlabel.Margin = New System.Windows.Forms.Padding(3)
        Me.Contactlabel.Name = "Contactlabel"
        Me.Contactlabel.Padding = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.Contactlabel.Size = New System.Drawing.Size(115, 30)
        Me.Contactlabel.TabIndex = 114
        Me.Contactlabel.Tag = ""
        Me.Contactlabel.Text = "Contact  Name"
        Me.Contactlabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(14, 277)
        Me.Label27.Margin = New System.Windows.Forms.Padding(3)
        Me.Label27.Name = "Label27"
        Me.Label27.Padding = New System.Windows.Forms.Padding(5, 3, 1, 3)
        Me.Label27.Size = New System.Drawing.Size(115, 22)
        Me.Label27.TabIndex = 116
        Me.Label27.Tag = ""
        Me.Label27.Text = "Email  Address"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(14, 252)
        Me.Label12.Margin = New System.Windows.Forms.Padding(3)
        Me.Label12.Name = "Label12"
        Me.Label12.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label12.Size = New System.Drawing.Size(115, 25)
        Me.Label12.TabIndex = 115
        Me.Label12.Tag = ""
        Me.Label12.Text = "Phone  Number"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contactNumbox
        '
        Me.contactNumbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.contactNumbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contactNumbox.Location = New System.Drawing.Point(131, 228)
        Me.contactNumbox.MaxLength = 2
        Me.contactNumbox.Name = "contactNumbox"
        Me.contactNumbox.ReadOnly = True
        Me.contactNumbox.Size = New System.Drawing.Size(32, 22)
        Me.contactNumbox.TabIndex = 118
        Me.contactNumbox.TabStop = False
        Me.contactNumbox.Tag = "The Contact Number"
        Me.contactNumbox.Text = " "
        Me.contactNumbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'duePanel
        '
        Me.duePanel.BackColor = System.Drawing.Color.Transparent
        Me.duePanel.Controls.Add(Me.totLb)
        Me.duePanel.Controls.Add(Me.ovDueLb)
        Me.duePanel.Controls.Add(Me.duecntLab)
        Me.duePanel.Controls.Add(Me.Label31)
        Me.duePanel.Controls.Add(Me.Totbox)
        Me.duePanel.Controls.Add(Me.oduebox)
        Me.duePanel.Controls.Add(Me.duebox)
        Me.duePanel.Controls.Add(Me.Label6)
        Me.duePanel.Controls.Add(Me.Label24)
        Me.duePanel.Location = New System.Drawing.Point(38, 498)
        Me.duePanel.Name = "duePanel"
        Me.duePanel.Size = New System.Drawing.Size(743, 25)
        Me.duePanel.TabIndex = 96
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label31.Location = New System.Drawing.Point(479, 4)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(37, 15)
        Me.Label31.TabIndex = 97
        Me.Label31.Text = "Total "
        '
        'Totbox
        '
        Me.Totbox.BackColor = System.Drawing.Color.White
        Me.Totbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Totbox.Location = New System.Drawing.Point(567, 1)
        Me.Totbox.Name = "Totbox"
        Me.Totbox.Size = New System.Drawing.Size(97, 22)
        Me.Totbox.TabIndex = 95
        Me.Totbox.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'oduebox
        '
        Me.oduebox.BackColor = System.Drawing.Color.White
        Me.oduebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.oduebox.Location = New System.Drawing.Point(365, 1)
        Me.oduebox.Name = "oduebox"
        Me.oduebox.Size = New System.Drawing.Size(97, 22)
        Me.oduebox.TabIndex = 93
        Me.oduebox.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'duebox
        '
        Me.duebox.BackColor = System.Drawing.Color.White
        Me.duebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.duebox.Location = New System.Drawing.Point(147, 1)
        Me.duebox.Name = "duebox"
        Me.duebox.Size = New System.Drawing.Size(97, 22)
        Me.duebox.TabIndex = 91
        Me.duebox.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label6.Location = New System.Drawing.Point(12, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 15)
        Me.Label6.TabIndex = 90
        Me.Label6.Text = "Due Amount"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label24.Location = New System.Drawing.Point(254, 4)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(61, 15)
        Me.Label24.TabIndex = 96
        Me.Label24.Text = "Over Due "
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.SpareLabel)
        Me.Panel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(14, 354)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(115, 25)
        Me.Panel2.TabIndex = 87
        '
        'SpareLabel
        '
        Me.SpareLabel.BackColor = System.Drawing.Color.Transparent
        Me.SpareLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpareLabel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.SpareLabel.Location = New System.Drawing.Point(3, 4)
        Me.SpareLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.SpareLabel.Name = "SpareLabel"
        Me.SpareLabel.Size = New System.Drawing.Size(121, 16)
        Me.SpareLabel.TabIndex = 78
        Me.SpareLabel.Tag = ""
        Me.SpareLabel.Text = "Spare Field "
        Me.SpareLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Codelabel)
        Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(14, 329)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(115, 25)
        Me.Panel1.TabIndex = 86
        '
        'Codelabel
        '
        Me.Codelabel.BackColor = System.Drawing.Color.Transparent
        Me.Codelabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Codelabel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Codelabel.Location = New System.Drawing.Point(3, 5)
        Me.Codelabel.Margin = New System.Windows.Forms.Padding(3)
        Me.Codelabel.Name = "Codelabel"
        Me.Codelabel.Size = New System.Drawing.Size(121, 16)
        Me.Codelabel.TabIndex = 77
        Me.Codelabel.Tag = ""
        Me.Codelabel.Text = "Code Field  "
        Me.Codelabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.nowbut.Location = New System.Drawing.Point(214, 379)
        Me.nowbut.Name = "nowbut"
        Me.nowbut.Size = New System.Drawing.Size(52, 24)
        Me.nowbut.TabIndex = 32
        Me.nowbut.TabStop = False
        Me.nowbut.Tag = "Click to automatically enter todays date"
        Me.nowbut.Text = "&Today"
        Me.nowbut.UseVisualStyleBackColor = False
        '
        'memoBox
        '
        Me.memoBox.BackColor = System.Drawing.Color.White
        Me.memoBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memoBox.HideSelection = False
        Me.memoBox.Location = New System.Drawing.Point(131, 449)
        Me.memoBox.MaxLength = 255
        Me.memoBox.Name = "memoBox"
        Me.memoBox.Size = New System.Drawing.Size(646, 21)
        Me.memoBox.TabIndex = 26
        Me.memoBox.Tag = "Enter memo for Supplier"
        Me.memoBox.Text = " "
        Me.memoBox.WordWrap = False
        '
        'KpointsBox
        '
        Me.KpointsBox.BackColor = System.Drawing.Color.White
        Me.KpointsBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KpointsBox.Location = New System.Drawing.Point(392, 406)
        Me.KpointsBox.MaxLength = 2
        Me.KpointsBox.Name = "KpointsBox"
        Me.KpointsBox.Size = New System.Drawing.Size(32, 22)
        Me.KpointsBox.TabIndex = 24
        Me.KpointsBox.Tag = "The Tax Amount.  Do not type dollar signs."
        Me.KpointsBox.Text = " Y"
        Me.KpointsBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PointBALBox
        '
        Me.PointBALBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.PointBALBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PointBALBox.Location = New System.Drawing.Point(480, 406)
        Me.PointBALBox.MaxLength = 15
        Me.PointBALBox.Name = "PointBALBox"
        Me.PointBALBox.Size = New System.Drawing.Size(112, 22)
        Me.PointBALBox.TabIndex = 25
        Me.PointBALBox.TabStop = False
        Me.PointBALBox.Tag = "Automatically filled with purchase balance or Customers Points."
        '
        'SpareBox
        '
        Me.SpareBox.BackColor = System.Drawing.Color.White
        Me.SpareBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpareBox.Location = New System.Drawing.Point(131, 354)
        Me.SpareBox.MaxLength = 26
        Me.SpareBox.Name = "SpareBox"
        Me.SpareBox.Size = New System.Drawing.Size(207, 22)
        Me.SpareBox.TabIndex = 19
        Me.SpareBox.Tag = "Enter spare field information, note this field can change names"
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
        Me.exitbut.Location = New System.Drawing.Point(622, 253)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(83, 60)
        Me.exitbut.TabIndex = 29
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
        Me.CodeBox.Location = New System.Drawing.Point(131, 329)
        Me.CodeBox.MaxLength = 16
        Me.CodeBox.Name = "CodeBox"
        Me.CodeBox.Size = New System.Drawing.Size(168, 22)
        Me.CodeBox.TabIndex = 17
        Me.CodeBox.Tag = "Enter code field information, note this field can change names"
        '
        'MDBox
        '
        Me.MDBox.BackColor = System.Drawing.Color.White
        Me.MDBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDBox.Location = New System.Drawing.Point(412, 304)
        Me.MDBox.MaxLength = 2
        Me.MDBox.Name = "MDBox"
        Me.MDBox.Size = New System.Drawing.Size(32, 22)
        Me.MDBox.TabIndex = 15
        Me.MDBox.Tag = "Enter whether the terms start from the Date of the invoice or the end of the Mont" &
    "h"
        Me.MDBox.Text = " "
        Me.MDBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EmailBox
        '
        Me.EmailBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.EmailBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailBox.Location = New System.Drawing.Point(131, 278)
        Me.EmailBox.MaxLength = 48
        Me.EmailBox.Name = "EmailBox"
        Me.EmailBox.ReadOnly = True
        Me.EmailBox.Size = New System.Drawing.Size(462, 22)
        Me.EmailBox.TabIndex = 13
        Me.EmailBox.Tag = "Enter the email address for the Contact"
        Me.EmailBox.Text = " "
        '
        'mobBox
        '
        Me.mobBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.mobBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobBox.Location = New System.Drawing.Point(482, 253)
        Me.mobBox.MaxLength = 14
        Me.mobBox.Name = "mobBox"
        Me.mobBox.ReadOnly = True
        Me.mobBox.Size = New System.Drawing.Size(111, 22)
        Me.mobBox.TabIndex = 12
        Me.mobBox.Tag = "Enter the mobile number / Double Click to Dial Number."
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
        Me.swapBut.Location = New System.Drawing.Point(447, 115)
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
        Me.Label4.Location = New System.Drawing.Point(14, 198)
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
        Me.PcodeBox2.Location = New System.Drawing.Point(131, 198)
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
        Me.Label23.Location = New System.Drawing.Point(14, 173)
        Me.Label23.Margin = New System.Windows.Forms.Padding(3)
        Me.Label23.Name = "Label23"
        Me.Label23.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label23.Size = New System.Drawing.Size(115, 25)
        Me.Label23.TabIndex = 63
        Me.Label23.Tag = ""
        Me.Label23.Text = "City  &&  State"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.OrangeRed
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(14, 148)
        Me.Label25.Margin = New System.Windows.Forms.Padding(3)
        Me.Label25.Name = "Label25"
        Me.Label25.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label25.Size = New System.Drawing.Size(115, 25)
        Me.Label25.TabIndex = 62
        Me.Label25.Tag = ""
        Me.Label25.Text = "Delivery Address"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.LinkBox.Tag = "Enter the Account number of another Customer you wish to link  as the main accoun" &
    "t or leave blank"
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
        Me.okbut.Location = New System.Drawing.Point(694, 372)
        Me.okbut.Name = "okbut"
        Me.okbut.Size = New System.Drawing.Size(83, 60)
        Me.okbut.TabIndex = 27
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
        Me.Label19.Location = New System.Drawing.Point(14, 380)
        Me.Label19.Margin = New System.Windows.Forms.Padding(3)
        Me.Label19.Name = "Label19"
        Me.Label19.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label19.Size = New System.Drawing.Size(115, 22)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "Last Invoice Date"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label19.UseCompatibleTextRendering = True
        '
        'LastDatebox
        '
        Me.LastDatebox.BackColor = System.Drawing.Color.White
        Me.LastDatebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastDatebox.Location = New System.Drawing.Point(131, 380)
        Me.LastDatebox.MaxLength = 10
        Me.LastDatebox.Name = "LastDatebox"
        Me.LastDatebox.Size = New System.Drawing.Size(80, 22)
        Me.LastDatebox.TabIndex = 21
        Me.LastDatebox.Tag = "Date of last Invoice Or Order"
        Me.LastDatebox.Text = "00-00-0000 "
        '
        'LastINVbox
        '
        Me.LastINVbox.BackColor = System.Drawing.Color.White
        Me.LastINVbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastINVbox.Location = New System.Drawing.Point(523, 380)
        Me.LastINVbox.MaxLength = 6
        Me.LastINVbox.Name = "LastINVbox"
        Me.LastINVbox.Size = New System.Drawing.Size(70, 22)
        Me.LastINVbox.TabIndex = 22
        Me.LastINVbox.Tag = "Last Invoice or Order  number"
        '
        'Termsbox
        '
        Me.Termsbox.BackColor = System.Drawing.Color.White
        Me.Termsbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Termsbox.Location = New System.Drawing.Point(554, 304)
        Me.Termsbox.MaxLength = 2
        Me.Termsbox.Name = "Termsbox"
        Me.Termsbox.Size = New System.Drawing.Size(39, 22)
        Me.Termsbox.TabIndex = 16
        Me.Termsbox.Tag = "Enter your terms with this Supplier "
        Me.Termsbox.Text = " "
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label14.Location = New System.Drawing.Point(8, 307)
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
        Me.taxbox.Location = New System.Drawing.Point(131, 304)
        Me.taxbox.MaxLength = 14
        Me.taxbox.Name = "taxbox"
        Me.taxbox.Size = New System.Drawing.Size(111, 22)
        Me.taxbox.TabIndex = 14
        Me.taxbox.Tag = "Enter the ABN/Tax number "
        Me.taxbox.Text = " "
        '
        'Faxbox
        '
        Me.Faxbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Faxbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Faxbox.Location = New System.Drawing.Point(305, 253)
        Me.Faxbox.MaxLength = 14
        Me.Faxbox.Name = "Faxbox"
        Me.Faxbox.ReadOnly = True
        Me.Faxbox.Size = New System.Drawing.Size(111, 22)
        Me.Faxbox.TabIndex = 11
        Me.Faxbox.Tag = "Enter the fax number "
        Me.Faxbox.Text = " "
        '
        'phbox
        '
        Me.phbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.phbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.phbox.Location = New System.Drawing.Point(131, 253)
        Me.phbox.MaxLength = 14
        Me.phbox.Name = "phbox"
        Me.phbox.ReadOnly = True
        Me.phbox.Size = New System.Drawing.Size(111, 22)
        Me.phbox.TabIndex = 10
        Me.phbox.Tag = "Enter the phone number /  Double Click to Dial Number."
        '
        'Contactbox
        '
        Me.Contactbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Contactbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Contactbox.Location = New System.Drawing.Point(166, 228)
        Me.Contactbox.MaxLength = 30
        Me.Contactbox.Name = "Contactbox"
        Me.Contactbox.ReadOnly = True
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
        Me.Label10.Location = New System.Drawing.Point(14, 117)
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
        Me.Pcodebox1.Location = New System.Drawing.Point(131, 117)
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
        Me.Label9.Location = New System.Drawing.Point(14, 92)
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
        Me.citybox1.Location = New System.Drawing.Point(131, 92)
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
        Me.Label8.Location = New System.Drawing.Point(14, 67)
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
        Me.Addressbox1.Location = New System.Drawing.Point(131, 67)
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
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.Firstbox.Tag = "Enter the first name of Contact only if surname was used above "
        '
        'Printbut
        '
        Me.Printbut.BackColor = System.Drawing.Color.Transparent
        Me.Printbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Printbut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.Printbut.FlatAppearance.BorderSize = 0
        Me.Printbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Printbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Printbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Printbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Printbut.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Printbut.Image = CType(resources.GetObject("Printbut.Image"), System.Drawing.Image)
        Me.Printbut.Location = New System.Drawing.Point(605, 372)
        Me.Printbut.Name = "Printbut"
        Me.Printbut.Size = New System.Drawing.Size(83, 60)
        Me.Printbut.TabIndex = 28
        Me.Printbut.Tag = "Click to print Contact details"
        Me.Printbut.Text = "&Print"
        Me.Printbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Printbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Printbut.UseVisualStyleBackColor = False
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
        Me.mailOpt2.Location = New System.Drawing.Point(220, 200)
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
        Me.mailOpt1.Location = New System.Drawing.Point(220, 119)
        Me.mailOpt1.Name = "mailOpt1"
        Me.mailOpt1.Size = New System.Drawing.Size(219, 19)
        Me.mailOpt1.TabIndex = 58
        Me.mailOpt1.TabStop = True
        Me.mailOpt1.Tag = "Select this option to set first Main address as the  mailing  address "
        Me.mailOpt1.Text = "Set &1st address as Mailing address."
        Me.mailOpt1.UseVisualStyleBackColor = False
        '
        'conPanel
        '
        Me.conPanel.BackColor = System.Drawing.Color.Transparent
        Me.conPanel.Controls.Add(Me.acctbox)
        Me.conPanel.Controls.Add(Me.todaybut)
        Me.conPanel.Controls.Add(Me.Label20)
        Me.conPanel.Location = New System.Drawing.Point(9, 404)
        Me.conPanel.Name = "conPanel"
        Me.conPanel.Size = New System.Drawing.Size(258, 25)
        Me.conPanel.TabIndex = 23
        '
        'acctbox
        '
        Me.acctbox.BackColor = System.Drawing.Color.White
        Me.acctbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acctbox.Location = New System.Drawing.Point(122, 1)
        Me.acctbox.MaxLength = 16
        Me.acctbox.Name = "acctbox"
        Me.acctbox.Size = New System.Drawing.Size(80, 22)
        Me.acctbox.TabIndex = 0
        Me.acctbox.Tag = "Enter your account number with the Supplier"
        '
        'todaybut
        '
        Me.todaybut.BackColor = System.Drawing.Color.Transparent
        Me.todaybut.BackgroundImage = CType(resources.GetObject("todaybut.BackgroundImage"), System.Drawing.Image)
        Me.todaybut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.todaybut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.todaybut.FlatAppearance.BorderSize = 0
        Me.todaybut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.todaybut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.todaybut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.todaybut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.todaybut.ForeColor = System.Drawing.Color.SaddleBrown
        Me.todaybut.Location = New System.Drawing.Point(205, 0)
        Me.todaybut.Name = "todaybut"
        Me.todaybut.Size = New System.Drawing.Size(52, 24)
        Me.todaybut.TabIndex = 33
        Me.todaybut.TabStop = False
        Me.todaybut.Tag = "Click to automatically enter todays date"
        Me.todaybut.Text = "Tod&ay"
        Me.todaybut.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label20.Location = New System.Drawing.Point(4, 2)
        Me.Label20.Margin = New System.Windows.Forms.Padding(3)
        Me.Label20.Name = "Label20"
        Me.Label20.Padding = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.Label20.Size = New System.Drawing.Size(115, 21)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Last Contacted"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'cityBox2
        '
        Me.cityBox2.BackColor = System.Drawing.Color.White
        Me.cityBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cityBox2.Location = New System.Drawing.Point(131, 173)
        Me.cityBox2.MaxLength = 40
        Me.cityBox2.Name = "cityBox2"
        Me.cityBox2.Size = New System.Drawing.Size(352, 22)
        Me.cityBox2.TabIndex = 7
        Me.cityBox2.Tag = "Enter the city and state"
        Me.cityBox2.Text = " "
        '
        'AddressBox2
        '
        Me.AddressBox2.BackColor = System.Drawing.Color.White
        Me.AddressBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressBox2.Location = New System.Drawing.Point(131, 148)
        Me.AddressBox2.MaxLength = 50
        Me.AddressBox2.Name = "AddressBox2"
        Me.AddressBox2.Size = New System.Drawing.Size(352, 22)
        Me.AddressBox2.TabIndex = 6
        Me.AddressBox2.Tag = "Enter the second address or PO Box "
        Me.AddressBox2.Text = " "
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label5.Location = New System.Drawing.Point(305, 36)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(1, 2, 0, 3)
        Me.Label5.Size = New System.Drawing.Size(125, 21)
        Me.Label5.TabIndex = 89
        Me.Label5.Tag = ""
        Me.Label5.Text = "Statement to Account"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label28.Location = New System.Drawing.Point(245, 303)
        Me.Label28.Margin = New System.Windows.Forms.Padding(3)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(171, 25)
        Me.Label28.TabIndex = 108
        Me.Label28.Tag = ""
        Me.Label28.Text = "Age from (M)onth or (D)ate"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label13.Location = New System.Drawing.Point(243, 254)
        Me.Label13.Margin = New System.Windows.Forms.Padding(3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 22)
        Me.Label13.TabIndex = 109
        Me.Label13.Tag = ""
        Me.Label13.Text = "Fax"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label26.Location = New System.Drawing.Point(410, 254)
        Me.Label26.Margin = New System.Windows.Forms.Padding(3)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(73, 22)
        Me.Label26.TabIndex = 110
        Me.Label26.Tag = ""
        Me.Label26.Text = "Mobile"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Goldenrod
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Maroon
        Me.Label17.Location = New System.Drawing.Point(430, 407)
        Me.Label17.Name = "Label17"
        Me.Label17.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label17.Size = New System.Drawing.Size(51, 21)
        Me.Label17.TabIndex = 112
        Me.Label17.Tag = ""
        Me.Label17.Text = "Points"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Goldenrod
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Maroon
        Me.Label21.Location = New System.Drawing.Point(271, 405)
        Me.Label21.Margin = New System.Windows.Forms.Padding(0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(322, 24)
        Me.Label21.TabIndex = 111
        Me.Label21.Text = "Keep Points Y or N "
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MemoCk
        '
        Me.MemoCk.AutoSize = True
        Me.MemoCk.BackColor = System.Drawing.Color.Transparent
        Me.MemoCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MemoCk.ForeColor = System.Drawing.Color.SaddleBrown
        Me.MemoCk.Location = New System.Drawing.Point(132, 432)
        Me.MemoCk.Name = "MemoCk"
        Me.MemoCk.Size = New System.Drawing.Size(397, 19)
        Me.MemoCk.TabIndex = 88
        Me.MemoCk.Tag = "Click to tag memo to show when entering new bills "
        Me.MemoCk.Text = "Check to show &Memo when Contact is selected for new transactions."
        Me.MemoCk.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label18.Location = New System.Drawing.Point(266, 381)
        Me.Label18.Margin = New System.Windows.Forms.Padding(3)
        Me.Label18.Name = "Label18"
        Me.Label18.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label18.Size = New System.Drawing.Size(263, 22)
        Me.Label18.TabIndex = 113
        Me.Label18.Tag = ""
        Me.Label18.Text = "Last Invoice Number Logged as Service"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DepRemitLabel
        '
        Me.DepRemitLabel.BackColor = System.Drawing.Color.Transparent
        Me.DepRemitLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DepRemitLabel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.DepRemitLabel.Location = New System.Drawing.Point(3, 450)
        Me.DepRemitLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.DepRemitLabel.Name = "DepRemitLabel"
        Me.DepRemitLabel.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.DepRemitLabel.Size = New System.Drawing.Size(137, 22)
        Me.DepRemitLabel.TabIndex = 39
        Me.DepRemitLabel.Tag = ""
        Me.DepRemitLabel.Text = "Memo on Customer"
        '
        'RateBox
        '
        Me.RateBox.AcceptsReturn = True
        Me.RateBox.BackColor = System.Drawing.Color.White
        Me.RateBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RateBox.Location = New System.Drawing.Point(553, 329)
        Me.RateBox.MaxLength = 2
        Me.RateBox.Name = "RateBox"
        Me.RateBox.Size = New System.Drawing.Size(40, 22)
        Me.RateBox.TabIndex = 18
        Me.RateBox.Tag = "Set Customer  Pricing Rate as  W=Wholesale  B=Bulk  T=Trade  R=Retail "
        Me.RateBox.Text = " R"
        Me.RateBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ServDaysBox
        '
        Me.ServDaysBox.BackColor = System.Drawing.Color.White
        Me.ServDaysBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ServDaysBox.Location = New System.Drawing.Point(541, 354)
        Me.ServDaysBox.MaxLength = 3
        Me.ServDaysBox.Name = "ServDaysBox"
        Me.ServDaysBox.Size = New System.Drawing.Size(52, 22)
        Me.ServDaysBox.TabIndex = 20
        Me.ServDaysBox.Tag = "Enter days between services "
        Me.ServDaysBox.Text = " "
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label16.Location = New System.Drawing.Point(354, 353)
        Me.Label16.Margin = New System.Windows.Forms.Padding(3)
        Me.Label16.Name = "Label16"
        Me.Label16.Padding = New System.Windows.Forms.Padding(3, 6, 0, 3)
        Me.Label16.Size = New System.Drawing.Size(194, 25)
        Me.Label16.TabIndex = 82
        Me.Label16.Tag = ""
        Me.Label16.Text = "No. of days beween Services "
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label29.Location = New System.Drawing.Point(329, 329)
        Me.Label29.Margin = New System.Windows.Forms.Padding(3)
        Me.Label29.Name = "Label29"
        Me.Label29.Padding = New System.Windows.Forms.Padding(3, 4, 0, 3)
        Me.Label29.Size = New System.Drawing.Size(219, 22)
        Me.Label29.TabIndex = 73
        Me.Label29.Tag = "Set Customer  Pricing Rate as  W=Wholesale  B=Bulk  T=Trade  R=Retail "
        Me.Label29.Text = "Discount  Rate ( W )  ( B )  ( T )  ( R )"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'memoMailBut
        '
        Me.memoMailBut.BackColor = System.Drawing.Color.Transparent
        Me.memoMailBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.memoMailBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.memoMailBut.FlatAppearance.BorderSize = 0
        Me.memoMailBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.memoMailBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.memoMailBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.memoMailBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memoMailBut.ForeColor = System.Drawing.Color.SaddleBrown
        Me.memoMailBut.Image = CType(resources.GetObject("memoMailBut.Image"), System.Drawing.Image)
        Me.memoMailBut.Location = New System.Drawing.Point(694, 308)
        Me.memoMailBut.Name = "memoMailBut"
        Me.memoMailBut.Size = New System.Drawing.Size(83, 60)
        Me.memoMailBut.TabIndex = 29
        Me.memoMailBut.Tag = "Click to Put Suppier on Memo"
        Me.memoMailBut.Text = "Memo Mail"
        Me.memoMailBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.memoMailBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.memoMailBut.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label15.Location = New System.Drawing.Point(448, 303)
        Me.Label15.Margin = New System.Windows.Forms.Padding(3)
        Me.Label15.Name = "Label15"
        Me.Label15.Padding = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.Label15.Size = New System.Drawing.Size(106, 25)
        Me.Label15.TabIndex = 27
        Me.Label15.Tag = ""
        Me.Label15.Text = "Terms in Days"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label11.Location = New System.Drawing.Point(10, 10)
        Me.Label11.Margin = New System.Windows.Forms.Padding(6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(136, 25)
        Me.Label11.TabIndex = 119
        Me.Label11.Tag = "Name or details of this transaction"
        Me.Label11.Text = "Surname/Company"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(605, 308)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(83, 60)
        Me.Button1.TabIndex = 120
        Me.Button1.Tag = "Click to use Key Pad"
        Me.Button1.Text = "Key Pad"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'allactCk
        '
        Me.allactCk.AutoSize = True
        Me.allactCk.BackColor = System.Drawing.Color.Transparent
        Me.allactCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.allactCk.ForeColor = System.Drawing.Color.SaddleBrown
        Me.allactCk.Location = New System.Drawing.Point(131, 475)
        Me.allactCk.Name = "allactCk"
        Me.allactCk.Size = New System.Drawing.Size(308, 19)
        Me.allactCk.TabIndex = 99
        Me.allactCk.TabStop = False
        Me.allactCk.Tag = "Tick to Add out standing totals from master accounts. "
        Me.allactCk.Text = "Add out standing totals from Master account as well."
        Me.allactCk.UseVisualStyleBackColor = False
        '
        'topPanel
        '
        Me.topPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.topPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topPanel.Controls.Add(Me.DeactivateCK)
        Me.topPanel.Controls.Add(Me.topbutpanel)
        Me.topPanel.Controls.Add(Me.topLabel)
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(793, 42)
        Me.topPanel.TabIndex = 61
        '
        'DeactivateCK
        '
        Me.DeactivateCK.BackColor = System.Drawing.Color.Transparent
        Me.DeactivateCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeactivateCK.ForeColor = System.Drawing.Color.Indigo
        Me.DeactivateCK.Location = New System.Drawing.Point(14, 12)
        Me.DeactivateCK.Name = "DeactivateCK"
        Me.DeactivateCK.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.DeactivateCK.Size = New System.Drawing.Size(115, 20)
        Me.DeactivateCK.TabIndex = 60
        Me.DeactivateCK.Text = "Deactivate "
        Me.DeactivateCK.UseVisualStyleBackColor = False
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(666, 7)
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
        Me.topLabel.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.botPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.botPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botPanel.Controls.Add(Me.helpbox)
        Me.botPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botPanel.Location = New System.Drawing.Point(0, 573)
        Me.botPanel.Name = "botPanel"
        Me.botPanel.Size = New System.Drawing.Size(793, 38)
        Me.botPanel.TabIndex = 63
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.Location = New System.Drawing.Point(14, 11)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(741, 18)
        Me.helpbox.TabIndex = 50
        Me.helpbox.Text = "Help Box"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'totLb
        '
        Me.totLb.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.totLb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totLb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.totLb.Location = New System.Drawing.Point(517, 1)
        Me.totLb.Name = "totLb"
        Me.totLb.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.totLb.Size = New System.Drawing.Size(46, 22)
        Me.totLb.TabIndex = 117
        Me.totLb.Text = "0"
        Me.totLb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ovDueLb
        '
        Me.ovDueLb.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.ovDueLb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ovDueLb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ovDueLb.Location = New System.Drawing.Point(315, 1)
        Me.ovDueLb.Name = "ovDueLb"
        Me.ovDueLb.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.ovDueLb.Size = New System.Drawing.Size(46, 22)
        Me.ovDueLb.TabIndex = 116
        Me.ovDueLb.Text = "0"
        Me.ovDueLb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'duecntLab
        '
        Me.duecntLab.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.duecntLab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.duecntLab.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.duecntLab.Location = New System.Drawing.Point(97, 1)
        Me.duecntLab.Name = "duecntLab"
        Me.duecntLab.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.duecntLab.Size = New System.Drawing.Size(46, 22)
        Me.duecntLab.TabIndex = 115
        Me.duecntLab.Text = "0"
        Me.duecntLab.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'custInputForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(793, 611)
        Me.ControlBox = False
        Me.Controls.Add(Me.mainpanel)
        Me.Controls.Add(Me.topPanel)
        Me.Controls.Add(Me.botPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(809, 650)
        Me.MinimumSize = New System.Drawing.Size(200, 200)
        Me.Name = "custInputForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "custInputForm"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.mainpanel.ResumeLayout(False)
        Me.mainpanel.PerformLayout()
        Me.Notepanel.ResumeLayout(False)
        Me.Notepanel.PerformLayout()
        Me.duePanel.ResumeLayout(False)
        Me.duePanel.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.conPanel.ResumeLayout(False)
        Me.conPanel.PerformLayout()
        Me.topPanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.botPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
