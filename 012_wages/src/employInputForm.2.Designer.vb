Partial Class employInputForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(employInputForm))
        Me.Label64.Location = New System.Drawing.Point(16, 209)
        Me.Label64.Margin = New System.Windows.Forms.Padding(3)
        Me.Label64.Name = "Label64"
        Me.Label64.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label64.Size = New System.Drawing.Size(141, 25)
        Me.Label64.TabIndex = 269
        Me.Label64.Tag = ""
        Me.Label64.Text = "Special Allowances"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TaxAmtBox
        '
        Me.TaxAmtBox.BackColor = System.Drawing.Color.White
        Me.TaxAmtBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxAmtBox.Location = New System.Drawing.Point(151, 240)
        Me.TaxAmtBox.MaxLength = 6
        Me.TaxAmtBox.Name = "TaxAmtBox"
        Me.TaxAmtBox.Size = New System.Drawing.Size(85, 22)
        Me.TaxAmtBox.TabIndex = 7
        Me.TaxAmtBox.Tag = "Enter the Amount of Tax Or the Percentage and '%' or 'P' to calculate."
        Me.TaxAmtBox.Text = "0 "
        '
        'taxamtLabel
        '
        Me.taxamtLabel.BackColor = System.Drawing.Color.Transparent
        Me.taxamtLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taxamtLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.taxamtLabel.Location = New System.Drawing.Point(27, 239)
        Me.taxamtLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.taxamtLabel.Name = "taxamtLabel"
        Me.taxamtLabel.Size = New System.Drawing.Size(137, 25)
        Me.taxamtLabel.TabIndex = 281
        Me.taxamtLabel.Tag = ""
        Me.taxamtLabel.Text = "Amount Of Tax.   $"
        Me.taxamtLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(8, 117)
        Me.Label45.Margin = New System.Windows.Forms.Padding(3)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(148, 25)
        Me.Label45.TabIndex = 253
        Me.Label45.Tag = ""
        Me.Label45.Text = "Amount ($, %, Hrs, Km)"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'calcinsuperck
        '
        Me.calcinsuperck.BackColor = System.Drawing.Color.Transparent
        Me.calcinsuperck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calcinsuperck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.calcinsuperck.Location = New System.Drawing.Point(146, 270)
        Me.calcinsuperck.Name = "calcinsuperck"
        Me.calcinsuperck.Padding = New System.Windows.Forms.Padding(6, 1, 0, 0)
        Me.calcinsuperck.Size = New System.Drawing.Size(478, 22)
        Me.calcinsuperck.TabIndex = 283
        Me.calcinsuperck.Tag = "When ticked the amount will be part of the total wage to Calculate the Super Cont" &
    "ribution ."
        Me.calcinsuperck.Text = "When Calculating Super Contribution include this Allowance in Calculation."
        Me.calcinsuperck.UseVisualStyleBackColor = False
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label85.Location = New System.Drawing.Point(29, 267)
        Me.Label85.Margin = New System.Windows.Forms.Padding(3)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(137, 25)
        Me.Label85.TabIndex = 284
        Me.Label85.Tag = ""
        Me.Label85.Text = "If always in wage"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'adjeditpanel
        '
        Me.adjeditpanel.BackColor = System.Drawing.Color.Transparent
        Me.adjeditpanel.Controls.Add(Me.allowtablebut)
        Me.adjeditpanel.Controls.Add(Me.But2173)
        Me.adjeditpanel.Controls.Add(Me.WorkingHolBut)
        Me.adjeditpanel.Controls.Add(Me.nat4466but)
        Me.adjeditpanel.Controls.Add(Me.alltablebut)
        Me.adjeditpanel.Controls.Add(Me.ButNat1005)
        Me.adjeditpanel.Controls.Add(Me.ButNat1013)
        Me.adjeditpanel.Controls.Add(Me.terminationBut)
        Me.adjeditpanel.Controls.Add(Me.DeactivateCk)
        Me.adjeditpanel.Controls.Add(Me.Label38)
        Me.adjeditpanel.Controls.Add(Me.SaveAdjBut)
        Me.adjeditpanel.Location = New System.Drawing.Point(8, 32)
        Me.adjeditpanel.Name = "adjeditpanel"
        Me.adjeditpanel.Size = New System.Drawing.Size(889, 578)
        Me.adjeditpanel.TabIndex = 268
        '
        'allowtablebut
        '
        Me.allowtablebut.BackColor = System.Drawing.Color.Transparent
        Me.allowtablebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.allowtablebut.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.allowtablebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.allowtablebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.allowtablebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.allowtablebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.allowtablebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.allowtablebut.Location = New System.Drawing.Point(756, 13)
        Me.allowtablebut.Name = "allowtablebut"
        Me.allowtablebut.Size = New System.Drawing.Size(118, 59)
        Me.allowtablebut.TabIndex = 406
        Me.allowtablebut.Tag = "Click see Allowance ATO tax tables. "
        Me.allowtablebut.Text = "Allowance Tables 1-6"
        Me.allowtablebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.allowtablebut.UseVisualStyleBackColor = False
        '
        'But2173
        '
        Me.But2173.BackColor = System.Drawing.Color.Transparent
        Me.But2173.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.But2173.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.But2173.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.But2173.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.But2173.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.But2173.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But2173.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.But2173.Location = New System.Drawing.Point(756, 281)
        Me.But2173.Name = "But2173"
        Me.But2173.Size = New System.Drawing.Size(118, 59)
        Me.But2173.TabIndex = 405
        Me.But2173.Tag = "Click see ATO tax table NAT2173.Higher Education Loan Program (HELP), Student Sta" &
    "rt-up Loan (SSL) or Trade Support Loan (TSL) debt?’"
        Me.But2173.Text = "Tax Table  NAT 2173 Sudent / Trade & Help Debt"
        Me.But2173.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.But2173.UseCompatibleTextRendering = True
        Me.But2173.UseMnemonic = False
        Me.But2173.UseVisualStyleBackColor = False
        '
        'WorkingHolBut
        '
        Me.WorkingHolBut.BackColor = System.Drawing.Color.Transparent
        Me.WorkingHolBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.WorkingHolBut.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.WorkingHolBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.MediumSlateBlue
        Me.WorkingHolBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.WorkingHolBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.WorkingHolBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WorkingHolBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WorkingHolBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WorkingHolBut.Location = New System.Drawing.Point(756, 147)
        Me.WorkingHolBut.Name = "WorkingHolBut"
        Me.WorkingHolBut.Size = New System.Drawing.Size(118, 59)
        Me.WorkingHolBut.TabIndex = 404
        Me.WorkingHolBut.Tag = "Click to see Working Holiday Makers ATO tax tables. "
        Me.WorkingHolBut.Text = "Tax Table Working Holiday"
        Me.WorkingHolBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.WorkingHolBut.UseVisualStyleBackColor = False
        '
        'nat4466but
        '
        Me.nat4466but.BackColor = System.Drawing.Color.Transparent
        Me.nat4466but.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.nat4466but.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.nat4466but.FlatAppearance.CheckedBackColor = System.Drawing.Color.MediumSlateBlue
        Me.nat4466but.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.nat4466but.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.nat4466but.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.nat4466but.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nat4466but.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.nat4466but.Location = New System.Drawing.Point(756, 348)
        Me.nat4466but.Name = "nat4466but"
        Me.nat4466but.Size = New System.Drawing.Size(118, 59)
        Me.nat4466but.TabIndex = 403
        Me.nat4466but.Tag = "Click see ATO tax table NAT 4466"
        Me.nat4466but.Text = "Tax Table NAT 4466 Seniors & Pensioners"
        Me.nat4466but.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.nat4466but.UseCompatibleTextRendering = True
        Me.nat4466but.UseMnemonic = False
        Me.nat4466but.UseVisualStyleBackColor = False
        '
        'alltablebut
        '
        Me.alltablebut.BackColor = System.Drawing.Color.Transparent
        Me.alltablebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.alltablebut.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.alltablebut.FlatAppearance.CheckedBackColor = System.Drawing.Color.MediumSlateBlue
        Me.alltablebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.alltablebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.alltablebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.alltablebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.alltablebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.alltablebut.Location = New System.Drawing.Point(756, 80)
        Me.alltablebut.Name = "alltablebut"
        Me.alltablebut.Size = New System.Drawing.Size(118, 59)
        Me.alltablebut.TabIndex = 402
        Me.alltablebut.Tag = "Click see all ATO tax tables. "
        Me.alltablebut.Text = "Show All Tax Tables"
        Me.alltablebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.alltablebut.UseVisualStyleBackColor = False
        '
        'ButNat1005
        '
        Me.ButNat1005.BackColor = System.Drawing.Color.Transparent
        Me.ButNat1005.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButNat1005.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.ButNat1005.FlatAppearance.CheckedBackColor = System.Drawing.Color.MediumSlateBlue
        Me.ButNat1005.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.ButNat1005.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ButNat1005.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButNat1005.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButNat1005.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButNat1005.Location = New System.Drawing.Point(756, 214)
        Me.ButNat1005.Name = "ButNat1005"
        Me.ButNat1005.Size = New System.Drawing.Size(118, 59)
        Me.ButNat1005.TabIndex = 398
        Me.ButNat1005.Tag = "Click see ATO tax table NAT1005."
        Me.ButNat1005.Text = "Tax Table NAT1005"
        Me.ButNat1005.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButNat1005.UseCompatibleTextRendering = True
        Me.ButNat1005.UseMnemonic = False
        Me.ButNat1005.UseVisualStyleBackColor = False
        '
        'ButNat1013
        '
        Me.ButNat1013.BackColor = System.Drawing.Color.Transparent
        Me.ButNat1013.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButNat1013.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.ButNat1013.FlatAppearance.CheckedBackColor = System.Drawing.Color.MediumSlateBlue
        Me.ButNat1013.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.ButNat1013.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ButNat1013.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButNat1013.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButNat1013.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButNat1013.Location = New System.Drawing.Point(756, 415)
        Me.ButNat1013.Name = "ButNat1013"
        Me.ButNat1013.Size = New System.Drawing.Size(118, 59)
        Me.ButNat1013.TabIndex = 400
        Me.ButNat1013.Tag = "Click see ATO tax table for  Horticultal & Shearers NAT1013"
        Me.ButNat1013.Text = "Tax Table NAT 1013 Horticultal & Shearers"
        Me.ButNat1013.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButNat1013.UseCompatibleTextRendering = True
        Me.ButNat1013.UseMnemonic = False
        Me.ButNat1013.UseVisualStyleBackColor = False
        '
        'terminationBut
        '
        Me.terminationBut.BackColor = System.Drawing.Color.Transparent
        Me.terminationBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.terminationBut.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.terminationBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.MediumSlateBlue
        Me.terminationBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.terminationBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.terminationBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.terminationBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.terminationBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.terminationBut.Location = New System.Drawing.Point(756, 482)
        Me.terminationBut.Name = "terminationBut"
        Me.terminationBut.Size = New System.Drawing.Size(118, 59)
        Me.terminationBut.TabIndex = 401
        Me.terminationBut.Tag = "Click see ATO tax table for Termination NAT70980"
        Me.terminationBut.Text = "Tax Table Termination NAT70980"
        Me.terminationBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.terminationBut.UseCompatibleTextRendering = True
        Me.terminationBut.UseMnemonic = False
        Me.terminationBut.UseVisualStyleBackColor = False
        '
        'DeactivateCk
        '
        Me.DeactivateCk.BackColor = System.Drawing.Color.Transparent
        Me.DeactivateCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeactivateCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DeactivateCk.Location = New System.Drawing.Point(340, 32)
        Me.DeactivateCk.Name = "DeactivateCk"
        Me.DeactivateCk.Padding = New System.Windows.Forms.Padding(6, 1, 0, 0)
        Me.DeactivateCk.Size = New System.Drawing.Size(172, 22)
        Me.DeactivateCk.TabIndex = 2
        Me.DeactivateCk.Tag = "When ticked this adjustment will be deactivated."
        Me.DeactivateCk.Text = "Deactivate Adjustment"
        Me.DeactivateCk.UseVisualStyleBackColor = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(29, 28)
        Me.Label38.Margin = New System.Windows.Forms.Padding(6)
        Me.Label38.Name = "Label38"
        Me.Label38.Padding = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.Label38.Size = New System.Drawing.Size(286, 26)
        Me.Label38.TabIndex = 108
        Me.Label38.Tag = ""
        Me.Label38.Text = "Add/Edit Deduction or Allowances"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SaveAdjBut
        '
        Me.SaveAdjBut.BackColor = System.Drawing.Color.Transparent
        Me.SaveAdjBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SaveAdjBut.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.SaveAdjBut.FlatAppearance.BorderSize = 0
        Me.SaveAdjBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.SaveAdjBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SaveAdjBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SaveAdjBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveAdjBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SaveAdjBut.Image = CType(resources.GetObject("SaveAdjBut.Image"), System.Drawing.Image)
        Me.SaveAdjBut.Location = New System.Drawing.Point(659, 0)
        Me.SaveAdjBut.Name = "SaveAdjBut"
        Me.SaveAdjBut.Size = New System.Drawing.Size(83, 60)
        Me.SaveAdjBut.TabIndex = 0
        Me.SaveAdjBut.Tag = "Click to save changes to Adjustment"
        Me.SaveAdjBut.Text = "&Ok Save"
        Me.SaveAdjBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SaveAdjBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.SaveAdjBut.UseVisualStyleBackColor = False
        '
        'mainpanel
        '
        Me.mainpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.mainpanel.BackgroundImage = CType(resources.GetObject("mainpanel.BackgroundImage"), System.Drawing.Image)
        Me.mainpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mainpanel.Controls.Add(Me.PictureBox2)
        Me.mainpanel.Controls.Add(Me.abnBut)
        Me.mainpanel.Controls.Add(Me.Label65)
        Me.mainpanel.Controls.Add(Me.Medibut)
        Me.mainpanel.Controls.Add(Me.RdoDueBox)
        Me.mainpanel.Controls.Add(Me.Label62)
        Me.mainpanel.Controls.Add(Me.RdoPerweekBox)
        Me.mainpanel.Controls.Add(Me.rdoTypeCombo)
        Me.mainpanel.Controls.Add(Me.Label61)
        Me.mainpanel.Controls.Add(Me.superPanel)
        Me.mainpanel.Controls.Add(Me.Panel1)
        Me.mainpanel.Controls.Add(Me.docCk)
        Me.mainpanel.Controls.Add(Me.Button1)
        Me.mainpanel.Controls.Add(Me.pictureBut)
        Me.mainpanel.Controls.Add(Me.Emailbut)
        Me.mainpanel.Controls.Add(Me.okbut)
        Me.mainpanel.Controls.Add(Me.SuperCk)
        Me.mainpanel.Controls.Add(Me.Printbut)
        Me.mainpanel.Controls.Add(Me.Label14)
        Me.mainpanel.Controls.Add(Me.Docbut)
        Me.mainpanel.Controls.Add(Me.lsldueBox)
        Me.mainpanel.Controls.Add(Me.lslBox)
        Me.mainpanel.Controls.Add(Me.payTypeCombo)
        Me.mainpanel.Controls.Add(Me.Label56)
        Me.mainpanel.Controls.Add(Me.taxScBut)
        Me.mainpanel.Controls.Add(Me.TaxScaleBox)
        Me.mainpanel.Controls.Add(Me.levLoadBox)
        Me.mainpanel.Controls.Add(Me.Label31)
        Me.mainpanel.Controls.Add(Me.TaxfileBox)
        Me.mainpanel.Controls.Add(Me.PictureText)
        Me.mainpanel.Controls.Add(Me.sickDueBox)
        Me.mainpanel.Controls.Add(Me.holiDueBox)
        Me.mainpanel.Controls.Add(Me.memoBox)
        Me.mainpanel.Controls.Add(Me.exitbut)
        Me.mainpanel.Controls.Add(Me.holiBox)
        Me.mainpanel.Controls.Add(Me.Label27)
        Me.mainpanel.Controls.Add(Me.EmailBox)
        Me.mainpanel.Controls.Add(Me.mobBox)
        Me.mainpanel.Controls.Add(Me.Label23)
        Me.mainpanel.Controls.Add(Me.sexBox)
        Me.mainpanel.Controls.Add(Me.Sickbox)
        Me.mainpanel.Controls.Add(Me.Faxbox)
        Me.mainpanel.Controls.Add(Me.Label12)
        Me.mainpanel.Controls.Add(Me.phbox)
        Me.mainpanel.Controls.Add(Me.banklabel)
        Me.mainpanel.Controls.Add(Me.MidNamebox)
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
        Me.mainpanel.Controls.Add(Me.MemoCk)
        Me.mainpanel.Controls.Add(Me.DepRemitLabel)
        Me.mainpanel.Controls.Add(Me.jobTitleBox)
        Me.mainpanel.Controls.Add(Me.SpousenamBox)
        Me.mainpanel.Controls.Add(Me.Label5)
        Me.mainpanel.Controls.Add(Me.Label22)
        Me.mainpanel.Controls.Add(Me.Label26)
        Me.mainpanel.Controls.Add(Me.Label13)
        Me.mainpanel.Controls.Add(Me.Label47)
        Me.mainpanel.Controls.Add(Me.DOBBox)
        Me.mainpanel.Controls.Add(Me.StartDatebox)
        Me.mainpanel.Controls.Add(Me.Label19)
        Me.mainpanel.Controls.Add(Me.ageLabel)
        Me.mainpanel.Controls.Add(Me.empTimeLabel)
        Me.mainpanel.Controls.Add(Me.Button2)
        Me.mainpanel.Controls.Add(Me.Label2)
        Me.mainpanel.Controls.Add(Me.Label63)
        Me.mainpanel.Controls.Add(Me.Statebox)
        Me.mainpanel.Controls.Add(Me.Label68)
        Me.mainpanel.Controls.Add(Me.paymentbut)
        Me.mainpanel.Controls.Add(Me.Label77)
        Me.mainpanel.Controls.Add(Me.Label49)
        Me.mainpanel.Controls.Add(Me.Label57)
        Me.mainpanel.Controls.Add(Me.Label35)
        Me.mainpanel.Controls.Add(Me.Label28)
        Me.mainpanel.Controls.Add(Me.Label15)
        Me.mainpanel.Controls.Add(Me.Label34)
        Me.mainpanel.Controls.Add(Me.NotAusResCk)
        Me.mainpanel.Controls.Add(Me.Label21)
        Me.mainpanel.Controls.Add(Me.sick10Chk)
        Me.mainpanel.Controls.Add(Me.Label78)
        Me.mainpanel.Controls.Add(Me.TaxFreeCk)
        Me.mainpanel.Controls.Add(Me.studentck)
        Me.mainpanel.Controls.Add(Me.Label55)
        Me.mainpanel.Controls.Add(Me.noIncTaxCk)
        Me.mainpanel.Controls.Add(Me.TaxCodeCombo)
        Me.mainpanel.Controls.Add(Me.Label50)
        Me.mainpanel.Location = New System.Drawing.Point(0, 45)
        Me.mainpanel.Name = "mainpanel"
        Me.mainpanel.Size = New System.Drawing.Size(879, 623)
        Me.mainpanel.TabIndex = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.Image = My.Resources.Resources.employ1
        Me.PictureBox2.Location = New System.Drawing.Point(513, 11)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(258, 205)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 240
        Me.PictureBox2.TabStop = False
        '
        'abnBut
        '
        Me.abnBut.BackColor = System.Drawing.Color.Transparent
        Me.abnBut.BackgroundImage = CType(resources.GetObject("abnBut.BackgroundImage"), System.Drawing.Image)
        Me.abnBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.abnBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.abnBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.abnBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.abnBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.abnBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abnBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.abnBut.Location = New System.Drawing.Point(306, 35)
        Me.abnBut.Name = "abnBut"
        Me.abnBut.Size = New System.Drawing.Size(45, 29)
        Me.abnBut.TabIndex = 307
        Me.abnBut.TabStop = False
        Me.abnBut.Tag = "Click to Input Contractor ABN if no TFN is used."
        Me.abnBut.Text = "ABN"
        Me.abnBut.UseCompatibleTextRendering = True
        Me.abnBut.UseVisualStyleBackColor = False
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.White
        Me.Label65.Location = New System.Drawing.Point(107, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(866, 1)
        Me.Label65.TabIndex = 299
        Me.Label65.Text = "Label65"
        '
        'Medibut
        '
        Me.Medibut.BackColor = System.Drawing.Color.Transparent
        Me.Medibut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Medibut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Medibut.FlatAppearance.BorderSize = 0
        Me.Medibut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Medibut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.Medibut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Medibut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Medibut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Medibut.Image = CType(resources.GetObject("Medibut.Image"), System.Drawing.Image)
        Me.Medibut.Location = New System.Drawing.Point(787, 341)
        Me.Medibut.Name = "Medibut"
        Me.Medibut.Size = New System.Drawing.Size(87, 71)
        Me.Medibut.TabIndex = 51
        Me.Medibut.Tag = "Click to set up  Employee Medicare variation."
        Me.Medibut.Text = "Medicare levy"
        Me.Medibut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Medibut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Medibut.UseCompatibleTextRendering = True
        Me.Medibut.UseVisualStyleBackColor = False
        '
        'RdoDueBox
        '
        Me.RdoDueBox.BackColor = System.Drawing.Color.White
        Me.RdoDueBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdoDueBox.Location = New System.Drawing.Point(255, 381)
        Me.RdoDueBox.MaxLength = 10
        Me.RdoDueBox.Name = "RdoDueBox"
        Me.RdoDueBox.Size = New System.Drawing.Size(81, 22)
        Me.RdoDueBox.TabIndex = 27
        Me.RdoDueBox.Tag = "Enter RDO Hours due to employee.  This field is auto set when doing payrun."
        Me.RdoDueBox.Text = " "
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(181, 381)
        Me.Label62.Margin = New System.Windows.Forms.Padding(3)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(77, 22)
        Me.Label62.TabIndex = 291
        Me.Label62.Tag = ""
        Me.Label62.Text = "Hours Due "
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RdoPerweekBox
        '
        Me.RdoPerweekBox.BackColor = System.Drawing.Color.White
        Me.RdoPerweekBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdoPerweekBox.Location = New System.Drawing.Point(136, 382)
        Me.RdoPerweekBox.MaxLength = 5
        Me.RdoPerweekBox.Name = "RdoPerweekBox"
        Me.RdoPerweekBox.Size = New System.Drawing.Size(39, 22)
        Me.RdoPerweekBox.TabIndex = 26
        Me.RdoPerweekBox.Tag = "Enter the number of RDO Hours given per Week.   Standed is 2 hrs"
        Me.RdoPerweekBox.Text = " "
        '
        'rdoTypeCombo
        '
        Me.rdoTypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.rdoTypeCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoTypeCombo.FormattingEnabled = True
        Me.rdoTypeCombo.Items.AddRange(New Object() {"0 = No RDOs", "1 = Funded - 2 weekly", "2 = Funded - 4 weekly", "3 = Funded -Selected", "4 = Unpaid - 2 weekly", "5 =  Unpaid - 4 weekly", "6 =  Unpaid - Selected"})
        Me.rdoTypeCombo.Location = New System.Drawing.Point(347, 381)
        Me.rdoTypeCombo.Name = "rdoTypeCombo"
        Me.rdoTypeCombo.Size = New System.Drawing.Size(150, 24)
        Me.rdoTypeCombo.TabIndex = 28
        Me.rdoTypeCombo.Tag = "Set how to clam RDOs."
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(9, 380)
        Me.Label61.Margin = New System.Windows.Forms.Padding(3)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(128, 25)
        Me.Label61.TabIndex = 288
        Me.Label61.Tag = ""
        Me.Label61.Text = "RDO Hrs. Per Week "
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'superPanel
        '
        Me.superPanel.Controls.Add(Me.superlistCatBut)
        Me.superPanel.Controls.Add(Me.SuperBankcombo)
        Me.superPanel.Controls.Add(Me.superCredBut)
        Me.superPanel.Controls.Add(Me.superCatBox)
        Me.superPanel.Controls.Add(Me.Label29)
        Me.superPanel.Controls.Add(Me.SuperBankRefBox)
        Me.superPanel.Controls.Add(Me.Label37)
        Me.superPanel.Controls.Add(Me.Label60)
        Me.superPanel.Location = New System.Drawing.Point(508, 445)
        Me.superPanel.Name = "superPanel"
        Me.superPanel.Size = New System.Drawing.Size(268, 140)
        Me.superPanel.TabIndex = 45
        '
        'superlistCatBut
        '
        Me.superlistCatBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.superlistCatBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.superlistCatBut.BackgroundImage = CType(resources.GetObject("superlistCatBut.BackgroundImage"), System.Drawing.Image)
        Me.superlistCatBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.superlistCatBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.superlistCatBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.superlistCatBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.superlistCatBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.superlistCatBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.superlistCatBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.superlistCatBut.Location = New System.Drawing.Point(173, 60)
        Me.superlistCatBut.Name = "superlistCatBut"
        Me.superlistCatBut.Size = New System.Drawing.Size(87, 23)
        Me.superlistCatBut.TabIndex = 4
        Me.superlistCatBut.TabStop = False
        Me.superlistCatBut.Tag = "Click to automatically List Categories"
        Me.superlistCatBut.Text = "List Categories"
        Me.superlistCatBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.superlistCatBut.UseVisualStyleBackColor = False
        '
        'SuperBankcombo
        '
        Me.SuperBankcombo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SuperBankcombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SuperBankcombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperBankcombo.FormattingEnabled = True
        Me.SuperBankcombo.Location = New System.Drawing.Point(67, 30)
        Me.SuperBankcombo.Name = "SuperBankcombo"
        Me.SuperBankcombo.Size = New System.Drawing.Size(193, 24)
        Me.SuperBankcombo.TabIndex = 1
        Me.SuperBankcombo.Tag = "Select Your Bank from which the wage Super is withdrawn. "
        '
        'superCredBut
        '
        Me.superCredBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.superCredBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.superCredBut.BackgroundImage = CType(resources.GetObject("superCredBut.BackgroundImage"), System.Drawing.Image)
        Me.superCredBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.superCredBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.superCredBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.superCredBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.superCredBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.superCredBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.superCredBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.superCredBut.Image = CType(resources.GetObject("superCredBut.Image"), System.Drawing.Image)
        Me.superCredBut.Location = New System.Drawing.Point(9, 93)
        Me.superCredBut.Name = "superCredBut"
        Me.superCredBut.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.superCredBut.Size = New System.Drawing.Size(251, 35)
        Me.superCredBut.TabIndex = 3
        Me.superCredBut.Tag = "Click to change or Link Creditor Account for Super Con"
        Me.superCredBut.Text = " Link Creditor Account for Super Con."
        Me.superCredBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.superCredBut.UseCompatibleTextRendering = True
        Me.superCredBut.UseVisualStyleBackColor = False
        '
        'superCatBox
        '
        Me.superCatBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.superCatBox.BackColor = System.Drawing.Color.White
        Me.superCatBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.superCatBox.Location = New System.Drawing.Point(132, 61)
        Me.superCatBox.MaxLength = 3
        Me.superCatBox.Name = "superCatBox"
        Me.superCatBox.Size = New System.Drawing.Size(38, 22)
        Me.superCatBox.TabIndex = 2
        Me.superCatBox.Tag = "Select the ledger category to record the Super payment. "
        Me.superCatBox.Text = " "
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(4, 31)
        Me.Label29.Margin = New System.Windows.Forms.Padding(3)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(105, 22)
        Me.Label29.TabIndex = 260
        Me.Label29.Tag = ""
        Me.Label29.Text = "Pay From"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SuperBankRefBox
        '
        Me.SuperBankRefBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SuperBankRefBox.BackColor = System.Drawing.Color.White
        Me.SuperBankRefBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperBankRefBox.Location = New System.Drawing.Point(116, 2)
        Me.SuperBankRefBox.MaxLength = 18
        Me.SuperBankRefBox.Name = "SuperBankRefBox"
        Me.SuperBankRefBox.Size = New System.Drawing.Size(144, 22)
        Me.SuperBankRefBox.TabIndex = 0
        Me.SuperBankRefBox.Tag = "Enter the Reference Account Number so the Super company can tell who the payment " &
    "was from. "
        '
        'Label37
        '
        Me.Label37.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(3, 60)
        Me.Label37.Margin = New System.Windows.Forms.Padding(3)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(140, 22)
        Me.Label37.TabIndex = 262
        Me.Label37.Tag = ""
        Me.Label37.Text = "Ledger Category No."
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label60.Location = New System.Drawing.Point(4, 2)
        Me.Label60.Margin = New System.Windows.Forms.Padding(3)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(121, 22)
        Me.Label60.TabIndex = 246
        Me.Label60.Text = "Reference Detail"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.listCatBut)
        Me.Panel1.Controls.Add(Me.BankCombo)
        Me.Panel1.Controls.Add(Me.wageCredBut)
        Me.Panel1.Controls.Add(Me.wageCatBox)
        Me.Panel1.Controls.Add(Me.Label51)
        Me.Panel1.Controls.Add(Me.bsbReferBox)
        Me.Panel1.Controls.Add(Me.Label52)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Location = New System.Drawing.Point(508, 253)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(268, 162)
        Me.Panel1.TabIndex = 43
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(3, 0)
        Me.Label11.Margin = New System.Windows.Forms.Padding(3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(261, 22)
        Me.Label11.TabIndex = 265
        Me.Label11.Tag = ""
        Me.Label11.Text = "Wage Payment Presets"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'listCatBut
        '
        Me.listCatBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.listCatBut.BackgroundImage = CType(resources.GetObject("listCatBut.BackgroundImage"), System.Drawing.Image)
        Me.listCatBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listCatBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.listCatBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.listCatBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.listCatBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.listCatBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listCatBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listCatBut.Location = New System.Drawing.Point(173, 82)
        Me.listCatBut.Name = "listCatBut"
        Me.listCatBut.Size = New System.Drawing.Size(87, 23)
        Me.listCatBut.TabIndex = 4
        Me.listCatBut.TabStop = False
        Me.listCatBut.Tag = "Click to automatically List Categories"
        Me.listCatBut.Text = "List Categories"
        Me.listCatBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.listCatBut.UseVisualStyleBackColor = False
        '
        'BankCombo
        '
        Me.BankCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BankCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BankCombo.FormattingEnabled = True
        Me.BankCombo.Location = New System.Drawing.Point(67, 52)
        Me.BankCombo.Name = "BankCombo"
        Me.BankCombo.Size = New System.Drawing.Size(193, 24)
        Me.BankCombo.TabIndex = 1
        Me.BankCombo.Tag = "Select Your Bank from which the wage is withdrawn. "
        '
        'wageCredBut
        '
        Me.wageCredBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.wageCredBut.BackgroundImage = CType(resources.GetObject("wageCredBut.BackgroundImage"), System.Drawing.Image)
        Me.wageCredBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.wageCredBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.wageCredBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.wageCredBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.wageCredBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.wageCredBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wageCredBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.wageCredBut.Image = CType(resources.GetObject("wageCredBut.Image"), System.Drawing.Image)
        Me.wageCredBut.Location = New System.Drawing.Point(9, 115)
        Me.wageCredBut.Name = "wageCredBut"
        Me.wageCredBut.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.wageCredBut.Size = New System.Drawing.Size(251, 35)
        Me.wageCredBut.TabIndex = 3
        Me.wageCredBut.Tag = "Click to change or  Link Creditor Account for Wage"
        Me.wageCredBut.Text = "     Link Creditor Account for Wage"
        Me.wageCredBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.wageCredBut.UseCompatibleTextRendering = True
        Me.wageCredBut.UseVisualStyleBackColor = False
        '
        'wageCatBox
        '
        Me.wageCatBox.BackColor = System.Drawing.Color.White
        Me.wageCatBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wageCatBox.Location = New System.Drawing.Point(132, 83)
        Me.wageCatBox.MaxLength = 3
        Me.wageCatBox.Name = "wageCatBox"
        Me.wageCatBox.Size = New System.Drawing.Size(38, 22)
        Me.wageCatBox.TabIndex = 2
        Me.wageCatBox.Tag = "Select the ledger category to record the payment. "
        Me.wageCatBox.Text = " "
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(4, 53)
        Me.Label51.Margin = New System.Windows.Forms.Padding(3)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(105, 22)
        Me.Label51.TabIndex = 260
        Me.Label51.Tag = ""
        Me.Label51.Text = "Pay From"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bsbReferBox
        '
        Me.bsbReferBox.BackColor = System.Drawing.Color.White
        Me.bsbReferBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsbReferBox.Location = New System.Drawing.Point(116, 24)
        Me.bsbReferBox.MaxLength = 18
        Me.bsbReferBox.Name = "bsbReferBox"
        Me.bsbReferBox.Size = New System.Drawing.Size(144, 22)
        Me.bsbReferBox.TabIndex = 0
        Me.bsbReferBox.Tag = "Enter the Reference detail  so the employee can tell who the payment was from. ( " &
    "wages ) ( acme p/l )"
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(3, 82)
        Me.Label52.Margin = New System.Windows.Forms.Padding(3)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(140, 22)
        Me.Label52.TabIndex = 262
        Me.Label52.Tag = ""
        Me.Label52.Text = "Ledger Category No."
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(4, 24)
        Me.Label36.Margin = New System.Windows.Forms.Padding(3)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(121, 22)
        Me.Label36.TabIndex = 246
        Me.Label36.Text = "Reference Detail"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'docCk
        '
        Me.docCk.BackColor = System.Drawing.Color.Transparent
        Me.docCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.docCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.docCk.Location = New System.Drawing.Point(795, 114)
        Me.docCk.Name = "docCk"
        Me.docCk.Size = New System.Drawing.Size(13, 13)
        Me.docCk.TabIndex = 49
        Me.docCk.Tag = "Tick to override document settings "
        Me.docCk.Text = "Tick if Documents are Attached "
        Me.docCk.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(786, 423)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 77)
        Me.Button1.TabIndex = 52
        Me.Button1.Tag = "Click to add edit Adjustments."
        Me.Button1.Text = "Add / Edit &Adjustments"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'pictureBut
        '
        Me.pictureBut.BackColor = System.Drawing.Color.Transparent
        Me.pictureBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pictureBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.pictureBut.FlatAppearance.BorderSize = 0
        Me.pictureBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.pictureBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.pictureBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pictureBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pictureBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pictureBut.Image = CType(resources.GetObject("pictureBut.Image"), System.Drawing.Image)
        Me.pictureBut.Location = New System.Drawing.Point(786, 11)
        Me.pictureBut.Name = "pictureBut"
        Me.pictureBut.Size = New System.Drawing.Size(87, 71)
        Me.pictureBut.TabIndex = 47
        Me.pictureBut.Tag = "Click to add picture of the employee."
        Me.pictureBut.Text = "Add Pic&ture"
        Me.pictureBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.pictureBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.pictureBut.UseVisualStyleBackColor = False
        '
        'Emailbut
        '
        Me.Emailbut.BackColor = System.Drawing.Color.Transparent
        Me.Emailbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Emailbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Emailbut.FlatAppearance.BorderSize = 0
        Me.Emailbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Emailbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.Emailbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Emailbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Emailbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Emailbut.Image = CType(resources.GetObject("Emailbut.Image"), System.Drawing.Image)
        Me.Emailbut.Location = New System.Drawing.Point(786, 175)
        Me.Emailbut.Name = "Emailbut"
        Me.Emailbut.Size = New System.Drawing.Size(87, 71)
        Me.Emailbut.TabIndex = 49
        Me.Emailbut.Tag = "Click to email Employee and save settings."
        Me.Emailbut.Text = "Ok && &Email"
        Me.Emailbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Emailbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Emailbut.UseVisualStyleBackColor = False
        '
        'okbut
        '
        Me.okbut.BackColor = System.Drawing.Color.Transparent
        Me.okbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.okbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.okbut.FlatAppearance.BorderSize = 0
        Me.okbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.okbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.okbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.okbut.Image = CType(resources.GetObject("okbut.Image"), System.Drawing.Image)
        Me.okbut.Location = New System.Drawing.Point(786, 510)
        Me.okbut.Name = "okbut"
        Me.okbut.Size = New System.Drawing.Size(87, 70)
        Me.okbut.TabIndex = 46
        Me.okbut.Tag = "Click to save changes and return."
        Me.okbut.Text = "&Ok Save"
        Me.okbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.okbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.okbut.UseVisualStyleBackColor = False
        '
        'SuperCk
        '
        Me.SuperCk.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.SuperCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SuperCk.Location = New System.Drawing.Point(507, 424)
        Me.SuperCk.Name = "SuperCk"
        Me.SuperCk.Padding = New System.Windows.Forms.Padding(6, 1, 0, 0)
        Me.SuperCk.Size = New System.Drawing.Size(22, 19)
        Me.SuperCk.TabIndex = 43
        Me.SuperCk.Tag = "Tick if you have to pay the Super Employer contribution see Setup for percentage " &
    "rate."
        Me.SuperCk.UseVisualStyleBackColor = False
        '
        'Printbut
        '
        Me.Printbut.BackColor = System.Drawing.Color.Transparent
        Me.Printbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Printbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Printbut.FlatAppearance.BorderSize = 0
        Me.Printbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Printbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.Printbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Printbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Printbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Printbut.Image = CType(resources.GetObject("Printbut.Image"), System.Drawing.Image)
        Me.Printbut.Location = New System.Drawing.Point(786, 258)
        Me.Printbut.Name = "Printbut"
        Me.Printbut.Size = New System.Drawing.Size(87, 71)
        Me.Printbut.TabIndex = 50
        Me.Printbut.Tag = "Click to print Employee details"
        Me.Printbut.Text = "&Print"
        Me.Printbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Printbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Printbut.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(508, 422)
        Me.Label14.Margin = New System.Windows.Forms.Padding(3)
        Me.Label14.Name = "Label14"
        Me.Label14.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.Label14.Size = New System.Drawing.Size(268, 24)
        Me.Label14.TabIndex = 44
        Me.Label14.Tag = ""
        Me.Label14.Text = "Super Contribution Account "
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Docbut
        '
        Me.Docbut.BackColor = System.Drawing.Color.Transparent
        Me.Docbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Docbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Docbut.FlatAppearance.BorderSize = 0
        Me.Docbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Docbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.Docbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Docbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Docbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Docbut.Image = CType(resources.GetObject("Docbut.Image"), System.Drawing.Image)
        Me.Docbut.Location = New System.Drawing.Point(786, 93)
        Me.Docbut.Name = "Docbut"
        Me.Docbut.Size = New System.Drawing.Size(87, 71)
        Me.Docbut.TabIndex = 48
        Me.Docbut.Tag = "Click to add and show documents and pictures for this Employee."
        Me.Docbut.Text = "&Documents"
        Me.Docbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    End Sub

End Class
