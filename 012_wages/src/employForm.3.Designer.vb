Partial Class employForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(employForm))
        Me.Label104.Location = New System.Drawing.Point(23, 123)
        Me.Label104.Margin = New System.Windows.Forms.Padding(3)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(160, 22)
        Me.Label104.TabIndex = 336
        Me.Label104.Tag = ""
        Me.Label104.Text = "Before Tax Allowance "
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.Color.Transparent
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label102.Location = New System.Drawing.Point(23, 97)
        Me.Label102.Margin = New System.Windows.Forms.Padding(3)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(158, 22)
        Me.Label102.TabIndex = 334
        Me.Label102.Tag = ""
        Me.Label102.Text = "Before Tax Deduction"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.Color.Transparent
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label98.Location = New System.Drawing.Point(30, 559)
        Me.Label98.Margin = New System.Windows.Forms.Padding(3)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(162, 22)
        Me.Label98.TabIndex = 306
        Me.Label98.Tag = ""
        Me.Label98.Text = "Company Cost"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label94.Location = New System.Drawing.Point(27, 289)
        Me.Label94.Margin = New System.Windows.Forms.Padding(3)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(162, 22)
        Me.Label94.TabIndex = 304
        Me.Label94.Tag = ""
        Me.Label94.Text = "Lump Sum Tax"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label96.Location = New System.Drawing.Point(27, 265)
        Me.Label96.Margin = New System.Windows.Forms.Padding(3)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(139, 22)
        Me.Label96.TabIndex = 302
        Me.Label96.Tag = ""
        Me.Label96.Text = "Other Lump Sums"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(27, 460)
        Me.Label63.Margin = New System.Windows.Forms.Padding(3)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(162, 22)
        Me.Label63.TabIndex = 300
        Me.Label63.Tag = ""
        Me.Label63.Text = "In-Hand Total "
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label92.Location = New System.Drawing.Point(27, 428)
        Me.Label92.Margin = New System.Windows.Forms.Padding(3)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(110, 26)
        Me.Label92.TabIndex = 296
        Me.Label92.Tag = ""
        Me.Label92.Text = "After Tax Super "
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label65.Location = New System.Drawing.Point(27, 345)
        Me.Label65.Margin = New System.Windows.Forms.Padding(3)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(162, 22)
        Me.Label65.TabIndex = 294
        Me.Label65.Tag = ""
        Me.Label65.Text = "Total Tax to paid"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label68.Location = New System.Drawing.Point(27, 211)
        Me.Label68.Margin = New System.Windows.Forms.Padding(3)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(139, 22)
        Me.Label68.TabIndex = 288
        Me.Label68.Tag = ""
        Me.Label68.Text = "Wage Income Tax"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label70.Location = New System.Drawing.Point(27, 377)
        Me.Label70.Margin = New System.Windows.Forms.Padding(3)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(149, 22)
        Me.Label70.TabIndex = 286
        Me.Label70.Tag = ""
        Me.Label70.Text = "After Tax Deductions"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(27, 403)
        Me.Label72.Margin = New System.Windows.Forms.Padding(3)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(150, 22)
        Me.Label72.TabIndex = 284
        Me.Label72.Tag = ""
        Me.Label72.Text = "After Tax Allowances  "
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label74.Location = New System.Drawing.Point(28, 526)
        Me.Label74.Margin = New System.Windows.Forms.Padding(3)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(149, 22)
        Me.Label74.TabIndex = 282
        Me.Label74.Tag = ""
        Me.Label74.Text = "Super Contribution "
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label76.Location = New System.Drawing.Point(24, 71)
        Me.Label76.Margin = New System.Windows.Forms.Padding(3)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(150, 22)
        Me.Label76.TabIndex = 280
        Me.Label76.Tag = ""
        Me.Label76.Text = "Holiday Loading"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label80.Location = New System.Drawing.Point(27, 315)
        Me.Label80.Margin = New System.Windows.Forms.Padding(3)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(139, 22)
        Me.Label80.TabIndex = 276
        Me.Label80.Tag = ""
        Me.Label80.Text = "Other Tax"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'baseWLabel
        '
        Me.baseWLabel.BackColor = System.Drawing.Color.Transparent
        Me.baseWLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.baseWLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.baseWLabel.Location = New System.Drawing.Point(24, 28)
        Me.baseWLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.baseWLabel.Name = "baseWLabel"
        Me.baseWLabel.Size = New System.Drawing.Size(139, 52)
        Me.baseWLabel.TabIndex = 274
        Me.baseWLabel.Tag = ""
        Me.baseWLabel.Text = "Base Wage"
        Me.baseWLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.baseWLabel.UseMnemonic = False
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label84.Location = New System.Drawing.Point(27, 237)
        Me.Label84.Margin = New System.Windows.Forms.Padding(3)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(162, 22)
        Me.Label84.TabIndex = 272
        Me.Label84.Tag = ""
        Me.Label84.Text = "Medicare Levy Tax"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label132
        '
        Me.Label132.BackColor = System.Drawing.Color.Transparent
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label132.Location = New System.Drawing.Point(27, 192)
        Me.Label132.Margin = New System.Windows.Forms.Padding(3)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(103, 13)
        Me.Label132.TabIndex = 380
        Me.Label132.Tag = ""
        Me.Label132.Text = "Less Lump Sums"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label130
        '
        Me.Label130.BackColor = System.Drawing.Color.Transparent
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label130.Location = New System.Drawing.Point(307, 330)
        Me.Label130.Margin = New System.Windows.Forms.Padding(3)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(103, 13)
        Me.Label130.TabIndex = 379
        Me.Label130.Tag = ""
        Me.Label130.Text = "Manual Adjustment"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label78.Location = New System.Drawing.Point(22, 174)
        Me.Label78.Margin = New System.Windows.Forms.Padding(3)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(162, 22)
        Me.Label78.TabIndex = 278
        Me.Label78.Tag = ""
        Me.Label78.Text = "Taxable Income"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label90.Location = New System.Drawing.Point(27, 490)
        Me.Label90.Margin = New System.Windows.Forms.Padding(3)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(94, 19)
        Me.Label90.TabIndex = 298
        Me.Label90.Tag = ""
        Me.Label90.Text = "Gross Wage "
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.BackColor = System.Drawing.Color.Transparent
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label113.Location = New System.Drawing.Point(27, 507)
        Me.Label113.Margin = New System.Windows.Forms.Padding(3)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(120, 13)
        Me.Label113.TabIndex = 381
        Me.Label113.Tag = ""
        Me.Label113.Text = "With out Salary Sac"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label133
        '
        Me.Label133.BackColor = System.Drawing.Color.Transparent
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label133.Location = New System.Drawing.Point(351, 68)
        Me.Label133.Margin = New System.Windows.Forms.Padding(3)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(103, 30)
        Me.Label133.TabIndex = 383
        Me.Label133.Tag = ""
        Me.Label133.Text = "Hol/Sick/LSL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RDO Adjustment"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'openSBarBut
        '
        Me.openSBarBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.openSBarBut.BackColor = System.Drawing.Color.Transparent
        Me.openSBarBut.FlatAppearance.BorderSize = 0
        Me.openSBarBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.openSBarBut.Image = CType(resources.GetObject("openSBarBut.Image"), System.Drawing.Image)
        Me.openSBarBut.Location = New System.Drawing.Point(950, 268)
        Me.openSBarBut.Name = "openSBarBut"
        Me.openSBarBut.Size = New System.Drawing.Size(34, 34)
        Me.openSBarBut.TabIndex = 80
        Me.openSBarBut.TabStop = False
        Me.openSBarBut.UseVisualStyleBackColor = False
        '
        'totalPanel
        '
        Me.totalPanel.BackColor = System.Drawing.Color.Silver
        Me.totalPanel.BackgroundImage = CType(resources.GetObject("totalPanel.BackgroundImage"), System.Drawing.Image)
        Me.totalPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.totalPanel.Controls.Add(Me.listRDObox)
        Me.totalPanel.Controls.Add(Me.Label43)
        Me.totalPanel.Controls.Add(Me.SpouseBox)
        Me.totalPanel.Controls.Add(Me.FaxBox)
        Me.totalPanel.Controls.Add(Me.PhBox)
        Me.totalPanel.Controls.Add(Me.ListHoilbox)
        Me.totalPanel.Controls.Add(Me.mobbox)
        Me.totalPanel.Controls.Add(Me.listSickbox)
        Me.totalPanel.Controls.Add(Me.PhLabel)
        Me.totalPanel.Controls.Add(Me.mobLabel)
        Me.totalPanel.Controls.Add(Me.holiLabel)
        Me.totalPanel.Controls.Add(Me.sickLabel)
        Me.totalPanel.Controls.Add(Me.Label41)
        Me.totalPanel.Controls.Add(Me.FaxLabel)
        Me.totalPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.totalPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalPanel.Location = New System.Drawing.Point(0, 360)
        Me.totalPanel.Name = "totalPanel"
        Me.totalPanel.Size = New System.Drawing.Size(1008, 37)
        Me.totalPanel.TabIndex = 17
        '
        'listRDObox
        '
        Me.listRDObox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.listRDObox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.listRDObox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listRDObox.ForeColor = System.Drawing.Color.Black
        Me.listRDObox.Location = New System.Drawing.Point(463, 9)
        Me.listRDObox.Name = "listRDObox"
        Me.listRDObox.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.listRDObox.Size = New System.Drawing.Size(47, 20)
        Me.listRDObox.TabIndex = 12
        Me.listRDObox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(423, 11)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(37, 15)
        Me.Label43.TabIndex = 13
        Me.Label43.Text = "RDO"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SpouseBox
        '
        Me.SpouseBox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.SpouseBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SpouseBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpouseBox.ForeColor = System.Drawing.Color.Black
        Me.SpouseBox.Location = New System.Drawing.Point(660, 9)
        Me.SpouseBox.Name = "SpouseBox"
        Me.SpouseBox.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.SpouseBox.Size = New System.Drawing.Size(177, 20)
        Me.SpouseBox.TabIndex = 10
        Me.SpouseBox.Tag = "Next of kin."
        Me.SpouseBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FaxBox
        '
        Me.FaxBox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.FaxBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FaxBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FaxBox.ForeColor = System.Drawing.Color.Black
        Me.FaxBox.Location = New System.Drawing.Point(885, 9)
        Me.FaxBox.Name = "FaxBox"
        Me.FaxBox.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.FaxBox.Size = New System.Drawing.Size(110, 20)
        Me.FaxBox.TabIndex = 8
        Me.FaxBox.Tag = "Next of kin.  Click to send Number to Clipboard. / Double Click to Dial Number."
        Me.FaxBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PhBox
        '
        Me.PhBox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.PhBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PhBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhBox.ForeColor = System.Drawing.Color.Black
        Me.PhBox.Location = New System.Drawing.Point(35, 9)
        Me.PhBox.Name = "PhBox"
        Me.PhBox.Size = New System.Drawing.Size(110, 20)
        Me.PhBox.TabIndex = 6
        Me.PhBox.Tag = "Click to send Number to Clipboard. / Double Click to Dial Number."
        Me.PhBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListHoilbox
        '
        Me.ListHoilbox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.ListHoilbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ListHoilbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListHoilbox.ForeColor = System.Drawing.Color.Black
        Me.ListHoilbox.Location = New System.Drawing.Point(363, 9)
        Me.ListHoilbox.Name = "ListHoilbox"
        Me.ListHoilbox.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ListHoilbox.Size = New System.Drawing.Size(47, 20)
        Me.ListHoilbox.TabIndex = 2
        Me.ListHoilbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobbox
        '
        Me.mobbox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.mobbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.mobbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobbox.ForeColor = System.Drawing.Color.Black
        Me.mobbox.Location = New System.Drawing.Point(186, 9)
        Me.mobbox.Name = "mobbox"
        Me.mobbox.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.mobbox.Size = New System.Drawing.Size(110, 20)
        Me.mobbox.TabIndex = 1
        Me.mobbox.Tag = " Click to send Number to Clipboard. / Double Click to Dial Number."
        Me.mobbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'listSickbox
        '
        Me.listSickbox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.listSickbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.listSickbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listSickbox.ForeColor = System.Drawing.Color.Black
        Me.listSickbox.Location = New System.Drawing.Point(553, 9)
        Me.listSickbox.Name = "listSickbox"
        Me.listSickbox.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.listSickbox.Size = New System.Drawing.Size(47, 20)
        Me.listSickbox.TabIndex = 0
        Me.listSickbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PhLabel
        '
        Me.PhLabel.AutoSize = True
        Me.PhLabel.BackColor = System.Drawing.Color.Transparent
        Me.PhLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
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
        Me.mobLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.mobLabel.Location = New System.Drawing.Point(153, 11)
        Me.mobLabel.Name = "mobLabel"
        Me.mobLabel.Size = New System.Drawing.Size(32, 15)
        Me.mobLabel.TabIndex = 5
        Me.mobLabel.Tag = ""
        Me.mobLabel.Text = "Mob"
        Me.mobLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'holiLabel
        '
        Me.holiLabel.BackColor = System.Drawing.Color.Transparent
        Me.holiLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.holiLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.holiLabel.Location = New System.Drawing.Point(303, 11)
        Me.holiLabel.Name = "holiLabel"
        Me.holiLabel.Size = New System.Drawing.Size(57, 15)
        Me.holiLabel.TabIndex = 4
        Me.holiLabel.Text = "Holidays"
        Me.holiLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sickLabel
        '
        Me.sickLabel.BackColor = System.Drawing.Color.Transparent
        Me.sickLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sickLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sickLabel.Location = New System.Drawing.Point(515, 11)
        Me.sickLabel.Name = "sickLabel"
        Me.sickLabel.Size = New System.Drawing.Size(37, 15)
        Me.sickLabel.TabIndex = 3
        Me.sickLabel.Text = "Sick"
        Me.sickLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(596, 11)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(60, 15)
        Me.Label41.TabIndex = 11
        Me.Label41.Text = "N.of Kin"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FaxLabel
        '
        Me.FaxLabel.AutoSize = True
        Me.FaxLabel.BackColor = System.Drawing.Color.Transparent
        Me.FaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FaxLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FaxLabel.Location = New System.Drawing.Point(842, 11)
        Me.FaxLabel.Name = "FaxLabel"
        Me.FaxLabel.Size = New System.Drawing.Size(42, 15)
        Me.FaxLabel.TabIndex = 9
        Me.FaxLabel.Tag = ""
        Me.FaxLabel.Text = "N.O.K."
        Me.FaxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'listPanel
        '
        Me.listPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.listPanel.BackgroundImage = CType(resources.GetObject("listPanel.BackgroundImage"), System.Drawing.Image)
        Me.listPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listPanel.Controls.Add(Me.endYearBut)
        Me.listPanel.Controls.Add(Me.ListAllBut)
        Me.listPanel.Controls.Add(Me.listoneBut)
        Me.listPanel.Controls.Add(Me.undeletebut)
        Me.listPanel.Controls.Add(Me.paylistBut)
        Me.listPanel.Controls.Add(Me.DocBut)
        Me.listPanel.Controls.Add(Me.findBut)
        Me.listPanel.Controls.Add(Me.Emailbut)
        Me.listPanel.Controls.Add(Me.printBut)
        Me.listPanel.Controls.Add(Me.deletebut)
        Me.listPanel.Controls.Add(Me.Selectbut)
        Me.listPanel.Controls.Add(Me.changebut)
        Me.listPanel.Controls.Add(Me.addbut)
        Me.listPanel.Controls.Add(Me.exitbut)
        Me.listPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.listPanel.Location = New System.Drawing.Point(0, 397)
        Me.listPanel.Name = "listPanel"
        Me.listPanel.Size = New System.Drawing.Size(1008, 80)
        Me.listPanel.TabIndex = 1
        Me.listPanel.Visible = False
        '
        'endYearBut
        '
        Me.endYearBut.BackColor = System.Drawing.Color.Transparent
        Me.endYearBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.endYearBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.endYearBut.FlatAppearance.BorderSize = 0
        Me.endYearBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.endYearBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.endYearBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.endYearBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.endYearBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.endYearBut.Image = CType(resources.GetObject("endYearBut.Image"), System.Drawing.Image)
        Me.endYearBut.Location = New System.Drawing.Point(313, 6)
        Me.endYearBut.Name = "endYearBut"
        Me.endYearBut.Size = New System.Drawing.Size(71, 68)
        Me.endYearBut.TabIndex = 13
        Me.endYearBut.Tag = "Click to print group certificate for highlighted Employees. "
        Me.endYearBut.Text = "Year End Forms  "
        Me.endYearBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.endYearBut.UseVisualStyleBackColor = False
        '
        'ListAllBut
        '
        Me.ListAllBut.BackColor = System.Drawing.Color.Transparent
        Me.ListAllBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ListAllBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.ListAllBut.FlatAppearance.BorderSize = 0
        Me.ListAllBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.ListAllBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.ListAllBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ListAllBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListAllBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ListAllBut.Image = CType(resources.GetObject("ListAllBut.Image"), System.Drawing.Image)
        Me.ListAllBut.Location = New System.Drawing.Point(768, 6)
        Me.ListAllBut.Name = "ListAllBut"
        Me.ListAllBut.Size = New System.Drawing.Size(71, 68)
        Me.ListAllBut.TabIndex = 10
        Me.ListAllBut.Tag = "Click to list Pays for all selected employees."
        Me.ListAllBut.Text = "List All Pays"
        Me.ListAllBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ListAllBut.UseCompatibleTextRendering = True
        Me.ListAllBut.UseVisualStyleBackColor = False
        '
        'listoneBut
        '
        Me.listoneBut.BackColor = System.Drawing.Color.Transparent
        Me.listoneBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listoneBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.listoneBut.FlatAppearance.BorderSize = 0
        Me.listoneBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.listoneBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.listoneBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.listoneBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listoneBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listoneBut.Image = CType(resources.GetObject("listoneBut.Image"), System.Drawing.Image)
        Me.listoneBut.Location = New System.Drawing.Point(692, 6)
        Me.listoneBut.Name = "listoneBut"
        Me.listoneBut.Size = New System.Drawing.Size(71, 68)
        Me.listoneBut.TabIndex = 9
        Me.listoneBut.Tag = "Click to list Pays for the selected employee"
        Me.listoneBut.Text = "List Pays For One"
        Me.listoneBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.listoneBut.UseCompatibleTextRendering = True
        Me.listoneBut.UseVisualStyleBackColor = False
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
        Me.undeletebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.undeletebut.Image = CType(resources.GetObject("undeletebut.Image"), System.Drawing.Image)
        Me.undeletebut.Location = New System.Drawing.Point(617, 6)
        Me.undeletebut.Name = "undeletebut"
        Me.undeletebut.Size = New System.Drawing.Size(70, 68)
        Me.undeletebut.TabIndex = 8
        Me.undeletebut.Tag = "Click to undelete the last deleted Employee."
        Me.undeletebut.Text = "&Undelete"
        Me.undeletebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.undeletebut.UseVisualStyleBackColor = False
        '
        'paylistBut
        '
        Me.paylistBut.BackColor = System.Drawing.Color.Transparent
        Me.paylistBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.paylistBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.paylistBut.FlatAppearance.BorderSize = 0
        Me.paylistBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.paylistBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.paylistBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.paylistBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paylistBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.paylistBut.Image = CType(resources.GetObject("paylistBut.Image"), System.Drawing.Image)
        Me.paylistBut.Location = New System.Drawing.Point(1006, 6)
        Me.paylistBut.Name = "paylistBut"
        Me.paylistBut.Size = New System.Drawing.Size(71, 68)
        Me.paylistBut.TabIndex = 4
        Me.paylistBut.Tag = "Click to Start or Edit a Pay Run."
        Me.paylistBut.Text = "Pay Run &List"
        Me.paylistBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.paylistBut.UseCompatibleTextRendering = True
        Me.paylistBut.UseVisualStyleBackColor = False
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
        Me.DocBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DocBut.Image = CType(resources.GetObject("DocBut.Image"), System.Drawing.Image)
        Me.DocBut.Location = New System.Drawing.Point(920, 6)
        Me.DocBut.Name = "DocBut"
        Me.DocBut.Size = New System.Drawing.Size(79, 68)
        Me.DocBut.TabIndex = 12
        Me.DocBut.Tag = "Click to show or attach document to this employee."
        Me.DocBut.Text = "Docu&ments"
        Me.DocBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.DocBut.UseCompatibleTextRendering = True
        Me.DocBut.UseVisualStyleBackColor = False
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
        Me.findBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.findBut.Image = CType(resources.GetObject("findBut.Image"), System.Drawing.Image)
        Me.findBut.Location = New System.Drawing.Point(389, 6)
        Me.findBut.Name = "findBut"
        Me.findBut.Size = New System.Drawing.Size(71, 68)
        Me.findBut.TabIndex = 5
        Me.findBut.Tag = "Click to find a employee with the entered find text."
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
        Me.Emailbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Emailbut.Image = CType(resources.GetObject("Emailbut.Image"), System.Drawing.Image)
        Me.Emailbut.Location = New System.Drawing.Point(844, 6)
        Me.Emailbut.Name = "Emailbut"
        Me.Emailbut.Size = New System.Drawing.Size(71, 68)
        Me.Emailbut.TabIndex = 11
        Me.Emailbut.Tag = "Click to email the selected Employee."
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
        Me.printBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printBut.Image = CType(resources.GetObject("printBut.Image"), System.Drawing.Image)
        Me.printBut.Location = New System.Drawing.Point(465, 6)
        Me.printBut.Name = "printBut"
        Me.printBut.Size = New System.Drawing.Size(71, 68)
        Me.printBut.TabIndex = 6
        Me.printBut.Tag = "Click to print  selected Employee  OR  a list of selected Employees."
        Me.printBut.Text = "&Print "
        Me.printBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printBut.UseVisualStyleBackColor = False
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
        Me.deletebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.deletebut.Image = CType(resources.GetObject("deletebut.Image"), System.Drawing.Image)
        Me.deletebut.Location = New System.Drawing.Point(541, 6)
        Me.deletebut.Name = "deletebut"
        Me.deletebut.Size = New System.Drawing.Size(71, 68)
        Me.deletebut.TabIndex = 7
        Me.deletebut.Tag = "Click to delete the highlighted employee."
        Me.deletebut.Text = "&Delete"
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
        Me.Selectbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Selectbut.Image = CType(resources.GetObject("Selectbut.Image"), System.Drawing.Image)
        Me.Selectbut.Location = New System.Drawing.Point(83, 6)
        Me.Selectbut.Name = "Selectbut"
        Me.Selectbut.Size = New System.Drawing.Size(71, 68)
        Me.Selectbut.TabIndex = 1
        Me.Selectbut.Tag = "Click to Select the Employee highlighted"
        Me.Selectbut.Text = "&Select"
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
        Me.changebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.changebut.Image = CType(resources.GetObject("changebut.Image"), System.Drawing.Image)
        Me.changebut.Location = New System.Drawing.Point(237, 6)
        Me.changebut.Name = "changebut"
        Me.changebut.Size = New System.Drawing.Size(71, 68)
        Me.changebut.TabIndex = 3
        Me.changebut.Tag = "Click to change a Employee's details. "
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
        Me.addbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.addbut.Image = CType(resources.GetObject("addbut.Image"), System.Drawing.Image)
        Me.addbut.Location = New System.Drawing.Point(159, 6)
        Me.addbut.Name = "addbut"
        Me.addbut.Size = New System.Drawing.Size(73, 68)
        Me.addbut.TabIndex = 2
        Me.addbut.Tag = "Click to add a new Employee."
        Me.addbut.Text = "&Add Employee"
        Me.addbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.addbut.UseCompatibleTextRendering = True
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
        Me.exitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitbut.Image = CType(resources.GetObject("exitbut.Image"), System.Drawing.Image)
        Me.exitbut.Location = New System.Drawing.Point(7, 6)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(71, 68)
        Me.exitbut.TabIndex = 0
        Me.exitbut.Tag = "Click to exit Employee list."
        Me.exitbut.Text = "E&xit"
        Me.exitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitbut.UseVisualStyleBackColor = False
        '
        'topPanel
        '
        Me.topPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.topPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topPanel.Controls.Add(Me.chDateBut)
        Me.topPanel.Controls.Add(Me.CountLabel)
        Me.topPanel.Controls.Add(Me.Panel2)
        Me.topPanel.Controls.Add(Me.findLabel)
        Me.topPanel.Controls.Add(Me.topbutpanel)
        Me.topPanel.Controls.Add(Me.toplabel)
        Me.topPanel.Controls.Add(Me.HideUnemployCk)
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(1008, 44)
        Me.topPanel.TabIndex = 75
        '
        'chDateBut
        '
        Me.chDateBut.BackColor = System.Drawing.Color.Transparent
        Me.chDateBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.chDateBut.FlatAppearance.BorderColor = System.Drawing.Color.MediumPurple
        Me.chDateBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.MediumPurple
        Me.chDateBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.chDateBut.ForeColor = System.Drawing.Color.Indigo
        Me.chDateBut.Location = New System.Drawing.Point(797, 5)
        Me.chDateBut.Name = "chDateBut"
        Me.chDateBut.Size = New System.Drawing.Size(79, 31)
        Me.chDateBut.TabIndex = 84
        Me.chDateBut.Text = "Change This Payrun Date"
        Me.chDateBut.UseCompatibleTextRendering = True
        Me.chDateBut.UseVisualStyleBackColor = False
        Me.chDateBut.Visible = False
        '
        'CountLabel
        '
        Me.CountLabel.BackColor = System.Drawing.Color.Lavender
        Me.CountLabel.ForeColor = System.Drawing.Color.Indigo
        Me.CountLabel.Location = New System.Drawing.Point(240, 7)
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.Size = New System.Drawing.Size(45, 14)
        Me.CountLabel.TabIndex = 60
        Me.CountLabel.Tag = "Number of Employees listed."
        Me.CountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Indigo
        Me.Panel2.Controls.Add(Me.payTabBut)
        Me.Panel2.Controls.Add(Me.empTabBut)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(223, 49)
        Me.Panel2.TabIndex = 82
        '
        'payTabBut
        '
        Me.payTabBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.payTabBut.BackgroundImage = CType(resources.GetObject("payTabBut.BackgroundImage"), System.Drawing.Image)
        Me.payTabBut.FlatAppearance.BorderSize = 0
        Me.payTabBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.payTabBut.Location = New System.Drawing.Point(113, 4)
        Me.payTabBut.Name = "payTabBut"
        Me.payTabBut.Size = New System.Drawing.Size(104, 43)
        Me.payTabBut.TabIndex = 80
        Me.payTabBut.Tag = "Show Pay Run screen"
        Me.payTabBut.UseVisualStyleBackColor = False
        '
        'empTabBut
        '
        Me.empTabBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.empTabBut.BackgroundImage = CType(resources.GetObject("empTabBut.BackgroundImage"), System.Drawing.Image)
        Me.empTabBut.FlatAppearance.BorderSize = 0
        Me.empTabBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.empTabBut.Location = New System.Drawing.Point(3, 4)
        Me.empTabBut.Name = "empTabBut"
        Me.empTabBut.Size = New System.Drawing.Size(104, 43)
        Me.empTabBut.TabIndex = 79
        Me.empTabBut.Tag = "Show employee list"
        Me.empTabBut.UseVisualStyleBackColor = False
        '
        'findLabel
        '
        Me.findLabel.BackColor = System.Drawing.Color.Lavender
        Me.findLabel.ForeColor = System.Drawing.Color.Indigo
        Me.findLabel.Location = New System.Drawing.Point(292, 7)
        Me.findLabel.Name = "findLabel"
        Me.findLabel.Size = New System.Drawing.Size(100, 14)
        Me.findLabel.TabIndex = 61
        Me.findLabel.Tag = "Text to find in list."
        Me.findLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.findLabel.UseMnemonic = False
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.Silver
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(883, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(113, 28)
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
        Me.helpBut.Location = New System.Drawing.Point(1, 0)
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
        Me.tmaxbut.Location = New System.Drawing.Point(57, 0)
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
        Me.texitbut.Location = New System.Drawing.Point(85, 0)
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
        Me.Tminbut.Location = New System.Drawing.Point(29, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 2
        Me.Tminbut.Tag = "Click to minimize to windows toolbar"
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'toplabel
        '
        Me.toplabel.BackColor = System.Drawing.Color.Transparent
        Me.toplabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toplabel.ForeColor = System.Drawing.Color.Indigo
        Me.toplabel.Location = New System.Drawing.Point(403, 0)
        Me.toplabel.Name = "toplabel"
        Me.toplabel.Size = New System.Drawing.Size(490, 42)
        Me.toplabel.TabIndex = 2
        Me.toplabel.Text = "Employee List"
        Me.toplabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HideUnemployCk
        '
        Me.HideUnemployCk.AutoSize = True
        Me.HideUnemployCk.BackColor = System.Drawing.Color.Transparent
        Me.HideUnemployCk.Checked = True
        Me.HideUnemployCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.HideUnemployCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HideUnemployCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HideUnemployCk.Location = New System.Drawing.Point(240, 23)
        Me.HideUnemployCk.Name = "HideUnemployCk"
        Me.HideUnemployCk.Size = New System.Drawing.Size(126, 17)
        Me.HideUnemployCk.TabIndex = 83
        Me.HideUnemployCk.TabStop = False
        Me.HideUnemployCk.Tag = ""
        Me.HideUnemployCk.Text = "Hide UnEmployed"
        Me.HideUnemployCk.UseVisualStyleBackColor = False
        '
        'payPanel
        '
        Me.payPanel.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.payPanel.BackgroundImage = CType(resources.GetObject("payPanel.BackgroundImage"), System.Drawing.Image)
        Me.payPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.payPanel.Controls.Add(Me.Label25)
        Me.payPanel.Controls.Add(Me.rdodaysBox)
        Me.payPanel.Controls.Add(Me.Label55)
        Me.payPanel.Controls.Add(Me.RunStdHoursTotBox)
        Me.payPanel.Controls.Add(Me.RunHoursStd3Box)
        Me.payPanel.Controls.Add(Me.Std3Label)
        Me.payPanel.Controls.Add(Me.RunHoursStd2Box)
        Me.payPanel.Controls.Add(Me.std2Label)
        Me.payPanel.Controls.Add(Me.lslhoursBox)
        Me.payPanel.Controls.Add(Me.SickHoursBox)
        Me.payPanel.Controls.Add(Me.HoliHoursBox)
        Me.payPanel.Controls.Add(Me.RdoDueBox)
        Me.payPanel.Controls.Add(Me.Label21)
        Me.payPanel.Controls.Add(Me.rdoBox)
        Me.payPanel.Controls.Add(Me.Label23)
        Me.payPanel.Controls.Add(Me.calcBut)
    End Sub
End Class
