Namespace Point
Partial Class Payform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Payform))
        Me.banklist = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.mainpanel = New System.Windows.Forms.Panel()
        Me.payPanel = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cashoutbut = New System.Windows.Forms.Button()
        Me.drawLabel = New System.Windows.Forms.Label()
        Me.TillBut = New System.Windows.Forms.Button()
        Me.accrualLabel = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.okbut = New System.Windows.Forms.Button()
        Me.multbut = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.creatbox = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.personbox = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.taxbox = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cqhbox = New System.Windows.Forms.TextBox()
        Me.banklabel = New System.Windows.Forms.Label()
        Me.bankbox = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.daybox = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.desbox = New System.Windows.Forms.TextBox()
        Me.catbut = New System.Windows.Forms.Button()
        Me.catnumlabel = New System.Windows.Forms.Label()
        Me.catnamelabel = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.namebox = New System.Windows.Forms.TextBox()
        Me.amtbox = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cashCk = New System.Windows.Forms.RadioButton()
        Me.EftposCk = New System.Windows.Forms.RadioButton()
        Me.chequeCk = New System.Windows.Forms.RadioButton()
        Me.card5ck = New System.Windows.Forms.RadioButton()
        Me.card4ck = New System.Windows.Forms.RadioButton()
        Me.card3ck = New System.Windows.Forms.RadioButton()
        Me.card2ck = New System.Windows.Forms.RadioButton()
        Me.card1ck = New System.Windows.Forms.RadioButton()
        Me.exitinbut = New System.Windows.Forms.Button()
        Me.topPanel = New System.Windows.Forms.Panel()
        Me.topdatePanel = New System.Windows.Forms.Panel()
        Me.dateMdnbut = New System.Windows.Forms.Button()
        Me.dateMupbut = New System.Windows.Forms.Button()
        Me.datelabel = New System.Windows.Forms.Label()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.keybut = New System.Windows.Forms.Button()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.topLabel = New System.Windows.Forms.Label()
        Me.botPanel = New System.Windows.Forms.Panel()
        Me.HelpLabel = New System.Windows.Forms.Label()
        Me.mainpanel.SuspendLayout()
        Me.payPanel.SuspendLayout()
        Me.topPanel.SuspendLayout()
        Me.topdatePanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.botPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'banklist
        '
        Me.banklist.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.banklist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.banklist.FullRowSelect = True
        Me.banklist.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.banklist.HideSelection = False
        Me.banklist.Location = New System.Drawing.Point(619, 127)
        Me.banklist.MultiSelect = False
        Me.banklist.Name = "banklist"
        Me.banklist.Size = New System.Drawing.Size(243, 173)
        Me.banklist.TabIndex = 57
        Me.banklist.UseCompatibleStateImageBehavior = False
        Me.banklist.View = System.Windows.Forms.View.Details
        Me.banklist.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 220
        '
        'mainpanel
        '
        Me.mainpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.mainpanel.BackgroundImage = CType(resources.GetObject("mainpanel.BackgroundImage"), System.Drawing.Image)
        Me.mainpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mainpanel.Controls.Add(Me.payPanel)
        Me.mainpanel.Controls.Add(Me.Label3)
        Me.mainpanel.Controls.Add(Me.Label2)
        Me.mainpanel.Controls.Add(Me.cashCk)
        Me.mainpanel.Controls.Add(Me.EftposCk)
        Me.mainpanel.Controls.Add(Me.chequeCk)
        Me.mainpanel.Controls.Add(Me.card5ck)
        Me.mainpanel.Controls.Add(Me.card4ck)
        Me.mainpanel.Controls.Add(Me.card3ck)
        Me.mainpanel.Controls.Add(Me.card2ck)
        Me.mainpanel.Controls.Add(Me.card1ck)
        Me.mainpanel.Controls.Add(Me.exitinbut)
        Me.mainpanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.mainpanel.Location = New System.Drawing.Point(0, 42)
        Me.mainpanel.Name = "mainpanel"
        Me.mainpanel.Size = New System.Drawing.Size(639, 459)
        Me.mainpanel.TabIndex = 0
        '
        'payPanel
        '
        Me.payPanel.BackColor = System.Drawing.Color.Transparent
        Me.payPanel.Controls.Add(Me.Label6)
        Me.payPanel.Controls.Add(Me.Label5)
        Me.payPanel.Controls.Add(Me.cashoutbut)
        Me.payPanel.Controls.Add(Me.drawLabel)
        Me.payPanel.Controls.Add(Me.TillBut)
        Me.payPanel.Controls.Add(Me.accrualLabel)
        Me.payPanel.Controls.Add(Me.Label24)
        Me.payPanel.Controls.Add(Me.helpbox)
        Me.payPanel.Controls.Add(Me.okbut)
        Me.payPanel.Controls.Add(Me.multbut)
        Me.payPanel.Controls.Add(Me.Label22)
        Me.payPanel.Controls.Add(Me.creatbox)
        Me.payPanel.Controls.Add(Me.Label15)
        Me.payPanel.Controls.Add(Me.personbox)
        Me.payPanel.Controls.Add(Me.Label4)
        Me.payPanel.Controls.Add(Me.Label14)
        Me.payPanel.Controls.Add(Me.taxbox)
        Me.payPanel.Controls.Add(Me.Label13)
        Me.payPanel.Controls.Add(Me.Label12)
        Me.payPanel.Controls.Add(Me.cqhbox)
        Me.payPanel.Controls.Add(Me.banklabel)
        Me.payPanel.Controls.Add(Me.bankbox)
        Me.payPanel.Controls.Add(Me.Label10)
        Me.payPanel.Controls.Add(Me.daybox)
        Me.payPanel.Controls.Add(Me.Label7)
        Me.payPanel.Controls.Add(Me.desbox)
        Me.payPanel.Controls.Add(Me.catbut)
        Me.payPanel.Controls.Add(Me.catnumlabel)
        Me.payPanel.Controls.Add(Me.catnamelabel)
        Me.payPanel.Controls.Add(Me.Label1)
        Me.payPanel.Controls.Add(Me.namebox)
        Me.payPanel.Controls.Add(Me.amtbox)
        Me.payPanel.Controls.Add(Me.Label17)
        Me.payPanel.Controls.Add(Me.Label8)
        Me.payPanel.Enabled = False
        Me.payPanel.Location = New System.Drawing.Point(9, 125)
        Me.payPanel.Name = "payPanel"
        Me.payPanel.Size = New System.Drawing.Size(620, 338)
        Me.payPanel.TabIndex = 65
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(22, 193)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 13)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "Less Cash Out"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Coral
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(129, 262)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 22)
        Me.Label5.TabIndex = 56
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cashoutbut
        '
        Me.cashoutbut.BackColor = System.Drawing.Color.Transparent
        Me.cashoutbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cashoutbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.cashoutbut.FlatAppearance.BorderSize = 0
        Me.cashoutbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.cashoutbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.cashoutbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cashoutbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cashoutbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cashoutbut.Image = CType(resources.GetObject("cashoutbut.Image"), System.Drawing.Image)
        Me.cashoutbut.Location = New System.Drawing.Point(495, 7)
        Me.cashoutbut.Name = "cashoutbut"
        Me.cashoutbut.Size = New System.Drawing.Size(110, 57)
        Me.cashoutbut.TabIndex = 55
        Me.cashoutbut.Tag = "Click to do Cash Out on Payment."
        Me.cashoutbut.Text = "Cash Out"
        Me.cashoutbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cashoutbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cashoutbut.UseVisualStyleBackColor = False
        '
        'drawLabel
        '
        Me.drawLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.drawLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.drawLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drawLabel.ForeColor = System.Drawing.Color.Black
        Me.drawLabel.Location = New System.Drawing.Point(188, 134)
        Me.drawLabel.Name = "drawLabel"
        Me.drawLabel.Size = New System.Drawing.Size(276, 80)
        Me.drawLabel.TabIndex = 54
        Me.drawLabel.Tag = ""
        Me.drawLabel.Text = "If the Pay Window Stops working then" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the program is trying to open a Cash Draw! " &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Turn off in the POS Setups."
        Me.drawLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.drawLabel.Visible = False
        '
        'TillBut
        '
        Me.TillBut.BackColor = System.Drawing.Color.Transparent
        Me.TillBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TillBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.TillBut.FlatAppearance.BorderSize = 0
        Me.TillBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.TillBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.TillBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TillBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TillBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TillBut.Image = CType(resources.GetObject("TillBut.Image"), System.Drawing.Image)
        Me.TillBut.Location = New System.Drawing.Point(495, 69)
        Me.TillBut.Name = "TillBut"
        Me.TillBut.Size = New System.Drawing.Size(110, 57)
        Me.TillBut.TabIndex = 20
        Me.TillBut.Tag = "Click to Open Till Draw if setup."
        Me.TillBut.Text = "&Till Open"
        Me.TillBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TillBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TillBut.UseVisualStyleBackColor = False
        '
        'accrualLabel
        '
        Me.accrualLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.accrualLabel.ForeColor = System.Drawing.Color.Yellow
        Me.accrualLabel.Location = New System.Drawing.Point(504, 199)
        Me.accrualLabel.Name = "accrualLabel"
        Me.accrualLabel.Size = New System.Drawing.Size(93, 31)
        Me.accrualLabel.TabIndex = 53
        Me.accrualLabel.Tag = "Disabled With Accrual BAS as each Invoice must be sent to the ledger with its Crea" &
    "tion date."
        Me.accrualLabel.Text = "Disabled With Accrual BAS"
        Me.accrualLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.accrualLabel.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(165, 105)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(55, 13)
        Me.Label24.TabIndex = 52
        Me.Label24.Text = "F12 for list"
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.helpbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.helpbox.Location = New System.Drawing.Point(239, 102)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Padding = New System.Windows.Forms.Padding(10)
        Me.helpbox.Size = New System.Drawing.Size(242, 173)
        Me.helpbox.TabIndex = 50
        Me.helpbox.Text = "Help Box"
        '
        'okbut
        '
        Me.okbut.BackColor = System.Drawing.Color.Transparent
        Me.okbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.okbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.okbut.FlatAppearance.BorderSize = 0
        Me.okbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.okbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.okbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.okbut.Image = CType(resources.GetObject("okbut.Image"), System.Drawing.Image)
        Me.okbut.Location = New System.Drawing.Point(495, 193)
        Me.okbut.Name = "okbut"
        Me.okbut.Size = New System.Drawing.Size(110, 57)
        Me.okbut.TabIndex = 17
        Me.okbut.Tag = "Clicking this button will send One Payment to the Ledger for all Invoices selecte" &
    "d."
        Me.okbut.Text = "Pay as &One"
        Me.okbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.okbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.okbut.UseVisualStyleBackColor = False
        '
        'multbut
        '
        Me.multbut.BackColor = System.Drawing.Color.Transparent
        Me.multbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.multbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.multbut.FlatAppearance.BorderSize = 0
        Me.multbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.multbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.multbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.multbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.multbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.multbut.Image = CType(resources.GetObject("multbut.Image"), System.Drawing.Image)
        Me.multbut.Location = New System.Drawing.Point(495, 255)
        Me.multbut.Name = "multbut"
        Me.multbut.Size = New System.Drawing.Size(110, 57)
        Me.multbut.TabIndex = 16
        Me.multbut.Tag = "Clicking this button will send each Invioce to the ledger Separately."
        Me.multbut.Text = "Pay as &Multiple "
        Me.multbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.multbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.multbut.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(218, 288)
        Me.Label22.Name = "Label22"
        Me.Label22.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Size = New System.Drawing.Size(201, 22)
        Me.Label22.TabIndex = 45
        Me.Label22.Text = "Use  YYYY-MM  format only"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'creatbox
        '
        Me.creatbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.creatbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.creatbox.Location = New System.Drawing.Point(129, 288)
        Me.creatbox.MaxLength = 7
        Me.creatbox.Name = "creatbox"
        Me.creatbox.Size = New System.Drawing.Size(91, 22)
        Me.creatbox.TabIndex = 10
        Me.creatbox.TabStop = False
        Me.creatbox.Tag = "The creation date of the transaction  (Should not be changed)."
        Me.creatbox.Text = " "
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(9, 235)
        Me.Label15.Margin = New System.Windows.Forms.Padding(3)
        Me.Label15.Name = "Label15"
        Me.Label15.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Size = New System.Drawing.Size(115, 22)
        Me.Label15.TabIndex = 27
        Me.Label15.Tag = "Personal amount"
        Me.Label15.Text = "Personal Amt. $"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'personbox
        '
        Me.personbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.personbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.personbox.Location = New System.Drawing.Point(128, 235)
        Me.personbox.MaxLength = 12
        Me.personbox.Name = "personbox"
        Me.personbox.Size = New System.Drawing.Size(92, 22)
        Me.personbox.TabIndex = 9
        Me.personbox.TabStop = False
        Me.personbox.Tag = "The amount that is a non-claimable business Income."
        Me.personbox.Text = " "
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(13, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 30)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = " Category Codes"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(9, 208)
        Me.Label14.Margin = New System.Windows.Forms.Padding(3)
        Me.Label14.Name = "Label14"
        Me.Label14.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label14.Size = New System.Drawing.Size(115, 22)
        Me.Label14.TabIndex = 25
        Me.Label14.Tag = "Tax Amount"
        Me.Label14.Text = "Tax Amount $"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'taxbox
        '
        Me.taxbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.taxbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taxbox.Location = New System.Drawing.Point(128, 208)
        Me.taxbox.MaxLength = 10
        Me.taxbox.Name = "taxbox"
        Me.taxbox.Size = New System.Drawing.Size(92, 22)
        Me.taxbox.TabIndex = 8
        Me.taxbox.TabStop = False
        Me.taxbox.Tag = "The Tax Amount.  Do not type dollar signs."
        Me.taxbox.Text = " "
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(9, 177)
        Me.Label13.Margin = New System.Windows.Forms.Padding(3)
        Me.Label13.Name = "Label13"
        Me.Label13.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Size = New System.Drawing.Size(115, 22)
        Me.Label13.TabIndex = 23
        Me.Label13.Tag = "Full amount"
        Me.Label13.Text = "Full Amount  $"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(9, 154)
        Me.Label12.Margin = New System.Windows.Forms.Padding(3)
        Me.Label12.Name = "Label12"
        Me.Label12.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label12.Size = New System.Drawing.Size(115, 22)
        Me.Label12.TabIndex = 21
        Me.Label12.Tag = "Cheque number"
        Me.Label12.Text = "Cheque Number"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cqhbox
        '
        Me.cqhbox.BackColor = System.Drawing.Color.White
        Me.cqhbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cqhbox.Location = New System.Drawing.Point(128, 154)
        Me.cqhbox.MaxLength = 10
        Me.cqhbox.Name = "cqhbox"
        Me.cqhbox.Size = New System.Drawing.Size(92, 22)
        Me.cqhbox.TabIndex = 6
        Me.cqhbox.Tag = "Cheque number of the transaction"
        Me.cqhbox.Text = " "
        '
        'banklabel
        '
        Me.banklabel.BackColor = System.Drawing.Color.Transparent
        Me.banklabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.banklabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.banklabel.Location = New System.Drawing.Point(9, 100)
        Me.banklabel.Margin = New System.Windows.Forms.Padding(3)
        Me.banklabel.Name = "banklabel"
        Me.banklabel.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.banklabel.Size = New System.Drawing.Size(115, 22)
        Me.banklabel.TabIndex = 19
        Me.banklabel.Tag = "Bank account number"
        Me.banklabel.Text = "Bank Account"
        Me.banklabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bankbox
        '
        Me.bankbox.BackColor = System.Drawing.Color.White
        Me.bankbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bankbox.Location = New System.Drawing.Point(128, 100)
        Me.bankbox.MaxLength = 4
        Me.bankbox.Name = "bankbox"
        Me.bankbox.Size = New System.Drawing.Size(31, 22)
        Me.bankbox.TabIndex = 4
        Me.bankbox.Tag = "Bank number must be between 1 and 40"
        Me.bankbox.Text = " "
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(9, 127)
        Me.Label10.Margin = New System.Windows.Forms.Padding(3)
        Me.Label10.Name = "Label10"
        Me.Label10.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Size = New System.Drawing.Size(115, 22)
        Me.Label10.TabIndex = 17
        Me.Label10.Tag = "Day of month"
        Me.Label10.Text = "Day of Month"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'daybox
        '
        Me.daybox.BackColor = System.Drawing.Color.White
        Me.daybox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.daybox.Location = New System.Drawing.Point(129, 127)
        Me.daybox.MaxLength = 2
        Me.daybox.Name = "daybox"
        Me.daybox.Size = New System.Drawing.Size(31, 22)
        Me.daybox.TabIndex = 5
        Me.daybox.Tag = "This is the day of the month the transaction was entered.  [+] = Plus 1    [-] = L" &
    "ess 1"
        Me.daybox.Text = " "
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(9, 72)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Size = New System.Drawing.Size(115, 22)
        Me.Label7.TabIndex = 11
        Me.Label7.Tag = "Description of transaction"
        Me.Label7.Text = "Description"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'desbox
        '
        Me.desbox.BackColor = System.Drawing.Color.White
        Me.desbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.desbox.Location = New System.Drawing.Point(128, 72)
        Me.desbox.MaxLength = 30
        Me.desbox.Name = "desbox"
        Me.desbox.Size = New System.Drawing.Size(354, 22)
        Me.desbox.TabIndex = 3
        Me.desbox.Tag = "Description of the transaction in 25 letters"
        Me.desbox.Text = " "
        '
        'catbut
        '
        Me.catbut.BackColor = System.Drawing.Color.Transparent
        Me.catbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.catbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.catbut.FlatAppearance.BorderSize = 0
        Me.catbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.catbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.catbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.catbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.catbut.Image = CType(resources.GetObject("catbut.Image"), System.Drawing.Image)
        Me.catbut.Location = New System.Drawing.Point(494, 131)
        Me.catbut.Name = "catbut"
        Me.catbut.Size = New System.Drawing.Size(110, 57)
        Me.catbut.TabIndex = 18
        Me.catbut.Tag = "Click to select a Category"
        Me.catbut.Text = "&Change Category"
        Me.catbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.catbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.catbut.UseVisualStyleBackColor = False
        '
        'catnumlabel
        '
        Me.catnumlabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.catnumlabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.catnumlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catnumlabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.catnumlabel.Location = New System.Drawing.Point(128, 10)
        Me.catnumlabel.Name = "catnumlabel"
        Me.catnumlabel.Size = New System.Drawing.Size(39, 23)
        Me.catnumlabel.TabIndex = 1
        Me.catnumlabel.Tag = "Category number of the Category Invoice will be Paid to."
        Me.catnumlabel.Text = " "
        Me.catnumlabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'catnamelabel
        '
        Me.catnamelabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.catnamelabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.catnamelabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catnamelabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.catnamelabel.Location = New System.Drawing.Point(172, 10)
        Me.catnamelabel.Name = "catnamelabel"
        Me.catnamelabel.Size = New System.Drawing.Size(310, 23)
        Me.catnamelabel.TabIndex = 2
        Me.catnamelabel.Tag = "Category name and BAS codes for this transaction   "
        Me.catnamelabel.Text = " "
        Me.catnamelabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(9, 42)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Size = New System.Drawing.Size(115, 22)
        Me.Label1.TabIndex = 2
        Me.Label1.Tag = "Name or details of this transaction"
        Me.Label1.Text = "Name or Detail"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'namebox
        '
        Me.namebox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.namebox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.namebox.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.namebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.namebox.Location = New System.Drawing.Point(128, 42)
        Me.namebox.MaxLength = 30
        Me.namebox.Name = "namebox"
        Me.namebox.Size = New System.Drawing.Size(354, 22)
        Me.namebox.TabIndex = 0
        Me.namebox.TabStop = False
        Me.namebox.Tag = "Name and or detail of payee of Invoice."
        Me.namebox.Text = " "
        '
        'amtbox
        '
        Me.amtbox.BackColor = System.Drawing.Color.White
        Me.amtbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.amtbox.Location = New System.Drawing.Point(128, 181)
        Me.amtbox.MaxLength = 12
        Me.amtbox.Name = "amtbox"
        Me.amtbox.Size = New System.Drawing.Size(92, 22)
        Me.amtbox.TabIndex = 7
        Me.amtbox.Tag = "The Full  amount OR a Part Paid amount of transaction amount.  Do not type in dol" &
    "lar signs."
        Me.amtbox.Text = " "
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(6, 288)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(180, 22)
        Me.Label17.TabIndex = 31
        Me.Label17.Tag = "Transaction creation date"
        Me.Label17.Text = "Invoice 1st  Created"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(9, 262)
        Me.Label8.Margin = New System.Windows.Forms.Padding(3)
        Me.Label8.Name = "Label8"
        Me.Label8.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Size = New System.Drawing.Size(122, 22)
        Me.Label8.TabIndex = 58
        Me.Label8.Tag = "Cash Out Amount"
        Me.Label8.Text = "Cash Out Amount"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(156, 3)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Size = New System.Drawing.Size(298, 22)
        Me.Label3.TabIndex = 64
        Me.Label3.Tag = "Name or details of this transaction"
        Me.Label3.Text = "Select Payment Type First."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(18, 63)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Size = New System.Drawing.Size(115, 22)
        Me.Label2.TabIndex = 63
        Me.Label2.Tag = "Name or details of this transaction"
        Me.Label2.Text = "Payment Type"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cashCk
        '
        Me.cashCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.cashCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cashCk.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.cashCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cashCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cashCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cashCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cashCk.Location = New System.Drawing.Point(405, 77)
        Me.cashCk.Name = "cashCk"
        Me.cashCk.Size = New System.Drawing.Size(84, 42)
        Me.cashCk.TabIndex = 62
        Me.cashCk.TabStop = True
        Me.cashCk.Tag = "Select ONE of the payment types to pay account."
        Me.cashCk.Text = "8 Cash"
        Me.cashCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cashCk.UseVisualStyleBackColor = True
        '
        'EftposCk
        '
        Me.EftposCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.EftposCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.EftposCk.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.EftposCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.EftposCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EftposCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EftposCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EftposCk.Location = New System.Drawing.Point(314, 77)
        Me.EftposCk.Name = "EftposCk"
        Me.EftposCk.Size = New System.Drawing.Size(84, 42)
        Me.EftposCk.TabIndex = 61
        Me.EftposCk.TabStop = True
        Me.EftposCk.Tag = "Select ONE of the payment types to pay account."
        Me.EftposCk.Text = "7 Eftpos"
        Me.EftposCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.EftposCk.UseVisualStyleBackColor = True
        '
        'chequeCk
        '
        Me.chequeCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.chequeCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.chequeCk.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.chequeCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.chequeCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chequeCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chequeCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chequeCk.Location = New System.Drawing.Point(225, 77)
        Me.chequeCk.Name = "chequeCk"
        Me.chequeCk.Size = New System.Drawing.Size(84, 42)
        Me.chequeCk.TabIndex = 60
        Me.chequeCk.TabStop = True
        Me.chequeCk.Tag = "Select ONE of the payment types to pay account."
        Me.chequeCk.Text = "6 Cheque"
        Me.chequeCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chequeCk.UseVisualStyleBackColor = True
        '
        'card5ck
        '
        Me.card5ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.card5ck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.card5ck.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.card5ck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.card5ck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.card5ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.card5ck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.card5ck.Location = New System.Drawing.Point(134, 77)
        Me.card5ck.Name = "card5ck"
        Me.card5ck.Size = New System.Drawing.Size(84, 42)
        Me.card5ck.TabIndex = 59
        Me.card5ck.TabStop = True
        Me.card5ck.Tag = "Select ONE of the payment types to pay account."
        Me.card5ck.Text = "RadioButton1"
        Me.card5ck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.card5ck.UseVisualStyleBackColor = True
        '
        'card4ck
        '
        Me.card4ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.card4ck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.card4ck.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.card4ck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.card4ck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.card4ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.card4ck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.card4ck.Location = New System.Drawing.Point(405, 29)
        Me.card4ck.Name = "card4ck"
        Me.card4ck.Size = New System.Drawing.Size(84, 42)
        Me.card4ck.TabIndex = 58
        Me.card4ck.TabStop = True
        Me.card4ck.Tag = "Select ONE of the payment types to pay account."
        Me.card4ck.Text = "RadioButton1"
        Me.card4ck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.card4ck.UseVisualStyleBackColor = True
        '
        'card3ck
        '
        Me.card3ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.card3ck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.card3ck.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.card3ck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.card3ck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.card3ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.card3ck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.card3ck.Location = New System.Drawing.Point(315, 29)
        Me.card3ck.Name = "card3ck"
        Me.card3ck.Size = New System.Drawing.Size(84, 42)
        Me.card3ck.TabIndex = 57
        Me.card3ck.TabStop = True
        Me.card3ck.Tag = "Select ONE of the payment types to pay account."
        Me.card3ck.Text = "RadioButton1"
        Me.card3ck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.card3ck.UseVisualStyleBackColor = True
        '
        'card2ck
        '
        Me.card2ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.card2ck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.card2ck.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.card2ck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.card2ck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.card2ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.card2ck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.card2ck.Location = New System.Drawing.Point(225, 29)
        Me.card2ck.Name = "card2ck"
        Me.card2ck.Size = New System.Drawing.Size(84, 42)
        Me.card2ck.TabIndex = 56
        Me.card2ck.TabStop = True
        Me.card2ck.Tag = "Select ONE of the payment types to pay account."
        Me.card2ck.Text = "RadioButton1"
        Me.card2ck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.card2ck.UseVisualStyleBackColor = True
        '
        'card1ck
        '
        Me.card1ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.card1ck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.card1ck.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.card1ck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.card1ck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.card1ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.card1ck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.card1ck.Location = New System.Drawing.Point(135, 29)
        Me.card1ck.Name = "card1ck"
        Me.card1ck.Size = New System.Drawing.Size(84, 42)
        Me.card1ck.TabIndex = 55
        Me.card1ck.TabStop = True
        Me.card1ck.Tag = "Select ONE of the payment types to pay account."
        Me.card1ck.Text = "RadioButton1"
        Me.card1ck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.card1ck.UseVisualStyleBackColor = True
        '
        'exitinbut
        '
        Me.exitinbut.BackColor = System.Drawing.Color.Transparent
        Me.exitinbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitinbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.exitinbut.FlatAppearance.BorderSize = 0
        Me.exitinbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.exitinbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.exitinbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitinbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitinbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitinbut.Image = CType(resources.GetObject("exitinbut.Image"), System.Drawing.Image)
        Me.exitinbut.Location = New System.Drawing.Point(504, 58)
        Me.exitinbut.Name = "exitinbut"
        Me.exitinbut.Size = New System.Drawing.Size(110, 57)
        Me.exitinbut.TabIndex = 19
        Me.exitinbut.Tag = "Click to stop Payment and exit."
        Me.exitinbut.Text = "E&xit"
        Me.exitinbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.exitinbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitinbut.UseVisualStyleBackColor = False
        '
        'topPanel
        '
        Me.topPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.topPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topPanel.Controls.Add(Me.topdatePanel)
        Me.topPanel.Controls.Add(Me.topbutpanel)
        Me.topPanel.Controls.Add(Me.topLabel)
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(629, 42)
        Me.topPanel.TabIndex = 56
        '
        'topdatePanel
        '
        Me.topdatePanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topdatePanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.topdatePanel.Controls.Add(Me.dateMdnbut)
        Me.topdatePanel.Controls.Add(Me.dateMupbut)
        Me.topdatePanel.Controls.Add(Me.datelabel)
        Me.topdatePanel.Location = New System.Drawing.Point(3, 2)
        Me.topdatePanel.Name = "topdatePanel"
        Me.topdatePanel.Size = New System.Drawing.Size(192, 37)
        Me.topdatePanel.TabIndex = 64
        '
        'dateMdnbut
        '
        Me.dateMdnbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dateMdnbut.BackgroundImage = CType(resources.GetObject("dateMdnbut.BackgroundImage"), System.Drawing.Image)
        Me.dateMdnbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.dateMdnbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.dateMdnbut.FlatAppearance.BorderSize = 0
        Me.dateMdnbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.dateMdnbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.dateMdnbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.dateMdnbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.dateMdnbut.Location = New System.Drawing.Point(0, 0)
        Me.dateMdnbut.Name = "dateMdnbut"
        Me.dateMdnbut.Size = New System.Drawing.Size(38, 34)
        Me.dateMdnbut.TabIndex = 0
        Me.dateMdnbut.Tag = "Click to go down month by month to set month to save to ledger."
        Me.dateMdnbut.UseVisualStyleBackColor = False
        '
        'dateMupbut
        '
        Me.dateMupbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dateMupbut.BackgroundImage = CType(resources.GetObject("dateMupbut.BackgroundImage"), System.Drawing.Image)
        Me.dateMupbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.dateMupbut.FlatAppearance.BorderSize = 0
        Me.dateMupbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.dateMupbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.dateMupbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.dateMupbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.dateMupbut.Location = New System.Drawing.Point(151, 0)
        Me.dateMupbut.Name = "dateMupbut"
        Me.dateMupbut.Size = New System.Drawing.Size(38, 34)
        Me.dateMupbut.TabIndex = 1
        Me.dateMupbut.Tag = "Click to up month by 1 month to set month to save to ledger."
        Me.dateMupbut.UseVisualStyleBackColor = False
        '
        'datelabel
        '
        Me.datelabel.BackColor = System.Drawing.Color.Lavender
        Me.datelabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.datelabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datelabel.ForeColor = System.Drawing.Color.Indigo
        Me.datelabel.Location = New System.Drawing.Point(39, 2)
        Me.datelabel.Name = "datelabel"
        Me.datelabel.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.datelabel.Size = New System.Drawing.Size(111, 30)
        Me.datelabel.TabIndex = 2
        Me.datelabel.Tag = "Click to jump to today's date (shows  month and year to which to save this Transa" &
    "ction."
        Me.datelabel.Text = "00-0000"
        Me.datelabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topbutpanel.Controls.Add(Me.keybut)
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(503, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(113, 28)
        Me.topbutpanel.TabIndex = 58
        '
        'keybut
        '
        Me.keybut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.keybut.BackColor = System.Drawing.Color.MediumOrchid
        Me.keybut.BackgroundImage = CType(resources.GetObject("keybut.BackgroundImage"), System.Drawing.Image)
        Me.keybut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.keybut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.keybut.FlatAppearance.BorderSize = 0
        Me.keybut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.keybut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.keybut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.keybut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.keybut.ForeColor = System.Drawing.Color.White
        Me.keybut.Location = New System.Drawing.Point(0, 0)
        Me.keybut.Margin = New System.Windows.Forms.Padding(0)
        Me.keybut.Name = "keybut"
        Me.keybut.Size = New System.Drawing.Size(28, 28)
        Me.keybut.TabIndex = 38
        Me.keybut.TabStop = False
        Me.keybut.Tag = "Click to view touch screen keyboard."
        Me.keybut.UseVisualStyleBackColor = False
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
        Me.helpBut.Location = New System.Drawing.Point(29, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 23
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click for Help Files."
        Me.helpBut.UseVisualStyleBackColor = False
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
        Me.texitbut.Location = New System.Drawing.Point(85, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 0
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to stop Payment and exit."
        Me.texitbut.Text = "      X"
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
        Me.Tminbut.Location = New System.Drawing.Point(57, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 0
        Me.Tminbut.TabStop = False
        Me.Tminbut.Tag = "Click to Minimize Pay Window."
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'topLabel
        '
        Me.topLabel.BackColor = System.Drawing.Color.Transparent
        Me.topLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.topLabel.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.topLabel.ForeColor = System.Drawing.Color.Indigo
        Me.topLabel.Location = New System.Drawing.Point(0, 0)
        Me.topLabel.Name = "topLabel"
        Me.topLabel.Size = New System.Drawing.Size(629, 42)
        Me.topLabel.TabIndex = 6
        Me.topLabel.Text = "New Record"
        Me.topLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botPanel
        '
        Me.botPanel.BackColor = System.Drawing.Color.Gray
        Me.botPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botPanel.Controls.Add(Me.HelpLabel)
        Me.botPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botPanel.Location = New System.Drawing.Point(0, 501)
        Me.botPanel.Name = "botPanel"
        Me.botPanel.Size = New System.Drawing.Size(629, 39)
        Me.botPanel.TabIndex = 58
        '
        'HelpLabel
        '
        Me.HelpLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpLabel.BackColor = System.Drawing.Color.Transparent
        Me.HelpLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpLabel.ForeColor = System.Drawing.Color.Indigo
        Me.HelpLabel.Location = New System.Drawing.Point(15, 11)
        Me.HelpLabel.Name = "HelpLabel"
        Me.HelpLabel.Size = New System.Drawing.Size(599, 18)
        Me.HelpLabel.TabIndex = 0
        Me.HelpLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Payform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(629, 540)
        Me.ControlBox = False
        Me.Controls.Add(Me.banklist)
        Me.Controls.Add(Me.mainpanel)
        Me.Controls.Add(Me.topPanel)
        Me.Controls.Add(Me.botPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(645, 579)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(645, 579)
        Me.Name = "Payform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "645, 579"
        Me.Text = " "
        Me.mainpanel.ResumeLayout(False)
        Me.payPanel.ResumeLayout(False)
        Me.payPanel.PerformLayout()
        Me.topPanel.ResumeLayout(False)
        Me.topdatePanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.botPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
