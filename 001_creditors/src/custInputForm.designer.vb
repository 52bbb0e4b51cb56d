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
        Me.Notepanel = New System.Windows.Forms.Panel()
        Me.spellnoteBut = New System.Windows.Forms.Button()
        Me.ResizeNoteBut = New System.Windows.Forms.Button()
        Me.notesbox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LastInvBut = New System.Windows.Forms.Button()
        Me.bsbnameBox = New System.Windows.Forms.TextBox()
        Me.bsbNoBox = New System.Windows.Forms.TextBox()
        Me.bankactbox = New System.Windows.Forms.TextBox()
        Me.AcctLabel = New System.Windows.Forms.Label()
        Me.bsbNoLabel = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ABAck = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SpareLabel = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Codelabel = New System.Windows.Forms.Label()
        Me.nowbut = New System.Windows.Forms.Button()
        Me.memoBox = New System.Windows.Forms.TextBox()
        Me.Emailbut = New System.Windows.Forms.Button()
        Me.acctbox = New System.Windows.Forms.TextBox()
        Me.PointBALBox = New System.Windows.Forms.TextBox()
        Me.SpareBox = New System.Windows.Forms.TextBox()
        Me.CodeBox = New System.Windows.Forms.TextBox()
        Me.MDBox = New System.Windows.Forms.TextBox()
        Me.EmailBox = New System.Windows.Forms.TextBox()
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
        Me.Docbut = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LastDatebox = New System.Windows.Forms.TextBox()
        Me.LastINVbox = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Termsbox = New System.Windows.Forms.TextBox()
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
        Me.RateBox = New System.Windows.Forms.TextBox()
        Me.mailOpt2 = New System.Windows.Forms.RadioButton()
        Me.mailOpt1 = New System.Windows.Forms.RadioButton()
        Me.docCk = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.payActCk = New System.Windows.Forms.CheckBox()
        Me.MemoCk = New System.Windows.Forms.CheckBox()
        Me.DepRemitLabel = New System.Windows.Forms.Label()
        Me.contactsBut = New System.Windows.Forms.Button()
        Me.Contactlabel = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.contactNumbox = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.memoMailBut = New System.Windows.Forms.Button()
        Me.ServDaysBox = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.taxexCk = New System.Windows.Forms.CheckBox()
        Me.optContr = New System.Windows.Forms.RadioButton()
        Me.optEmpy = New System.Windows.Forms.RadioButton()
        Me.optStd = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CreditBox = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.findBut = New System.Windows.Forms.Button()
        Me.MapBut1 = New System.Windows.Forms.Button()
        Me.MapBut2 = New System.Windows.Forms.Button()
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
        Me.mainpanel.SuspendLayout()
        Me.Notepanel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.topPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.botPanel.SuspendLayout()
        Me.SuspendLayout()
        'C1Spell1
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
        'mainpanel
        Me.mainpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.mainpanel.BackgroundImage = CType(resources.GetObject("mainpanel.BackgroundImage"), System.Drawing.Image)
        Me.mainpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mainpanel.Controls.Add(Me.Notepanel)
        Me.mainpanel.Controls.Add(Me.LastInvBut)
        Me.mainpanel.Controls.Add(Me.bsbnameBox)
        Me.mainpanel.Controls.Add(Me.bsbNoBox)
        Me.mainpanel.Controls.Add(Me.bankactbox)
        Me.mainpanel.Controls.Add(Me.AcctLabel)
        Me.mainpanel.Controls.Add(Me.bsbNoLabel)
        Me.mainpanel.Controls.Add(Me.Label21)
        Me.mainpanel.Controls.Add(Me.ABAck)
        Me.mainpanel.Controls.Add(Me.Panel2)
        Me.mainpanel.Controls.Add(Me.Panel1)
        Me.mainpanel.Controls.Add(Me.nowbut)
        Me.mainpanel.Controls.Add(Me.memoBox)
        Me.mainpanel.Controls.Add(Me.Emailbut)
        Me.mainpanel.Controls.Add(Me.acctbox)
        Me.mainpanel.Controls.Add(Me.PointBALBox)
        Me.mainpanel.Controls.Add(Me.SpareBox)
        Me.mainpanel.Controls.Add(Me.CodeBox)
        Me.mainpanel.Controls.Add(Me.MDBox)
        Me.mainpanel.Controls.Add(Me.EmailBox)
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
        Me.mainpanel.Controls.Add(Me.Docbut)
        Me.mainpanel.Controls.Add(Me.Label19)
        Me.mainpanel.Controls.Add(Me.LastDatebox)
        Me.mainpanel.Controls.Add(Me.LastINVbox)
        Me.mainpanel.Controls.Add(Me.Label17)
        Me.mainpanel.Controls.Add(Me.Termsbox)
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
        Me.mainpanel.Controls.Add(Me.RateBox)
        Me.mainpanel.Controls.Add(Me.mailOpt2)
        Me.mainpanel.Controls.Add(Me.mailOpt1)
        Me.mainpanel.Controls.Add(Me.docCk)
        Me.mainpanel.Controls.Add(Me.Label29)
        Me.mainpanel.Controls.Add(Me.payActCk)
        Me.mainpanel.Controls.Add(Me.MemoCk)
        Me.mainpanel.Controls.Add(Me.DepRemitLabel)
        Me.mainpanel.Controls.Add(Me.contactsBut)
        Me.mainpanel.Controls.Add(Me.Contactlabel)
        Me.mainpanel.Controls.Add(Me.Label27)
        Me.mainpanel.Controls.Add(Me.Label12)
        Me.mainpanel.Controls.Add(Me.contactNumbox)
        Me.mainpanel.Controls.Add(Me.Label13)
        Me.mainpanel.Controls.Add(Me.Label26)
        Me.mainpanel.Controls.Add(Me.Label28)
        Me.mainpanel.Controls.Add(Me.Label14)
        Me.mainpanel.Controls.Add(Me.Label20)
        Me.mainpanel.Controls.Add(Me.Label18)
        Me.mainpanel.Controls.Add(Me.Label15)
        Me.mainpanel.Controls.Add(Me.exitbut)
        Me.mainpanel.Controls.Add(Me.memoMailBut)
        Me.mainpanel.Controls.Add(Me.ServDaysBox)
        Me.mainpanel.Controls.Add(Me.Label16)
        Me.mainpanel.Controls.Add(Me.Label1)
        Me.mainpanel.Controls.Add(Me.Panel3)
        Me.mainpanel.Controls.Add(Me.Label5)
        Me.mainpanel.Controls.Add(Me.CreditBox)
        Me.mainpanel.Controls.Add(Me.Label6)
        Me.mainpanel.Controls.Add(Me.findBut)
        Me.mainpanel.Controls.Add(Me.MapBut1)
        Me.mainpanel.Controls.Add(Me.MapBut2)
        Me.mainpanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mainpanel.Location = New System.Drawing.Point(0, 42)
        Me.mainpanel.Name = "mainpanel"
        Me.mainpanel.Size = New System.Drawing.Size(836, 543)
        Me.mainpanel.TabIndex = 0
        'Notepanel
        Me.Notepanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Notepanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.Notepanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Notepanel.Controls.Add(Me.spellnoteBut)
        Me.Notepanel.Controls.Add(Me.ResizeNoteBut)
        Me.Notepanel.Controls.Add(Me.notesbox)
        Me.Notepanel.Controls.Add(Me.Label2)
        Me.Notepanel.Controls.Add(Me.Label3)
        Me.Notepanel.Location = New System.Drawing.Point(546, 11)
        Me.Notepanel.Name = "Notepanel"
        Me.Notepanel.Size = New System.Drawing.Size(274, 238)
        Me.Notepanel.TabIndex = 37
        'spellnoteBut
        Me.spellnoteBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spellnoteBut.BackColor = System.Drawing.Color.Transparent
        Me.spellnoteBut.BackgroundImage = CType(resources.GetObject("spellnoteBut.BackgroundImage"), System.Drawing.Image)
        Me.spellnoteBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.spellnoteBut.FlatAppearance.BorderColor = System.Drawing.Color.Sienna
        Me.spellnoteBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.spellnoteBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.spellnoteBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.spellnoteBut.ForeColor = System.Drawing.Color.SaddleBrown
        Me.spellnoteBut.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.spellnoteBut.Location = New System.Drawing.Point(119, 2)
        Me.spellnoteBut.Name = "spellnoteBut"
        Me.spellnoteBut.Size = New System.Drawing.Size(73, 24)
        Me.spellnoteBut.TabIndex = 3
        Me.spellnoteBut.Tag = "Click to Check Spelling of Notes"
        Me.spellnoteBut.Text = "&Spelling"
        Me.spellnoteBut.UseVisualStyleBackColor = False
        'ResizeNoteBut
        Me.ResizeNoteBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ResizeNoteBut.BackColor = System.Drawing.Color.Transparent
        Me.ResizeNoteBut.BackgroundImage = CType(resources.GetObject("ResizeNoteBut.BackgroundImage"), System.Drawing.Image)
        Me.ResizeNoteBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ResizeNoteBut.FlatAppearance.BorderColor = System.Drawing.Color.Sienna
        Me.ResizeNoteBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.ResizeNoteBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ResizeNoteBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ResizeNoteBut.ForeColor = System.Drawing.Color.SaddleBrown
        Me.ResizeNoteBut.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ResizeNoteBut.Location = New System.Drawing.Point(198, 2)
        Me.ResizeNoteBut.Name = "ResizeNoteBut"
        Me.ResizeNoteBut.Size = New System.Drawing.Size(73, 24)
        Me.ResizeNoteBut.TabIndex = 2
        Me.ResizeNoteBut.Tag = "Click to resize the notes window"
        Me.ResizeNoteBut.Text = "&Resize"
        Me.ResizeNoteBut.UseVisualStyleBackColor = False
        'notesbox
        Me.notesbox.AcceptsTab = True
        Me.notesbox.BackColor = System.Drawing.Color.White
        Me.notesbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.notesbox.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.notesbox.ForeColor = System.Drawing.Color.Black
        Me.notesbox.Location = New System.Drawing.Point(0, 26)
        Me.notesbox.MaxLength = 2000
        Me.notesbox.Multiline = True
        Me.notesbox.Name = "notesbox"
        Me.notesbox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.notesbox.Size = New System.Drawing.Size(274, 189)
        Me.notesbox.TabIndex = 1
        Me.notesbox.Tag = "Enter Supplier notes press enter for new line and escape to exit"
        Me.notesbox.WordWrap = False
        'Label2
        Me.Label2.BackColor = System.Drawing.Color.Goldenrod
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label2.Location = New System.Drawing.Point(0, 215)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label2.Size = New System.Drawing.Size(274, 23)
        Me.Label2.TabIndex = 22
        Me.Label2.Tag = ""
        Me.Label2.Text = "PRESS  [ ESC ]  TO  EXIT NOTE  INPUT. "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label3
        Me.Label3.BackColor = System.Drawing.Color.Goldenrod
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label3.Size = New System.Drawing.Size(274, 26)
        Me.Label3.TabIndex = 1
        Me.Label3.Tag = ""
        Me.Label3.Text = " Notes"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'LastInvBut
        Me.LastInvBut.BackColor = System.Drawing.Color.Transparent
        Me.LastInvBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LastInvBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.LastInvBut.FlatAppearance.BorderSize = 0
        Me.LastInvBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.LastInvBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.LastInvBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LastInvBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastInvBut.ForeColor = System.Drawing.Color.SaddleBrown
        Me.LastInvBut.Image = CType(resources.GetObject("LastInvBut.Image"), System.Drawing.Image)
        Me.LastInvBut.Location = New System.Drawing.Point(720, 323)
        Me.LastInvBut.Name = "LastInvBut"
        Me.LastInvBut.Size = New System.Drawing.Size(83, 60)
        Me.LastInvBut.TabIndex = 34
        Me.LastInvBut.Tag = "Click to Show aList of Bills for this Supplier"
        Me.LastInvBut.Text = "List &Bills"
        Me.LastInvBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.LastInvBut.UseVisualStyleBackColor = False
        'bsbnameBox
        Me.bsbnameBox.BackColor = System.Drawing.Color.White
        Me.bsbnameBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsbnameBox.Location = New System.Drawing.Point(95, 470)
        Me.bsbnameBox.MaxLength = 17
        Me.bsbnameBox.Name = "bsbnameBox"
        Me.bsbnameBox.Size = New System.Drawing.Size(214, 22)
        Me.bsbnameBox.TabIndex = 24
        Me.bsbnameBox.Tag = "Bank Account Name that transaction is paid to."
        'bsbNoBox
        Me.bsbNoBox.BackColor = System.Drawing.Color.White
        Me.bsbNoBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsbNoBox.Location = New System.Drawing.Point(353, 470)
        Me.bsbNoBox.MaxLength = 17
        Me.bsbNoBox.Name = "bsbNoBox"
        Me.bsbNoBox.Size = New System.Drawing.Size(59, 22)
        Me.bsbNoBox.TabIndex = 25
        Me.bsbNoBox.Tag = "BSB number that  transaction is paid to.  Format is ###-###"
        Me.bsbNoBox.Text = "###-###"
        'bankactbox
        Me.bankactbox.BackColor = System.Drawing.Color.White
        Me.bankactbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bankactbox.Location = New System.Drawing.Point(494, 470)
        Me.bankactbox.MaxLength = 17
        Me.bankactbox.Name = "bankactbox"
        Me.bankactbox.Size = New System.Drawing.Size(76, 22)
        Me.bankactbox.TabIndex = 26
        Me.bankactbox.Tag = "Account number the transaction is paid to."
        Me.bankactbox.Text = "000000000"
        'AcctLabel
        Me.AcctLabel.BackColor = System.Drawing.Color.Transparent
        Me.AcctLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AcctLabel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.AcctLabel.Location = New System.Drawing.Point(415, 470)
        Me.AcctLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.AcctLabel.Name = "AcctLabel"
        Me.AcctLabel.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.AcctLabel.Size = New System.Drawing.Size(94, 22)
        Me.AcctLabel.TabIndex = 105
        Me.AcctLabel.Tag = "BSB number"
        Me.AcctLabel.Text = "Account No"
        Me.AcctLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'bsbNoLabel
        Me.bsbNoLabel.BackColor = System.Drawing.Color.Transparent
        Me.bsbNoLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsbNoLabel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.bsbNoLabel.Location = New System.Drawing.Point(313, 470)
        Me.bsbNoLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.bsbNoLabel.Name = "bsbNoLabel"
        Me.bsbNoLabel.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.bsbNoLabel.Size = New System.Drawing.Size(41, 22)
        Me.bsbNoLabel.TabIndex = 104
        Me.bsbNoLabel.Tag = "BSB number as ###-###"
        Me.bsbNoLabel.Text = "BSB"
        Me.bsbNoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label21
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label21.Location = New System.Drawing.Point(20, 474)
        Me.Label21.Margin = New System.Windows.Forms.Padding(3)
        Me.Label21.Name = "Label21"
        Me.Label21.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label21.Size = New System.Drawing.Size(119, 16)
        Me.Label21.TabIndex = 101
        Me.Label21.Tag = "BSB number"
        Me.Label21.Text = "Acct Name"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label21.UseCompatibleTextRendering = True
        'ABAck
        Me.ABAck.AutoSize = True
        Me.ABAck.BackColor = System.Drawing.Color.Transparent
        Me.ABAck.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ABAck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ABAck.ForeColor = System.Drawing.Color.SaddleBrown
        Me.ABAck.Location = New System.Drawing.Point(25, 450)
        Me.ABAck.Name = "ABAck"
        Me.ABAck.Size = New System.Drawing.Size(203, 19)
        Me.ABAck.TabIndex = 25
        Me.ABAck.TabStop = False
        Me.ABAck.Tag = "Add this transaction to a ABA File for Bulk Payment to upload to your bank( Check" &
    " bank setups in Ledger)"
        Me.ABAck.Text = "Add to ABA File for Bulk Payment"
        Me.ABAck.UseVisualStyleBackColor = True
        'Panel2
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.SpareLabel)
        Me.Panel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(14, 360)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(115, 25)
        Me.Panel2.TabIndex = 87
        'SpareLabel
        Me.SpareLabel.AutoSize = True
        Me.SpareLabel.BackColor = System.Drawing.Color.Transparent
        Me.SpareLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpareLabel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.SpareLabel.Location = New System.Drawing.Point(5, 4)
        Me.SpareLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.SpareLabel.Name = "SpareLabel"
        Me.SpareLabel.Size = New System.Drawing.Size(81, 16)
        Me.SpareLabel.TabIndex = 78
        Me.SpareLabel.Tag = ""
        Me.SpareLabel.Text = "Spare Field "
        Me.SpareLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Panel1
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Codelabel)
        Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(14, 335)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(115, 25)
        Me.Panel1.TabIndex = 86
        'Codelabel
        Me.Codelabel.AutoSize = True
        Me.Codelabel.BackColor = System.Drawing.Color.Transparent
        Me.Codelabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Codelabel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Codelabel.Location = New System.Drawing.Point(4, 5)
        Me.Codelabel.Margin = New System.Windows.Forms.Padding(3)
        Me.Codelabel.Name = "Codelabel"
        Me.Codelabel.Size = New System.Drawing.Size(80, 16)
        Me.Codelabel.TabIndex = 77
        Me.Codelabel.Tag = ""
        Me.Codelabel.Text = "Code Field  "
        Me.Codelabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'nowbut
        Me.nowbut.BackColor = System.Drawing.Color.Transparent
        Me.nowbut.BackgroundImage = CType(resources.GetObject("nowbut.BackgroundImage"), System.Drawing.Image)
        Me.nowbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.nowbut.FlatAppearance.BorderColor = System.Drawing.Color.Sienna
        Me.nowbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.nowbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.nowbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.nowbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nowbut.ForeColor = System.Drawing.Color.SaddleBrown
        Me.nowbut.Location = New System.Drawing.Point(214, 385)
        Me.nowbut.Name = "nowbut"
        Me.nowbut.Size = New System.Drawing.Size(52, 24)
        Me.nowbut.TabIndex = 34
        Me.nowbut.Tag = "Click to automatically enter todays date"
        Me.nowbut.Text = "&Now"
        Me.nowbut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.nowbut.UseVisualStyleBackColor = False
        'memoBox
        Me.memoBox.BackColor = System.Drawing.Color.White
        Me.memoBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memoBox.HideSelection = False
        Me.memoBox.Location = New System.Drawing.Point(22, 517)
        Me.memoBox.MaxLength = 255
        Me.memoBox.Name = "memoBox"
        Me.memoBox.Size = New System.Drawing.Size(798, 21)
        Me.memoBox.TabIndex = 28
        Me.memoBox.Tag = "Enter memo for Supplier"
        Me.memoBox.Text = " "
        Me.memoBox.WordWrap = False
        'Emailbut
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
        Me.Emailbut.Location = New System.Drawing.Point(600, 258)
        Me.Emailbut.Name = "Emailbut"
        Me.Emailbut.Size = New System.Drawing.Size(83, 60)
        Me.Emailbut.TabIndex = 31
        Me.Emailbut.Tag = "Click to email Supplier"
        Me.Emailbut.Text = "&Email"
        Me.Emailbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Emailbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Emailbut.UseVisualStyleBackColor = False
        'acctbox
        Me.acctbox.BackColor = System.Drawing.Color.White
        Me.acctbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acctbox.Location = New System.Drawing.Point(415, 335)
        Me.acctbox.MaxLength = 16
        Me.acctbox.Name = "acctbox"
        Me.acctbox.Size = New System.Drawing.Size(154, 22)
        Me.acctbox.TabIndex = 18
        Me.acctbox.Tag = "Enter your account number with the Supplier"
        'PointBALBox
        Me.PointBALBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.PointBALBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PointBALBox.Location = New System.Drawing.Point(415, 360)
        Me.PointBALBox.MaxLength = 15
        Me.PointBALBox.Name = "PointBALBox"
        Me.PointBALBox.Size = New System.Drawing.Size(154, 22)
        Me.PointBALBox.TabIndex = 20
        Me.PointBALBox.TabStop = False
        Me.PointBALBox.Tag = "Automatically filled with purchase balance"
        Me.PointBALBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'SpareBox
        Me.SpareBox.BackColor = System.Drawing.Color.White
        Me.SpareBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpareBox.Location = New System.Drawing.Point(131, 360)
        Me.SpareBox.MaxLength = 16
        Me.SpareBox.Name = "SpareBox"
        Me.SpareBox.Size = New System.Drawing.Size(168, 22)
        Me.SpareBox.TabIndex = 19
        Me.SpareBox.Tag = "Enter spare field information, note this field can change names"
        Me.SpareBox.Text = " "
        'CodeBox
        Me.CodeBox.BackColor = System.Drawing.Color.White
        Me.CodeBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeBox.Location = New System.Drawing.Point(131, 335)
        Me.CodeBox.MaxLength = 16
        Me.CodeBox.Name = "CodeBox"
        Me.CodeBox.Size = New System.Drawing.Size(168, 22)
        Me.CodeBox.TabIndex = 17
        Me.CodeBox.Tag = "Enter code field information, note this field can change names"
        'MDBox
        Me.MDBox.BackColor = System.Drawing.Color.White
        Me.MDBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDBox.Location = New System.Drawing.Point(416, 310)
        Me.MDBox.MaxLength = 2
        Me.MDBox.Name = "MDBox"
        Me.MDBox.Size = New System.Drawing.Size(27, 22)
        Me.MDBox.TabIndex = 15
        Me.MDBox.Tag = "Enter whether the terms start from the Date of the invoice or the end of the Mont" &
    "h"
        Me.MDBox.Text = " "
        Me.MDBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'EmailBox
        Me.EmailBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.EmailBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailBox.Location = New System.Drawing.Point(131, 279)
        Me.EmailBox.MaxLength = 48
        Me.EmailBox.Name = "EmailBox"
        Me.EmailBox.ReadOnly = True
        Me.EmailBox.Size = New System.Drawing.Size(438, 22)
        Me.EmailBox.TabIndex = 13
        Me.EmailBox.Tag = "Enter the email address for the Supplier"
        Me.EmailBox.Text = " "
        'mobBox
        Me.mobBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.mobBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobBox.Location = New System.Drawing.Point(447, 254)
        Me.mobBox.MaxLength = 14
        Me.mobBox.Name = "mobBox"
        Me.mobBox.ReadOnly = True
        Me.mobBox.Size = New System.Drawing.Size(122, 22)
        Me.mobBox.TabIndex = 12
        Me.mobBox.Tag = "Enter the mobile number / Double Click to Dial Number."
        Me.mobBox.Text = " "
        'swapBut
        Me.swapBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.swapBut.BackgroundImage = CType(resources.GetObject("swapBut.BackgroundImage"), System.Drawing.Image)
        Me.swapBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.swapBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.swapBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.swapBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.swapBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.swapBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.swapBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.swapBut.Location = New System.Drawing.Point(447, 114)
        Me.swapBut.Name = "swapBut"
        Me.swapBut.Size = New System.Drawing.Size(36, 32)
        Me.swapBut.TabIndex = 35
        Me.swapBut.Tag = "Click to swap addresses"
        Me.swapBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.swapBut.UseVisualStyleBackColor = False
        'Label4
        Me.Label4.BackColor = System.Drawing.Color.OrangeRed
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(14, 197)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Size = New System.Drawing.Size(115, 22)
        Me.Label4.TabIndex = 64
        Me.Label4.Tag = ""
        Me.Label4.Text = "Post  Code"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'PcodeBox2
        Me.PcodeBox2.BackColor = System.Drawing.Color.White
        Me.PcodeBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PcodeBox2.Location = New System.Drawing.Point(131, 197)
        Me.PcodeBox2.MaxLength = 8
        Me.PcodeBox2.Name = "PcodeBox2"
        Me.PcodeBox2.Size = New System.Drawing.Size(80, 22)
        Me.PcodeBox2.TabIndex = 8
        Me.PcodeBox2.Tag = "Enter the postcode"
        'Label23
        Me.Label23.BackColor = System.Drawing.Color.OrangeRed
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(14, 172)
        Me.Label23.Margin = New System.Windows.Forms.Padding(3)
        Me.Label23.Name = "Label23"
        Me.Label23.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label23.Size = New System.Drawing.Size(115, 25)
        Me.Label23.TabIndex = 63
        Me.Label23.Tag = ""
        Me.Label23.Text = "City  &&  State"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'cityBox2
        Me.cityBox2.BackColor = System.Drawing.Color.White
        Me.cityBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cityBox2.Location = New System.Drawing.Point(131, 172)
        Me.cityBox2.MaxLength = 40
        Me.cityBox2.Name = "cityBox2"
        Me.cityBox2.Size = New System.Drawing.Size(352, 22)
        Me.cityBox2.TabIndex = 7
        Me.cityBox2.Tag = "Enter the city and state"
        Me.cityBox2.Text = " "
        'Label25
        Me.Label25.BackColor = System.Drawing.Color.OrangeRed
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(14, 147)
        Me.Label25.Margin = New System.Windows.Forms.Padding(3)
        Me.Label25.Name = "Label25"
        Me.Label25.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label25.Size = New System.Drawing.Size(115, 25)
        Me.Label25.TabIndex = 62
        Me.Label25.Tag = ""
        Me.Label25.Text = "Second Address"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'AddressBox2
        Me.AddressBox2.BackColor = System.Drawing.Color.White
        Me.AddressBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressBox2.Location = New System.Drawing.Point(131, 147)
        Me.AddressBox2.MaxLength = 50
        Me.AddressBox2.Name = "AddressBox2"
        Me.AddressBox2.Size = New System.Drawing.Size(352, 22)
        Me.AddressBox2.TabIndex = 6
        Me.AddressBox2.Tag = "Enter the second address or PO Box "
        Me.AddressBox2.Text = " "
        'LinkBox
        Me.LinkBox.BackColor = System.Drawing.Color.White
        Me.LinkBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkBox.Location = New System.Drawing.Point(433, 36)
        Me.LinkBox.MaxLength = 12
        Me.LinkBox.Name = "LinkBox"
        Me.LinkBox.Size = New System.Drawing.Size(50, 22)
        Me.LinkBox.TabIndex = 2
        Me.LinkBox.Tag = "Enter the Account number of another Supplier you wish to link  as the main accoun" &
    "t or leave blank"
        Me.LinkBox.Text = "00000"
        Me.LinkBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'okbut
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
        Me.okbut.Location = New System.Drawing.Point(720, 389)
        Me.okbut.Name = "okbut"
        Me.okbut.Size = New System.Drawing.Size(83, 60)
        Me.okbut.TabIndex = 30
        Me.okbut.Tag = "Click to save changes"
        Me.okbut.Text = "&Ok Save"
        Me.okbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.okbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.okbut.UseVisualStyleBackColor = False
        'Docbut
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
        Me.Docbut.Location = New System.Drawing.Point(600, 389)
        Me.Docbut.Name = "Docbut"
        Me.Docbut.Size = New System.Drawing.Size(83, 60)
        Me.Docbut.TabIndex = 35
        Me.Docbut.Tag = "Click to add and show documents and pictures for this Supplier"
        Me.Docbut.Text = "&Documents"
        Me.Docbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Docbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Docbut.UseVisualStyleBackColor = False
        'Label19
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label19.Location = New System.Drawing.Point(14, 386)
        Me.Label19.Margin = New System.Windows.Forms.Padding(3)
        Me.Label19.Name = "Label19"
        Me.Label19.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label19.Size = New System.Drawing.Size(115, 22)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "Last Order Date"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'LastDatebox
        Me.LastDatebox.BackColor = System.Drawing.Color.White
        Me.LastDatebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastDatebox.Location = New System.Drawing.Point(131, 386)
        Me.LastDatebox.MaxLength = 10
        Me.LastDatebox.Name = "LastDatebox"
        Me.LastDatebox.Size = New System.Drawing.Size(80, 22)
        Me.LastDatebox.TabIndex = 21
        Me.LastDatebox.Tag = "Date of last order"
        Me.LastDatebox.Text = "00-00-0000 "
        'LastINVbox
        Me.LastINVbox.BackColor = System.Drawing.Color.White
        Me.LastINVbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastINVbox.Location = New System.Drawing.Point(415, 385)
        Me.LastINVbox.MaxLength = 6
        Me.LastINVbox.Name = "LastINVbox"
        Me.LastINVbox.Size = New System.Drawing.Size(68, 22)
        Me.LastINVbox.TabIndex = 22
        Me.LastINVbox.Tag = "Last order number"
        Me.LastINVbox.Text = " "
        Me.LastINVbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label17
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label17.Location = New System.Drawing.Point(354, 360)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 25)
        Me.Label17.TabIndex = 31
        Me.Label17.Tag = ""
        Me.Label17.Text = "Balance"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Termsbox
        Me.Termsbox.BackColor = System.Drawing.Color.White
        Me.Termsbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Termsbox.Location = New System.Drawing.Point(530, 310)
        Me.Termsbox.MaxLength = 2
        Me.Termsbox.Name = "Termsbox"
        Me.Termsbox.Size = New System.Drawing.Size(39, 22)
        Me.Termsbox.TabIndex = 16
        Me.Termsbox.Tag = "Enter your terms with this Supplier "
        Me.Termsbox.Text = " "
        'taxbox
        Me.taxbox.BackColor = System.Drawing.Color.White
        Me.taxbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taxbox.Location = New System.Drawing.Point(131, 310)
        Me.taxbox.MaxLength = 14
        Me.taxbox.Name = "taxbox"
        Me.taxbox.Size = New System.Drawing.Size(111, 22)
        Me.taxbox.TabIndex = 14
        Me.taxbox.Tag = "Enter the ABN/Tax number "
        Me.taxbox.Text = " "
        'Faxbox
        Me.Faxbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Faxbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Faxbox.Location = New System.Drawing.Point(281, 254)
        Me.Faxbox.MaxLength = 14
        Me.Faxbox.Name = "Faxbox"
        Me.Faxbox.ReadOnly = True
        Me.Faxbox.Size = New System.Drawing.Size(111, 22)
        Me.Faxbox.TabIndex = 11
        Me.Faxbox.Tag = "Enter the fax number "
        Me.Faxbox.Text = " "
        'phbox
        Me.phbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.phbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.phbox.Location = New System.Drawing.Point(131, 254)
        Me.phbox.MaxLength = 14
        Me.phbox.Name = "phbox"
        Me.phbox.ReadOnly = True
        Me.phbox.Size = New System.Drawing.Size(111, 22)
        Me.phbox.TabIndex = 10
        Me.phbox.Tag = "Enter the phone number / Double Click to Dial Number."
        'Contactbox
        Me.Contactbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.Contactbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Contactbox.Location = New System.Drawing.Point(166, 229)
        Me.Contactbox.MaxLength = 30
        Me.Contactbox.Name = "Contactbox"
        Me.Contactbox.ReadOnly = True
        Me.Contactbox.Size = New System.Drawing.Size(370, 22)
        Me.Contactbox.TabIndex = 9
        Me.Contactbox.Tag = "Enter the contact name if Company name was used above"
        Me.Contactbox.Text = " "
        'Label10
        Me.Label10.BackColor = System.Drawing.Color.LimeGreen
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(14, 116)
        Me.Label10.Margin = New System.Windows.Forms.Padding(3)
        Me.Label10.Name = "Label10"
        Me.Label10.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Size = New System.Drawing.Size(115, 22)
        Me.Label10.TabIndex = 17
        Me.Label10.Tag = ""
        Me.Label10.Text = "Post  Code"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Pcodebox1
        Me.Pcodebox1.BackColor = System.Drawing.Color.White
        Me.Pcodebox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pcodebox1.Location = New System.Drawing.Point(131, 116)
        Me.Pcodebox1.MaxLength = 8
        Me.Pcodebox1.Name = "Pcodebox1"
        Me.Pcodebox1.Size = New System.Drawing.Size(80, 22)
        Me.Pcodebox1.TabIndex = 5
        Me.Pcodebox1.Tag = "Enter the post code"
        'Label9
        Me.Label9.BackColor = System.Drawing.Color.LimeGreen
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(14, 91)
        Me.Label9.Margin = New System.Windows.Forms.Padding(3)
        Me.Label9.Name = "Label9"
        Me.Label9.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label9.Size = New System.Drawing.Size(115, 25)
        Me.Label9.TabIndex = 15
        Me.Label9.Tag = ""
        Me.Label9.Text = "City  &&  State"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'citybox1
        Me.citybox1.BackColor = System.Drawing.Color.White
        Me.citybox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.citybox1.Location = New System.Drawing.Point(131, 91)
        Me.citybox1.MaxLength = 40
        Me.citybox1.Name = "citybox1"
        Me.citybox1.Size = New System.Drawing.Size(352, 22)
        Me.citybox1.TabIndex = 4
        Me.citybox1.Tag = "Enter the city and state "
        Me.citybox1.Text = " "
        'Label8
        Me.Label8.BackColor = System.Drawing.Color.LimeGreen
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(14, 66)
        Me.Label8.Margin = New System.Windows.Forms.Padding(3)
        Me.Label8.Name = "Label8"
        Me.Label8.Padding = New System.Windows.Forms.Padding(4, 3, 0, 3)
        Me.Label8.Size = New System.Drawing.Size(115, 25)
        Me.Label8.TabIndex = 13
        Me.Label8.Tag = ""
        Me.Label8.Text = "First  Address"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Addressbox1
        Me.Addressbox1.BackColor = System.Drawing.Color.White
        Me.Addressbox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Addressbox1.Location = New System.Drawing.Point(131, 66)
        Me.Addressbox1.MaxLength = 50
        Me.Addressbox1.Name = "Addressbox1"
        Me.Addressbox1.Size = New System.Drawing.Size(352, 22)
        Me.Addressbox1.TabIndex = 3
        Me.Addressbox1.Tag = "Enter the site  address "
        Me.Addressbox1.Text = " "
        'Label7
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label7.Location = New System.Drawing.Point(14, 36)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label7.Size = New System.Drawing.Size(115, 25)
        Me.Label7.TabIndex = 11
        Me.Label7.Tag = "Description of transaction"
        Me.Label7.Text = "First  Name"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Firstbox
        Me.Firstbox.BackColor = System.Drawing.Color.White
        Me.Firstbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Firstbox.Location = New System.Drawing.Point(131, 36)
        Me.Firstbox.MaxLength = 15
        Me.Firstbox.Name = "Firstbox"
        Me.Firstbox.Size = New System.Drawing.Size(168, 22)
        Me.Firstbox.TabIndex = 1
        Me.Firstbox.Tag = "Enter the first name of Supplier only if surname was used above "
        'Printbut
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
        Me.Printbut.Location = New System.Drawing.Point(600, 323)
        Me.Printbut.Name = "Printbut"
        Me.Printbut.Size = New System.Drawing.Size(83, 60)
        Me.Printbut.TabIndex = 33
        Me.Printbut.Tag = "Click to print Supplier details"
        Me.Printbut.Text = "&Print"
        Me.Printbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Printbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Printbut.UseVisualStyleBackColor = False
        'namebox
        Me.namebox.BackColor = System.Drawing.Color.White
        Me.namebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.namebox.Location = New System.Drawing.Point(131, 11)
        Me.namebox.MaxLength = 40
        Me.namebox.Name = "namebox"
        Me.namebox.Size = New System.Drawing.Size(352, 22)
        Me.namebox.TabIndex = 0
        Me.namebox.Tag = "Enter  the Surname or Company name"
        'RateBox
        Me.RateBox.AcceptsReturn = True
        Me.RateBox.BackColor = System.Drawing.Color.White
        Me.RateBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RateBox.Location = New System.Drawing.Point(384, 160)
        Me.RateBox.MaxLength = 2
        Me.RateBox.Name = "RateBox"
        Me.RateBox.Size = New System.Drawing.Size(40, 22)
        Me.RateBox.TabIndex = 31
        Me.RateBox.Tag = ""
        Me.RateBox.Text = " "
        Me.RateBox.Visible = False
        'mailOpt2
        Me.mailOpt2.AutoSize = True
        Me.mailOpt2.BackColor = System.Drawing.Color.Transparent
        Me.mailOpt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mailOpt2.ForeColor = System.Drawing.Color.SaddleBrown
        Me.mailOpt2.Location = New System.Drawing.Point(220, 199)
        Me.mailOpt2.Name = "mailOpt2"
        Me.mailOpt2.Size = New System.Drawing.Size(245, 19)
        Me.mailOpt2.TabIndex = 65
        Me.mailOpt2.Tag = "Select this option to set second address as the  mailing  address "
        Me.mailOpt2.Text = "Set &Second address as Mailing address."
        Me.mailOpt2.UseVisualStyleBackColor = False
        'mailOpt1
        Me.mailOpt1.AutoSize = True
        Me.mailOpt1.BackColor = System.Drawing.Color.Transparent
        Me.mailOpt1.Checked = True
        Me.mailOpt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mailOpt1.ForeColor = System.Drawing.Color.SaddleBrown
        Me.mailOpt1.Location = New System.Drawing.Point(220, 118)
        Me.mailOpt1.Name = "mailOpt1"
        Me.mailOpt1.Size = New System.Drawing.Size(226, 19)
        Me.mailOpt1.TabIndex = 58
        Me.mailOpt1.TabStop = True
        Me.mailOpt1.Tag = "Select this option to set first address as the  mailing  address "
        Me.mailOpt1.Text = "Set &First address as Mailing address."
        Me.mailOpt1.UseVisualStyleBackColor = False
        'docCk
        Me.docCk.AutoSize = True
        Me.docCk.BackColor = System.Drawing.Color.Transparent
        Me.docCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.docCk.ForeColor = System.Drawing.Color.SaddleBrown
        Me.docCk.Location = New System.Drawing.Point(589, 496)
        Me.docCk.Name = "docCk"
        Me.docCk.Size = New System.Drawing.Size(170, 20)
        Me.docCk.TabIndex = 36
        Me.docCk.Tag = "Tick to override document settings "
        Me.docCk.Text = "Documents are Attacted"
        Me.docCk.UseVisualStyleBackColor = False
        'Label29
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(163, 160)
        Me.Label29.Margin = New System.Windows.Forms.Padding(3)
        Me.Label29.Name = "Label29"
        Me.Label29.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label29.Size = New System.Drawing.Size(219, 22)
        Me.Label29.TabIndex = 73
        Me.Label29.Tag = ""
        Me.Label29.Text = "Discount  Rate  W  /  T  /  Retail"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label29.Visible = False
        'payActCk
        Me.payActCk.BackColor = System.Drawing.Color.Transparent
        Me.payActCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.payActCk.ForeColor = System.Drawing.Color.SaddleBrown
        Me.payActCk.Location = New System.Drawing.Point(308, 36)
        Me.payActCk.Name = "payActCk"
        Me.payActCk.Padding = New System.Windows.Forms.Padding(6, 1, 0, 0)
        Me.payActCk.Size = New System.Drawing.Size(122, 22)
        Me.payActCk.TabIndex = 89
        Me.payActCk.Tag = "When ticked the linked account is paid not the list account. "
        Me.payActCk.Text = "Pay Account link"
        Me.payActCk.UseVisualStyleBackColor = False
        'MemoCk
        Me.MemoCk.AutoSize = True
        Me.MemoCk.BackColor = System.Drawing.Color.Transparent
        Me.MemoCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MemoCk.ForeColor = System.Drawing.Color.SaddleBrown
        Me.MemoCk.Location = New System.Drawing.Point(157, 498)
        Me.MemoCk.Name = "MemoCk"
        Me.MemoCk.Size = New System.Drawing.Size(400, 19)
        Me.MemoCk.TabIndex = 29
        Me.MemoCk.Tag = "Click to tag memo to show when entering new bills "
        Me.MemoCk.Text = "Check to show &Memo when supplier is selected for new transactions."
        Me.MemoCk.UseVisualStyleBackColor = False
        'DepRemitLabel
        Me.DepRemitLabel.BackColor = System.Drawing.Color.Transparent
        Me.DepRemitLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DepRemitLabel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.DepRemitLabel.Location = New System.Drawing.Point(14, 495)
        Me.DepRemitLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.DepRemitLabel.Name = "DepRemitLabel"
        Me.DepRemitLabel.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.DepRemitLabel.Size = New System.Drawing.Size(137, 43)
        Me.DepRemitLabel.TabIndex = 27
        Me.DepRemitLabel.Tag = ""
        Me.DepRemitLabel.Text = "Memo on Supplier"
        'contactsBut
        Me.contactsBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.contactsBut.BackgroundImage = CType(resources.GetObject("contactsBut.BackgroundImage"), System.Drawing.Image)
        Me.contactsBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.contactsBut.FlatAppearance.BorderSize = 0
        Me.contactsBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.contactsBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lavender
        Me.contactsBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.contactsBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contactsBut.ForeColor = System.Drawing.Color.Indigo
        Me.contactsBut.Location = New System.Drawing.Point(17, 229)
        Me.contactsBut.Name = "contactsBut"
        Me.contactsBut.Size = New System.Drawing.Size(107, 23)
        Me.contactsBut.TabIndex = 115
        Me.contactsBut.Tag = "Show and edit Contacts List"
        Me.contactsBut.Text = "Contacts List"
        Me.contactsBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.contactsBut.UseVisualStyleBackColor = False
        'Contactlabel
        Me.Contactlabel.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Contactlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Contactlabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Contactlabel.Location = New System.Drawing.Point(14, 228)
        Me.Contactlabel.Margin = New System.Windows.Forms.Padding(3)
        Me.Contactlabel.Name = "Contactlabel"
        Me.Contactlabel.Padding = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.Contactlabel.Size = New System.Drawing.Size(115, 30)
        Me.Contactlabel.TabIndex = 112
        Me.Contactlabel.Tag = ""
        Me.Contactlabel.Text = "Contact  Name"
        Me.Contactlabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'Label27
        Me.Label27.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(14, 278)
        Me.Label27.Margin = New System.Windows.Forms.Padding(3)
        Me.Label27.Name = "Label27"
        Me.Label27.Padding = New System.Windows.Forms.Padding(5, 0, 1, 0)
        Me.Label27.Size = New System.Drawing.Size(115, 22)
        Me.Label27.TabIndex = 114
        Me.Label27.Tag = ""
        Me.Label27.Text = "Email  Address"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label12
        Me.Label12.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(14, 252)
        Me.Label12.Margin = New System.Windows.Forms.Padding(3)
        Me.Label12.Name = "Label12"
        Me.Label12.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label12.Size = New System.Drawing.Size(115, 26)
        Me.Label12.TabIndex = 113
        Me.Label12.Tag = ""
        Me.Label12.Text = "Phone  Number"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'contactNumbox
        Me.contactNumbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(212, Byte), Integer))
        Me.contactNumbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contactNumbox.Location = New System.Drawing.Point(131, 229)
        Me.contactNumbox.MaxLength = 2
        Me.contactNumbox.Name = "contactNumbox"
        Me.contactNumbox.ReadOnly = True
        Me.contactNumbox.Size = New System.Drawing.Size(32, 22)
        Me.contactNumbox.TabIndex = 116
        Me.contactNumbox.TabStop = False
        Me.contactNumbox.Tag = "The Contact Number"
        Me.contactNumbox.Text = " "
        Me.contactNumbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label13
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label13.Location = New System.Drawing.Point(248, 254)
        Me.Label13.Margin = New System.Windows.Forms.Padding(3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 22)
        Me.Label13.TabIndex = 23
        Me.Label13.Tag = ""
        Me.Label13.Text = "Fax"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label26
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label26.Location = New System.Drawing.Point(401, 254)
        Me.Label26.Margin = New System.Windows.Forms.Padding(3)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(50, 22)
        Me.Label26.TabIndex = 68
        Me.Label26.Tag = ""
        Me.Label26.Text = "Mobile"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label28
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label28.Location = New System.Drawing.Point(246, 310)
        Me.Label28.Margin = New System.Windows.Forms.Padding(3)
        Me.Label28.Name = "Label28"
        Me.Label28.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label28.Size = New System.Drawing.Size(173, 22)
        Me.Label28.TabIndex = 72
        Me.Label28.Tag = ""
        Me.Label28.Text = "Age from (M)onth or (D)ate"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label14
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label14.Location = New System.Drawing.Point(22, 309)
        Me.Label14.Margin = New System.Windows.Forms.Padding(3)
        Me.Label14.Name = "Label14"
        Me.Label14.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label14.Size = New System.Drawing.Size(121, 25)
        Me.Label14.TabIndex = 25
        Me.Label14.Tag = ""
        Me.Label14.Text = "ABN  /  Tax  No."
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label20
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label20.Location = New System.Drawing.Point(328, 334)
        Me.Label20.Margin = New System.Windows.Forms.Padding(3)
        Me.Label20.Name = "Label20"
        Me.Label20.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label20.Size = New System.Drawing.Size(90, 22)
        Me.Label20.TabIndex = 37
        Me.Label20.Text = "Account No."
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label18
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label18.Location = New System.Drawing.Point(316, 385)
        Me.Label18.Margin = New System.Windows.Forms.Padding(3)
        Me.Label18.Name = "Label18"
        Me.Label18.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Size = New System.Drawing.Size(104, 22)
        Me.Label18.TabIndex = 33
        Me.Label18.Tag = ""
        Me.Label18.Text = "Last Order No."
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label15
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label15.Location = New System.Drawing.Point(447, 309)
        Me.Label15.Margin = New System.Windows.Forms.Padding(3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 25)
        Me.Label15.TabIndex = 27
        Me.Label15.Tag = ""
        Me.Label15.Text = "Terms/Days"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'exitbut
        Me.exitbut.BackColor = System.Drawing.Color.Transparent
        Me.exitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitbut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.exitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.exitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.exitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbut.ForeColor = System.Drawing.Color.SaddleBrown
        Me.exitbut.Image = CType(resources.GetObject("exitbut.Image"), System.Drawing.Image)
        Me.exitbut.Location = New System.Drawing.Point(643, 349)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(83, 60)
        Me.exitbut.TabIndex = 26
        Me.exitbut.Tag = "Click to exit without saving changes"
        Me.exitbut.Text = "E&xit"
        Me.exitbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.exitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitbut.UseVisualStyleBackColor = False
        Me.exitbut.Visible = False
        'memoMailBut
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
        Me.memoMailBut.Location = New System.Drawing.Point(720, 258)
        Me.memoMailBut.Name = "memoMailBut"
        Me.memoMailBut.Size = New System.Drawing.Size(83, 60)
        Me.memoMailBut.TabIndex = 32
        Me.memoMailBut.Tag = "Click to Put Suppier on Memo"
        Me.memoMailBut.Text = "Memo Mail"
        Me.memoMailBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.memoMailBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.memoMailBut.UseVisualStyleBackColor = False
        'ServDaysBox
        Me.ServDaysBox.BackColor = System.Drawing.Color.White
        Me.ServDaysBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ServDaysBox.Location = New System.Drawing.Point(374, 79)
        Me.ServDaysBox.MaxLength = 3
        Me.ServDaysBox.Name = "ServDaysBox"
        Me.ServDaysBox.Size = New System.Drawing.Size(59, 22)
        Me.ServDaysBox.TabIndex = 18
        Me.ServDaysBox.Tag = "Enter days between services "
        Me.ServDaysBox.Text = " "
        Me.ServDaysBox.Visible = False
        'Label16
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(189, 79)
        Me.Label16.Margin = New System.Windows.Forms.Padding(3)
        Me.Label16.Name = "Label16"
        Me.Label16.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Size = New System.Drawing.Size(183, 19)
        Me.Label16.TabIndex = 82
        Me.Label16.Tag = ""
        Me.Label16.Text = "Service every No. Days "
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Visible = False
        'Label1
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 25)
        Me.Label1.TabIndex = 117
        Me.Label1.Tag = "Name or details of this transaction"
        Me.Label1.Text = "Surname/Company"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Panel3
        Me.Panel3.Controls.Add(Me.taxexCk)
        Me.Panel3.Controls.Add(Me.optContr)
        Me.Panel3.Controls.Add(Me.optEmpy)
        Me.Panel3.Controls.Add(Me.optStd)
        Me.Panel3.Location = New System.Drawing.Point(68, 413)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(501, 25)
        Me.Panel3.TabIndex = 23
        'taxexCk
        Me.taxexCk.AutoSize = True
        Me.taxexCk.BackColor = System.Drawing.Color.Transparent
        Me.taxexCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.taxexCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taxexCk.ForeColor = System.Drawing.Color.SaddleBrown
        Me.taxexCk.Location = New System.Drawing.Point(379, 4)
        Me.taxexCk.Name = "taxexCk"
        Me.taxexCk.Size = New System.Drawing.Size(121, 19)
        Me.taxexCk.TabIndex = 26
        Me.taxexCk.TabStop = False
        Me.taxexCk.Tag = "Tick to tag creditor as tax except"
        Me.taxexCk.Text = "Tax Except (GST)"
        Me.taxexCk.UseVisualStyleBackColor = True
        'optContr
        Me.optContr.AutoSize = True
        Me.optContr.BackColor = System.Drawing.Color.Transparent
        Me.optContr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optContr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.optContr.Location = New System.Drawing.Point(231, 3)
        Me.optContr.Name = "optContr"
        Me.optContr.Size = New System.Drawing.Size(145, 19)
        Me.optContr.TabIndex = 2
        Me.optContr.Tag = ""
        Me.optContr.Text = "Reportable Contractor"
        Me.optContr.UseVisualStyleBackColor = False
        'optEmpy
        Me.optEmpy.AutoSize = True
        Me.optEmpy.BackColor = System.Drawing.Color.Transparent
        Me.optEmpy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optEmpy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.optEmpy.Location = New System.Drawing.Point(128, 3)
        Me.optEmpy.Name = "optEmpy"
        Me.optEmpy.Size = New System.Drawing.Size(97, 19)
        Me.optEmpy.TabIndex = 1
        Me.optEmpy.Tag = ""
        Me.optEmpy.Text = "An Employee"
        Me.optEmpy.UseVisualStyleBackColor = False
        'optStd
        Me.optStd.AutoSize = True
        Me.optStd.BackColor = System.Drawing.Color.Transparent
        Me.optStd.Checked = True
        Me.optStd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optStd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.optStd.Location = New System.Drawing.Point(4, 3)
        Me.optStd.Name = "optStd"
        Me.optStd.Size = New System.Drawing.Size(121, 19)
        Me.optStd.TabIndex = 0
        Me.optStd.TabStop = True
        Me.optStd.Tag = ""
        Me.optStd.Text = "Standard Creditor"
        Me.optStd.UseVisualStyleBackColor = False
        'Label5
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(13, 413)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label5.Size = New System.Drawing.Size(62, 25)
        Me.Label5.TabIndex = 118
        Me.Label5.Tag = ""
        Me.Label5.Text = "Tag As"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'CreditBox
        Me.CreditBox.BackColor = System.Drawing.Color.White
        Me.CreditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CreditBox.Location = New System.Drawing.Point(414, 442)
        Me.CreditBox.MaxLength = 6
        Me.CreditBox.Name = "CreditBox"
        Me.CreditBox.Size = New System.Drawing.Size(73, 22)
        Me.CreditBox.TabIndex = 120
        Me.CreditBox.TabStop = False
        Me.CreditBox.Tag = "Your Credit Limit with this Supplier."
        Me.CreditBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label6.Location = New System.Drawing.Point(310, 445)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 16)
        Me.Label6.TabIndex = 119
        Me.Label6.Text = "My Credit Limit $"
        'findBut
        Me.findBut.BackColor = System.Drawing.Color.Transparent
        Me.findBut.BackgroundImage = CType(resources.GetObject("findBut.BackgroundImage"), System.Drawing.Image)
        Me.findBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.findBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.findBut.FlatAppearance.BorderSize = 0
        Me.findBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.findBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.findBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.findBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.findBut.Image = CType(resources.GetObject("findBut.Image"), System.Drawing.Image)
        Me.findBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.findBut.Location = New System.Drawing.Point(490, 13)
        Me.findBut.Margin = New System.Windows.Forms.Padding(0)
        Me.findBut.Name = "findBut"
        Me.findBut.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.findBut.Size = New System.Drawing.Size(46, 47)
        Me.findBut.TabIndex = 123
        Me.findBut.Tag = "Click to Find on web"
        Me.findBut.Text = "Find"
        Me.findBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.findBut.UseVisualStyleBackColor = False
        'MapBut1
        Me.MapBut1.BackColor = System.Drawing.Color.Transparent
        Me.MapBut1.BackgroundImage = CType(resources.GetObject("MapBut1.BackgroundImage"), System.Drawing.Image)
        Me.MapBut1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MapBut1.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.MapBut1.FlatAppearance.BorderSize = 0
        Me.MapBut1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.MapBut1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.MapBut1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MapBut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MapBut1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MapBut1.Image = CType(resources.GetObject("MapBut1.Image"), System.Drawing.Image)
        Me.MapBut1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.MapBut1.Location = New System.Drawing.Point(490, 69)
        Me.MapBut1.Margin = New System.Windows.Forms.Padding(0)
        Me.MapBut1.Name = "MapBut1"
        Me.MapBut1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.MapBut1.Size = New System.Drawing.Size(46, 47)
        Me.MapBut1.TabIndex = 122
        Me.MapBut1.Tag = "Click to show street map"
        Me.MapBut1.Text = "Maps"
        Me.MapBut1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.MapBut1.UseVisualStyleBackColor = False
        'MapBut2
        Me.MapBut2.BackColor = System.Drawing.Color.Transparent
        Me.MapBut2.BackgroundImage = CType(resources.GetObject("MapBut2.BackgroundImage"), System.Drawing.Image)
        Me.MapBut2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MapBut2.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.MapBut2.FlatAppearance.BorderSize = 0
        Me.MapBut2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.MapBut2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.MapBut2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MapBut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MapBut2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MapBut2.Image = CType(resources.GetObject("MapBut2.Image"), System.Drawing.Image)
        Me.MapBut2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.MapBut2.Location = New System.Drawing.Point(490, 149)
        Me.MapBut2.Margin = New System.Windows.Forms.Padding(0)
        Me.MapBut2.Name = "MapBut2"
        Me.MapBut2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.MapBut2.Size = New System.Drawing.Size(46, 47)
        Me.MapBut2.TabIndex = 121
        Me.MapBut2.Tag = "Click to show street map"
        Me.MapBut2.Text = "Maps"
        Me.MapBut2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.MapBut2.UseVisualStyleBackColor = False
        'topPanel
        Me.topPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.topPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topPanel.Controls.Add(Me.DeactivateCK)
        Me.topPanel.Controls.Add(Me.topbutpanel)
        Me.topPanel.Controls.Add(Me.topLabel)
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(836, 42)
        Me.topPanel.TabIndex = 61
        'DeactivateCK
        Me.DeactivateCK.BackColor = System.Drawing.Color.Transparent
        Me.DeactivateCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeactivateCK.ForeColor = System.Drawing.Color.Indigo
        Me.DeactivateCK.Location = New System.Drawing.Point(13, 10)
        Me.DeactivateCK.Name = "DeactivateCK"
        Me.DeactivateCK.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.DeactivateCK.Size = New System.Drawing.Size(115, 20)
        Me.DeactivateCK.TabIndex = 60
        Me.DeactivateCK.Tag = "This option Deactivates this Supplier and it can be hidden in the listing screen."
        Me.DeactivateCK.Text = "Deactivate "
        Me.DeactivateCK.UseVisualStyleBackColor = False
        'topbutpanel
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(709, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(114, 28)
        Me.topbutpanel.TabIndex = 58
        'helpBut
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
        'tmaxbut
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
        'texitbut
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
        'Tminbut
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
        'topLabel
        Me.topLabel.BackColor = System.Drawing.Color.Transparent
        Me.topLabel.Dock = System.Windows.Forms.DockStyle.Left
        Me.topLabel.Font = New System.Drawing.Font("Arial Narrow", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.topLabel.ForeColor = System.Drawing.Color.Indigo
        Me.topLabel.Location = New System.Drawing.Point(0, 0)
        Me.topLabel.Name = "topLabel"
        Me.topLabel.Size = New System.Drawing.Size(640, 42)
        Me.topLabel.TabIndex = 6
        Me.topLabel.Text = "New Record"
        Me.topLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'botPanel
        Me.botPanel.BackColor = System.Drawing.Color.Gray
        Me.botPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botPanel.Controls.Add(Me.helpbox)
        Me.botPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botPanel.Location = New System.Drawing.Point(0, 585)
        Me.botPanel.Name = "botPanel"
        Me.botPanel.Size = New System.Drawing.Size(836, 38)
        Me.botPanel.TabIndex = 63
        'helpbox
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.Location = New System.Drawing.Point(14, 11)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(741, 20)
        Me.helpbox.TabIndex = 50
        Me.helpbox.Text = "Help Box"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'custInputForm
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(836, 623)
        Me.ControlBox = False
        Me.Controls.Add(Me.mainpanel)
        Me.Controls.Add(Me.topPanel)
        Me.Controls.Add(Me.botPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(852, 662)
        Me.MinimumSize = New System.Drawing.Size(200, 200)
        Me.Name = "custInputForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "custInputForm"
        Me.mainpanel.ResumeLayout(False)
        Me.mainpanel.PerformLayout()
        Me.Notepanel.ResumeLayout(False)
        Me.Notepanel.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.topPanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.botPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
