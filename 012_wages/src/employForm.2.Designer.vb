Partial Class employForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(employForm))
        Me.ButNat1013.TabIndex = 386
        Me.ButNat1013.Tag = "Click see ATO tax table for  Horticultal & Shearers NAT1013"
        Me.ButNat1013.Text = "Tax Table NAT 1013 Horticultal & Shearers"
        Me.ButNat1013.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButNat1013.UseCompatibleTextRendering = True
        Me.ButNat1013.UseMnemonic = False
        Me.ButNat1013.UseVisualStyleBackColor = False
        Me.terminationBut.BackColor = System.Drawing.Color.Transparent
        Me.terminationBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.terminationBut.FlatAppearance.BorderColor = System.Drawing.Color.Lavender
        Me.terminationBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.MediumSlateBlue
        Me.terminationBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.MediumSlateBlue
        Me.terminationBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lavender
        Me.terminationBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.terminationBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.terminationBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.terminationBut.Location = New System.Drawing.Point(763, 467)
        Me.terminationBut.Name = "terminationBut"
        Me.terminationBut.Size = New System.Drawing.Size(118, 59)
        Me.terminationBut.TabIndex = 387
        Me.terminationBut.Tag = "Click see ATO tax table for Termination NAT70980"
        Me.terminationBut.Text = "Tax Table Termination NAT70980"
        Me.terminationBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.terminationBut.UseCompatibleTextRendering = True
        Me.terminationBut.UseMnemonic = False
        Me.terminationBut.UseVisualStyleBackColor = False
        '
        'but1004
        '
        Me.but1004.BackColor = System.Drawing.Color.Transparent
        Me.but1004.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.but1004.FlatAppearance.BorderColor = System.Drawing.Color.Lavender
        Me.but1004.FlatAppearance.CheckedBackColor = System.Drawing.Color.MediumSlateBlue
        Me.but1004.FlatAppearance.MouseDownBackColor = System.Drawing.Color.MediumSlateBlue
        Me.but1004.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lavender
        Me.but1004.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.but1004.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.but1004.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.but1004.Location = New System.Drawing.Point(763, 257)
        Me.but1004.Name = "but1004"
        Me.but1004.Size = New System.Drawing.Size(118, 59)
        Me.but1004.TabIndex = 385
        Me.but1004.Tag = "Click see ATO tax table NAT1004."
        Me.but1004.Text = "Tax Table NAT1004"
        Me.but1004.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.but1004.UseCompatibleTextRendering = True
        Me.but1004.UseMnemonic = False
        Me.but1004.UseVisualStyleBackColor = False
        '
        'holidayRDOoffBox
        '
        Me.holidayRDOoffBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.holidayRDOoffBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.holidayRDOoffBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.holidayRDOoffBox.Location = New System.Drawing.Point(304, 71)
        Me.holidayRDOoffBox.Margin = New System.Windows.Forms.Padding(3)
        Me.holidayRDOoffBox.Name = "holidayRDOoffBox"
        Me.holidayRDOoffBox.Size = New System.Drawing.Size(44, 22)
        Me.holidayRDOoffBox.TabIndex = 382
        Me.holidayRDOoffBox.Tag = ""
        Me.holidayRDOoffBox.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'taxtotbut
        '
        Me.taxtotbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taxtotbut.Location = New System.Drawing.Point(406, 344)
        Me.taxtotbut.Name = "taxtotbut"
        Me.taxtotbut.Size = New System.Drawing.Size(26, 25)
        Me.taxtotbut.TabIndex = 359
        Me.taxtotbut.Text = "X"
        Me.taxtotbut.UseVisualStyleBackColor = True
        '
        'tottaxBox
        '
        Me.tottaxBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tottaxBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tottaxBox.Location = New System.Drawing.Point(303, 345)
        Me.tottaxBox.Name = "tottaxBox"
        Me.tottaxBox.Size = New System.Drawing.Size(103, 22)
        Me.tottaxBox.TabIndex = 358
        Me.tottaxBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rdoacrueBox
        '
        Me.rdoacrueBox.BackColor = System.Drawing.Color.White
        Me.rdoacrueBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoacrueBox.Location = New System.Drawing.Point(640, 210)
        Me.rdoacrueBox.MaxLength = 5
        Me.rdoacrueBox.Name = "rdoacrueBox"
        Me.rdoacrueBox.Size = New System.Drawing.Size(61, 22)
        Me.rdoacrueBox.TabIndex = 322
        Me.rdoacrueBox.Tag = "Enter the number of RDO Hours.  NOTE: include Hours in standard hours Pay' above." &
    ""
        Me.rdoacrueBox.Text = " "
        Me.rdoacrueBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label115
        '
        Me.Label115.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label115.Location = New System.Drawing.Point(447, 210)
        Me.Label115.Margin = New System.Windows.Forms.Padding(3)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(187, 22)
        Me.Label115.TabIndex = 355
        Me.Label115.Tag = ""
        Me.Label115.Text = "Rdo Hours accrued this pay."
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelSupperCon
        '
        Me.LabelSupperCon.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelSupperCon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSupperCon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelSupperCon.Location = New System.Drawing.Point(180, 526)
        Me.LabelSupperCon.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelSupperCon.Name = "LabelSupperCon"
        Me.LabelSupperCon.Size = New System.Drawing.Size(118, 22)
        Me.LabelSupperCon.TabIndex = 289
        Me.LabelSupperCon.Tag = ""
        Me.LabelSupperCon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelGrossLessSup
        '
        Me.LabelGrossLessSup.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelGrossLessSup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGrossLessSup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelGrossLessSup.Location = New System.Drawing.Point(180, 493)
        Me.LabelGrossLessSup.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelGrossLessSup.Name = "LabelGrossLessSup"
        Me.LabelGrossLessSup.Size = New System.Drawing.Size(118, 22)
        Me.LabelGrossLessSup.TabIndex = 299
        Me.LabelGrossLessSup.Tag = ""
        Me.LabelGrossLessSup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelInHand
        '
        Me.LabelInHand.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelInHand.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInHand.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelInHand.Location = New System.Drawing.Point(180, 461)
        Me.LabelInHand.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelInHand.Name = "LabelInHand"
        Me.LabelInHand.Size = New System.Drawing.Size(118, 22)
        Me.LabelInHand.TabIndex = 301
        Me.LabelInHand.Tag = ""
        Me.LabelInHand.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'showMemoCk
        '
        Me.showMemoCk.AutoSize = True
        Me.showMemoCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.showMemoCk.Location = New System.Drawing.Point(571, 257)
        Me.showMemoCk.Name = "showMemoCk"
        Me.showMemoCk.Size = New System.Drawing.Size(144, 17)
        Me.showMemoCk.TabIndex = 353
        Me.showMemoCk.Text = "Show Memo on Pay Slip."
        Me.showMemoCk.UseVisualStyleBackColor = True
        '
        'paymemobox
        '
        Me.paymemobox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paymemobox.Location = New System.Drawing.Point(450, 275)
        Me.paymemobox.MaxLength = 255
        Me.paymemobox.Multiline = True
        Me.paymemobox.Name = "paymemobox"
        Me.paymemobox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.paymemobox.Size = New System.Drawing.Size(296, 174)
        Me.paymemobox.TabIndex = 351
        '
        'BeforeSuper
        '
        Me.BeforeSuper.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BeforeSuper.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BeforeSuper.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BeforeSuper.Location = New System.Drawing.Point(180, 149)
        Me.BeforeSuper.Margin = New System.Windows.Forms.Padding(3)
        Me.BeforeSuper.Name = "BeforeSuper"
        Me.BeforeSuper.Size = New System.Drawing.Size(118, 22)
        Me.BeforeSuper.TabIndex = 347
        Me.BeforeSuper.Tag = ""
        Me.BeforeSuper.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label71.Location = New System.Drawing.Point(583, 44)
        Me.Label71.Margin = New System.Windows.Forms.Padding(3)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(51, 22)
        Me.Label71.TabIndex = 344
        Me.Label71.Tag = ""
        Me.Label71.Text = "Rate"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label75.Location = New System.Drawing.Point(527, 44)
        Me.Label75.Margin = New System.Windows.Forms.Padding(3)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(51, 22)
        Me.Label75.TabIndex = 343
        Me.Label75.Tag = ""
        Me.Label75.Text = "Hrs"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label79.Location = New System.Drawing.Point(639, 44)
        Me.Label79.Margin = New System.Windows.Forms.Padding(3)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(108, 22)
        Me.Label79.TabIndex = 342
        Me.Label79.Tag = ""
        Me.Label79.Text = "Amount"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OTrate2
        '
        Me.OTrate2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.OTrate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OTrate2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OTrate2.Location = New System.Drawing.Point(583, 181)
        Me.OTrate2.Margin = New System.Windows.Forms.Padding(3)
        Me.OTrate2.Name = "OTrate2"
        Me.OTrate2.Size = New System.Drawing.Size(51, 22)
        Me.OTrate2.TabIndex = 341
        Me.OTrate2.Tag = ""
        Me.OTrate2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OTrate1
        '
        Me.OTrate1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.OTrate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OTrate1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OTrate1.Location = New System.Drawing.Point(583, 155)
        Me.OTrate1.Margin = New System.Windows.Forms.Padding(3)
        Me.OTrate1.Name = "OTrate1"
        Me.OTrate1.Size = New System.Drawing.Size(51, 22)
        Me.OTrate1.TabIndex = 340
        Me.OTrate1.Tag = ""
        Me.OTrate1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rate3
        '
        Me.rate3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rate3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rate3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rate3.Location = New System.Drawing.Point(583, 129)
        Me.rate3.Margin = New System.Windows.Forms.Padding(3)
        Me.rate3.Name = "rate3"
        Me.rate3.Size = New System.Drawing.Size(51, 22)
        Me.rate3.TabIndex = 339
        Me.rate3.Tag = ""
        Me.rate3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rate2
        '
        Me.rate2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rate2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rate2.Location = New System.Drawing.Point(583, 103)
        Me.rate2.Margin = New System.Windows.Forms.Padding(3)
        Me.rate2.Name = "rate2"
        Me.rate2.Size = New System.Drawing.Size(51, 22)
        Me.rate2.TabIndex = 338
        Me.rate2.Tag = ""
        Me.rate2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rate1
        '
        Me.rate1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rate1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rate1.Location = New System.Drawing.Point(583, 77)
        Me.rate1.Margin = New System.Windows.Forms.Padding(3)
        Me.rate1.Name = "rate1"
        Me.rate1.Size = New System.Drawing.Size(51, 22)
        Me.rate1.TabIndex = 337
        Me.rate1.Tag = ""
        Me.rate1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BFTallowTot
        '
        Me.BFTallowTot.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BFTallowTot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BFTallowTot.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BFTallowTot.Location = New System.Drawing.Point(180, 123)
        Me.BFTallowTot.Margin = New System.Windows.Forms.Padding(3)
        Me.BFTallowTot.Name = "BFTallowTot"
        Me.BFTallowTot.Size = New System.Drawing.Size(118, 22)
        Me.BFTallowTot.TabIndex = 335
        Me.BFTallowTot.Tag = ""
        Me.BFTallowTot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BFTdeductTot
        '
        Me.BFTdeductTot.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BFTdeductTot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BFTdeductTot.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BFTdeductTot.Location = New System.Drawing.Point(180, 97)
        Me.BFTdeductTot.Margin = New System.Windows.Forms.Padding(3)
        Me.BFTdeductTot.Name = "BFTdeductTot"
        Me.BFTdeductTot.Size = New System.Drawing.Size(118, 22)
        Me.BFTdeductTot.TabIndex = 333
        Me.BFTdeductTot.Tag = ""
        Me.BFTdeductTot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OTrate2hrs
        '
        Me.OTrate2hrs.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.OTrate2hrs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OTrate2hrs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OTrate2hrs.Location = New System.Drawing.Point(527, 181)
        Me.OTrate2hrs.Margin = New System.Windows.Forms.Padding(3)
        Me.OTrate2hrs.Name = "OTrate2hrs"
        Me.OTrate2hrs.Size = New System.Drawing.Size(51, 22)
        Me.OTrate2hrs.TabIndex = 332
        Me.OTrate2hrs.Tag = ""
        Me.OTrate2hrs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OTrate2Amt
        '
        Me.OTrate2Amt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.OTrate2Amt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OTrate2Amt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OTrate2Amt.Location = New System.Drawing.Point(639, 181)
        Me.OTrate2Amt.Margin = New System.Windows.Forms.Padding(3)
        Me.OTrate2Amt.Name = "OTrate2Amt"
        Me.OTrate2Amt.Size = New System.Drawing.Size(108, 22)
        Me.OTrate2Amt.TabIndex = 330
        Me.OTrate2Amt.Tag = ""
        Me.OTrate2Amt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OTrate1hrs
        '
        Me.OTrate1hrs.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.OTrate1hrs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OTrate1hrs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OTrate1hrs.Location = New System.Drawing.Point(527, 155)
        Me.OTrate1hrs.Margin = New System.Windows.Forms.Padding(3)
        Me.OTrate1hrs.Name = "OTrate1hrs"
        Me.OTrate1hrs.Size = New System.Drawing.Size(51, 22)
        Me.OTrate1hrs.TabIndex = 329
        Me.OTrate1hrs.Tag = ""
        Me.OTrate1hrs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rate3hrs
        '
        Me.rate3hrs.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rate3hrs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rate3hrs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rate3hrs.Location = New System.Drawing.Point(527, 129)
        Me.rate3hrs.Margin = New System.Windows.Forms.Padding(3)
        Me.rate3hrs.Name = "rate3hrs"
        Me.rate3hrs.Size = New System.Drawing.Size(51, 22)
        Me.rate3hrs.TabIndex = 328
        Me.rate3hrs.Tag = ""
        Me.rate3hrs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rate2hrs
        '
        Me.rate2hrs.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rate2hrs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rate2hrs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rate2hrs.Location = New System.Drawing.Point(527, 103)
        Me.rate2hrs.Margin = New System.Windows.Forms.Padding(3)
        Me.rate2hrs.Name = "rate2hrs"
        Me.rate2hrs.Size = New System.Drawing.Size(51, 22)
        Me.rate2hrs.TabIndex = 327
        Me.rate2hrs.Tag = ""
        Me.rate2hrs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rate1hrs
        '
        Me.rate1hrs.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rate1hrs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rate1hrs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rate1hrs.Location = New System.Drawing.Point(527, 77)
        Me.rate1hrs.Margin = New System.Windows.Forms.Padding(3)
        Me.rate1hrs.Name = "rate1hrs"
        Me.rate1hrs.Size = New System.Drawing.Size(51, 22)
        Me.rate1hrs.TabIndex = 326
        Me.rate1hrs.Tag = ""
        Me.rate1hrs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OTrate1Amt
        '
        Me.OTrate1Amt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.OTrate1Amt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OTrate1Amt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OTrate1Amt.Location = New System.Drawing.Point(639, 155)
        Me.OTrate1Amt.Margin = New System.Windows.Forms.Padding(3)
        Me.OTrate1Amt.Name = "OTrate1Amt"
        Me.OTrate1Amt.Size = New System.Drawing.Size(108, 22)
        Me.OTrate1Amt.TabIndex = 324
        Me.OTrate1Amt.Tag = ""
        Me.OTrate1Amt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rate3Amt
        '
        Me.rate3Amt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rate3Amt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rate3Amt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rate3Amt.Location = New System.Drawing.Point(639, 129)
        Me.rate3Amt.Margin = New System.Windows.Forms.Padding(3)
        Me.rate3Amt.Name = "rate3Amt"
        Me.rate3Amt.Size = New System.Drawing.Size(108, 22)
        Me.rate3Amt.TabIndex = 322
        Me.rate3Amt.Tag = ""
        Me.rate3Amt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rate2Amt
        '
        Me.rate2Amt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rate2Amt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rate2Amt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rate2Amt.Location = New System.Drawing.Point(639, 103)
        Me.rate2Amt.Margin = New System.Windows.Forms.Padding(3)
        Me.rate2Amt.Name = "rate2Amt"
        Me.rate2Amt.Size = New System.Drawing.Size(108, 22)
        Me.rate2Amt.TabIndex = 320
        Me.rate2Amt.Tag = ""
        Me.rate2Amt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rate1Amt
        '
        Me.rate1Amt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rate1Amt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rate1Amt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rate1Amt.Location = New System.Drawing.Point(639, 77)
        Me.rate1Amt.Margin = New System.Windows.Forms.Padding(3)
        Me.rate1Amt.Name = "rate1Amt"
        Me.rate1Amt.Size = New System.Drawing.Size(108, 22)
        Me.rate1Amt.TabIndex = 318
        Me.rate1Amt.Tag = ""
        Me.rate1Amt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'clearBut2
        '
        Me.clearBut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clearBut2.Location = New System.Drawing.Point(407, 525)
        Me.clearBut2.Name = "clearBut2"
        Me.clearBut2.Size = New System.Drawing.Size(26, 25)
        Me.clearBut2.TabIndex = 317
        Me.clearBut2.Text = "X"
        Me.clearBut2.UseVisualStyleBackColor = True
        '
        'clearBut1
        '
        Me.clearBut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clearBut1.Location = New System.Drawing.Point(406, 210)
        Me.clearBut1.Name = "clearBut1"
        Me.clearBut1.Size = New System.Drawing.Size(26, 25)
        Me.clearBut1.TabIndex = 316
        Me.clearBut1.Text = "X"
        Me.clearBut1.UseVisualStyleBackColor = True
        '
        'LabelWageTotTop
        '
        Me.LabelWageTotTop.BackColor = System.Drawing.Color.Lavender
        Me.LabelWageTotTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWageTotTop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelWageTotTop.Location = New System.Drawing.Point(26, 8)
        Me.LabelWageTotTop.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelWageTotTop.Name = "LabelWageTotTop"
        Me.LabelWageTotTop.Size = New System.Drawing.Size(854, 25)
        Me.LabelWageTotTop.TabIndex = 290
        Me.LabelWageTotTop.Tag = ""
        Me.LabelWageTotTop.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelgrossCost
        '
        Me.LabelgrossCost.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelgrossCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelgrossCost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelgrossCost.Location = New System.Drawing.Point(180, 558)
        Me.LabelgrossCost.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelgrossCost.Name = "LabelgrossCost"
        Me.LabelgrossCost.Size = New System.Drawing.Size(118, 22)
        Me.LabelgrossCost.TabIndex = 307
        Me.LabelgrossCost.Tag = ""
        Me.LabelgrossCost.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelLumpTax
        '
        Me.LabelLumpTax.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelLumpTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLumpTax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelLumpTax.Location = New System.Drawing.Point(180, 289)
        Me.LabelLumpTax.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelLumpTax.Name = "LabelLumpTax"
        Me.LabelLumpTax.Size = New System.Drawing.Size(118, 22)
        Me.LabelLumpTax.TabIndex = 305
        Me.LabelLumpTax.Tag = ""
        Me.LabelLumpTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelLumpSum
        '
        Me.LabelLumpSum.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelLumpSum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLumpSum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelLumpSum.Location = New System.Drawing.Point(180, 263)
        Me.LabelLumpSum.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelLumpSum.Name = "LabelLumpSum"
        Me.LabelLumpSum.Size = New System.Drawing.Size(118, 22)
        Me.LabelLumpSum.TabIndex = 303
        Me.LabelLumpSum.Tag = ""
        Me.LabelLumpSum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AfterSuper
        '
        Me.AfterSuper.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.AfterSuper.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AfterSuper.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.AfterSuper.Location = New System.Drawing.Point(180, 429)
        Me.AfterSuper.Margin = New System.Windows.Forms.Padding(3)
        Me.AfterSuper.Name = "AfterSuper"
        Me.AfterSuper.Size = New System.Drawing.Size(118, 22)
        Me.AfterSuper.TabIndex = 297
        Me.AfterSuper.Tag = ""
        Me.AfterSuper.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelTotTax
        '
        Me.LabelTotTax.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelTotTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotTax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelTotTax.Location = New System.Drawing.Point(180, 345)
        Me.LabelTotTax.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelTotTax.Name = "LabelTotTax"
        Me.LabelTotTax.Size = New System.Drawing.Size(118, 22)
        Me.LabelTotTax.TabIndex = 295
        Me.LabelTotTax.Tag = ""
        Me.LabelTotTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelDeductions
        '
        Me.LabelDeductions.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelDeductions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDeductions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelDeductions.Location = New System.Drawing.Point(180, 377)
        Me.LabelDeductions.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelDeductions.Name = "LabelDeductions"
        Me.LabelDeductions.Size = New System.Drawing.Size(118, 22)
        Me.LabelDeductions.TabIndex = 287
        Me.LabelDeductions.Tag = ""
        Me.LabelDeductions.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelOtherTax
        '
        Me.LabelOtherTax.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelOtherTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOtherTax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelOtherTax.Location = New System.Drawing.Point(180, 315)
        Me.LabelOtherTax.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelOtherTax.Name = "LabelOtherTax"
        Me.LabelOtherTax.Size = New System.Drawing.Size(118, 22)
        Me.LabelOtherTax.TabIndex = 285
        Me.LabelOtherTax.Tag = ""
        Me.LabelOtherTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelMedicare
        '
        Me.LabelMedicare.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelMedicare.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMedicare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelMedicare.Location = New System.Drawing.Point(180, 237)
        Me.LabelMedicare.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelMedicare.Name = "LabelMedicare"
        Me.LabelMedicare.Size = New System.Drawing.Size(118, 22)
        Me.LabelMedicare.TabIndex = 283
        Me.LabelMedicare.Tag = ""
        Me.LabelMedicare.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelWIncTax
        '
        Me.LabelWIncTax.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelWIncTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWIncTax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelWIncTax.Location = New System.Drawing.Point(180, 211)
        Me.LabelWIncTax.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelWIncTax.Name = "LabelWIncTax"
        Me.LabelWIncTax.Size = New System.Drawing.Size(118, 22)
        Me.LabelWIncTax.TabIndex = 281
        Me.LabelWIncTax.Tag = ""
        Me.LabelWIncTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelTaxInc
        '
        Me.LabelTaxInc.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelTaxInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTaxInc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelTaxInc.Location = New System.Drawing.Point(180, 179)
        Me.LabelTaxInc.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelTaxInc.Name = "LabelTaxInc"
        Me.LabelTaxInc.Size = New System.Drawing.Size(118, 22)
        Me.LabelTaxInc.TabIndex = 279
        Me.LabelTaxInc.Tag = ""
        Me.LabelTaxInc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelAllowances
        '
        Me.LabelAllowances.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelAllowances.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAllowances.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelAllowances.Location = New System.Drawing.Point(180, 403)
        Me.LabelAllowances.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelAllowances.Name = "LabelAllowances"
        Me.LabelAllowances.Size = New System.Drawing.Size(118, 22)
        Me.LabelAllowances.TabIndex = 277
        Me.LabelAllowances.Tag = ""
        Me.LabelAllowances.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelBaseW
        '
        Me.LabelBaseW.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelBaseW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBaseW.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelBaseW.Location = New System.Drawing.Point(180, 45)
        Me.LabelBaseW.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelBaseW.Name = "LabelBaseW"
        Me.LabelBaseW.Size = New System.Drawing.Size(118, 22)
        Me.LabelBaseW.TabIndex = 275
        Me.LabelBaseW.Tag = ""
        Me.LabelBaseW.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelHolLoading
        '
        Me.LabelHolLoading.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelHolLoading.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHolLoading.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelHolLoading.Location = New System.Drawing.Point(180, 71)
        Me.LabelHolLoading.Margin = New System.Windows.Forms.Padding(3)
        Me.LabelHolLoading.Name = "LabelHolLoading"
        Me.LabelHolLoading.Size = New System.Drawing.Size(118, 22)
        Me.LabelHolLoading.TabIndex = 273
        Me.LabelHolLoading.Tag = ""
        Me.LabelHolLoading.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(307, 197)
        Me.Label62.Margin = New System.Windows.Forms.Padding(3)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(103, 13)
        Me.Label62.TabIndex = 310
        Me.Label62.Tag = ""
        Me.Label62.Text = "Manual Adjustment"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label66.Location = New System.Drawing.Point(306, 45)
        Me.Label66.Name = "Label66"
        Me.Label66.Padding = New System.Windows.Forms.Padding(1, 1, 0, 0)
        Me.Label66.Size = New System.Drawing.Size(211, 22)
        Me.Label66.TabIndex = 313
        Me.Label66.Text = "  Brake Down Of Base Total >"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label66.UseMnemonic = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.MediumSlateBlue
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lavender
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(475, 471)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(118, 59)
        Me.Button1.TabIndex = 312
        Me.Button1.Tag = "Click to Save & Tag amounts."
        Me.Button1.Text = "&Re-Total"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(308, 512)
        Me.Label64.Margin = New System.Windows.Forms.Padding(3)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(103, 13)
        Me.Label64.TabIndex = 311
        Me.Label64.Tag = ""
        Me.Label64.Text = "Manual Adjustment"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxsuper
        '
        Me.TextBoxsuper.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxsuper.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBoxsuper.Location = New System.Drawing.Point(304, 526)
        Me.TextBoxsuper.Name = "TextBoxsuper"
        Me.TextBoxsuper.Size = New System.Drawing.Size(103, 22)
        Me.TextBoxsuper.TabIndex = 309
        Me.TextBoxsuper.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxTax
        '
        Me.TextBoxTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBoxTax.Location = New System.Drawing.Point(303, 211)
        Me.TextBoxTax.Name = "TextBoxTax"
        Me.TextBoxTax.Size = New System.Drawing.Size(103, 22)
        Me.TextBoxTax.TabIndex = 308
        Me.TextBoxTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TagSaveBut
        '
        Me.TagSaveBut.BackColor = System.Drawing.Color.Transparent
        Me.TagSaveBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TagSaveBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.TagSaveBut.FlatAppearance.BorderSize = 0
        Me.TagSaveBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.MediumSlateBlue
        Me.TagSaveBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.MediumSlateBlue
        Me.TagSaveBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lavender
        Me.TagSaveBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TagSaveBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TagSaveBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TagSaveBut.Image = CType(resources.GetObject("TagSaveBut.Image"), System.Drawing.Image)
        Me.TagSaveBut.Location = New System.Drawing.Point(619, 471)
        Me.TagSaveBut.Name = "TagSaveBut"
        Me.TagSaveBut.Size = New System.Drawing.Size(118, 59)
        Me.TagSaveBut.TabIndex = 3
        Me.TagSaveBut.Tag = "Click to Save & Tag amounts."
        Me.TagSaveBut.Text = "&Save && Tag"
        Me.TagSaveBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TagSaveBut.UseVisualStyleBackColor = False
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.SlateBlue
        Me.Label85.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label85.Location = New System.Drawing.Point(897, 3)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(3, 638)
        Me.Label85.TabIndex = 13
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.SlateBlue
        Me.Label86.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label86.Location = New System.Drawing.Point(3, 641)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(897, 3)
        Me.Label86.TabIndex = 14
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label87.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label87.Location = New System.Drawing.Point(0, 3)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(3, 641)
        Me.Label87.TabIndex = 12
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label88.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label88.Location = New System.Drawing.Point(0, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(900, 3)
        Me.Label88.TabIndex = 11
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label100.Location = New System.Drawing.Point(447, 181)
        Me.Label100.Margin = New System.Windows.Forms.Padding(3)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(84, 22)
        Me.Label100.TabIndex = 331
        Me.Label100.Tag = ""
        Me.Label100.Text = "O/T Rate 2"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label81.Location = New System.Drawing.Point(447, 155)
        Me.Label81.Margin = New System.Windows.Forms.Padding(3)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(84, 22)
        Me.Label81.TabIndex = 325
        Me.Label81.Tag = ""
        Me.Label81.Text = "O/T Rate 1"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label83.Location = New System.Drawing.Point(447, 129)
        Me.Label83.Margin = New System.Windows.Forms.Padding(3)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(84, 22)
        Me.Label83.TabIndex = 323
        Me.Label83.Tag = ""
        Me.Label83.Text = "Rate 3"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label77.Location = New System.Drawing.Point(447, 103)
        Me.Label77.Margin = New System.Windows.Forms.Padding(3)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(84, 22)
        Me.Label77.TabIndex = 321
        Me.Label77.Tag = ""
        Me.Label77.Text = "Rate 2"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label73.Location = New System.Drawing.Point(447, 77)
        Me.Label73.Margin = New System.Windows.Forms.Padding(3)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(84, 22)
        Me.Label73.TabIndex = 319
        Me.Label73.Tag = ""
        Me.Label73.Text = "Rate 1"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label89.Location = New System.Drawing.Point(438, 45)
        Me.Label89.Name = "Label89"
        Me.Label89.Padding = New System.Windows.Forms.Padding(1, 1, 0, 0)
        Me.Label89.Size = New System.Drawing.Size(319, 194)
        Me.Label89.TabIndex = 349
        Me.Label89.UseCompatibleTextRendering = True
        Me.Label89.UseMnemonic = False
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label69.Location = New System.Drawing.Point(492, 254)
        Me.Label69.Margin = New System.Windows.Forms.Padding(3)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(127, 22)
        Me.Label69.TabIndex = 352
        Me.Label69.Tag = ""
        Me.Label69.Text = "Pay Memo"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label67.Location = New System.Drawing.Point(162, 526)
        Me.Label67.Margin = New System.Windows.Forms.Padding(3)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(18, 22)
        Me.Label67.TabIndex = 368
        Me.Label67.Tag = ""
        Me.Label67.Text = "+"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label82.Location = New System.Drawing.Point(162, 493)
        Me.Label82.Margin = New System.Windows.Forms.Padding(3)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(18, 22)
        Me.Label82.TabIndex = 371
        Me.Label82.Tag = ""
        Me.Label82.Text = "="
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label93.Location = New System.Drawing.Point(162, 461)
        Me.Label93.Margin = New System.Windows.Forms.Padding(3)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(18, 22)
        Me.Label93.TabIndex = 372
        Me.Label93.Tag = ""
        Me.Label93.Text = "="
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label116
        '
        Me.Label116.BackColor = System.Drawing.Color.Transparent
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label116.Location = New System.Drawing.Point(162, 149)
        Me.Label116.Margin = New System.Windows.Forms.Padding(3)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(18, 22)
        Me.Label116.TabIndex = 378
        Me.Label116.Tag = ""
        Me.Label116.Text = "-"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label117
        '
        Me.Label117.BackColor = System.Drawing.Color.Transparent
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label117.Location = New System.Drawing.Point(162, 123)
        Me.Label117.Margin = New System.Windows.Forms.Padding(3)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(18, 22)
        Me.Label117.TabIndex = 377
        Me.Label117.Tag = ""
        Me.Label117.Text = "+"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.Color.Transparent
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label118.Location = New System.Drawing.Point(162, 97)
        Me.Label118.Margin = New System.Windows.Forms.Padding(3)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(18, 22)
        Me.Label118.TabIndex = 376
        Me.Label118.Tag = ""
        Me.Label118.Text = "-"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.Color.Transparent
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label119.Location = New System.Drawing.Point(162, 558)
        Me.Label119.Margin = New System.Windows.Forms.Padding(3)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(18, 22)
        Me.Label119.TabIndex = 375
        Me.Label119.Tag = ""
        Me.Label119.Text = "="
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label120
        '
        Me.Label120.BackColor = System.Drawing.Color.Transparent
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label120.Location = New System.Drawing.Point(162, 289)
        Me.Label120.Margin = New System.Windows.Forms.Padding(3)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(18, 22)
        Me.Label120.TabIndex = 374
        Me.Label120.Tag = ""
        Me.Label120.Text = "-"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label121
        '
        Me.Label121.BackColor = System.Drawing.Color.Transparent
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label121.Location = New System.Drawing.Point(162, 263)
        Me.Label121.Margin = New System.Windows.Forms.Padding(3)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(18, 22)
        Me.Label121.TabIndex = 373
        Me.Label121.Tag = ""
        Me.Label121.Text = "+"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label122
        '
        Me.Label122.BackColor = System.Drawing.Color.Transparent
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label122.Location = New System.Drawing.Point(162, 429)
        Me.Label122.Margin = New System.Windows.Forms.Padding(3)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(18, 22)
        Me.Label122.TabIndex = 370
        Me.Label122.Tag = ""
        Me.Label122.Text = "-"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label123
        '
        Me.Label123.BackColor = System.Drawing.Color.Transparent
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label123.Location = New System.Drawing.Point(162, 345)
        Me.Label123.Margin = New System.Windows.Forms.Padding(3)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(18, 22)
        Me.Label123.TabIndex = 369
        Me.Label123.Tag = ""
        Me.Label123.Text = "="
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label124
        '
        Me.Label124.BackColor = System.Drawing.Color.Transparent
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label124.Location = New System.Drawing.Point(162, 377)
        Me.Label124.Margin = New System.Windows.Forms.Padding(3)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(18, 22)
        Me.Label124.TabIndex = 367
        Me.Label124.Tag = ""
        Me.Label124.Text = "-"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label125
        '
        Me.Label125.BackColor = System.Drawing.Color.Transparent
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label125.Location = New System.Drawing.Point(162, 315)
        Me.Label125.Margin = New System.Windows.Forms.Padding(3)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(18, 22)
        Me.Label125.TabIndex = 366
        Me.Label125.Tag = ""
        Me.Label125.Text = "-"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label126
        '
        Me.Label126.BackColor = System.Drawing.Color.Transparent
        Me.Label126.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label126.Location = New System.Drawing.Point(162, 237)
        Me.Label126.Margin = New System.Windows.Forms.Padding(3)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(18, 22)
        Me.Label126.TabIndex = 365
        Me.Label126.Tag = ""
        Me.Label126.Text = "-"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label127
        '
        Me.Label127.BackColor = System.Drawing.Color.Transparent
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label127.Location = New System.Drawing.Point(162, 211)
        Me.Label127.Margin = New System.Windows.Forms.Padding(3)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(18, 22)
        Me.Label127.TabIndex = 364
        Me.Label127.Tag = ""
        Me.Label127.Text = "-"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label128
        '
        Me.Label128.BackColor = System.Drawing.Color.Transparent
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label128.Location = New System.Drawing.Point(162, 179)
        Me.Label128.Margin = New System.Windows.Forms.Padding(3)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(18, 22)
        Me.Label128.TabIndex = 363
        Me.Label128.Tag = ""
        Me.Label128.Text = "="
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label129
        '
        Me.Label129.BackColor = System.Drawing.Color.Transparent
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label129.Location = New System.Drawing.Point(162, 403)
        Me.Label129.Margin = New System.Windows.Forms.Padding(3)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(18, 22)
        Me.Label129.TabIndex = 362
        Me.Label129.Tag = ""
        Me.Label129.Text = "+"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.Transparent
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label131.Location = New System.Drawing.Point(162, 71)
        Me.Label131.Margin = New System.Windows.Forms.Padding(3)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(18, 22)
        Me.Label131.TabIndex = 360
        Me.Label131.Tag = ""
        Me.Label131.Text = "+"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label91.Location = New System.Drawing.Point(23, 149)
        Me.Label91.Margin = New System.Windows.Forms.Padding(3)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(134, 24)
        Me.Label91.TabIndex = 346
        Me.Label91.Tag = ""
        Me.Label91.Text = "Before Tax Super "
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label104
        '
        Me.Label104.BackColor = System.Drawing.Color.Transparent
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
    End Sub

End Class
