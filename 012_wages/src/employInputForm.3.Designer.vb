Partial Class employInputForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(employInputForm))
        '
        'AnnualFBTbox
        '
        Me.AnnualFBTbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnnualFBTbox.Location = New System.Drawing.Point(686, 100)
        Me.AnnualFBTbox.MaxLength = 10
        Me.AnnualFBTbox.Name = "AnnualFBTbox"
        Me.AnnualFBTbox.Size = New System.Drawing.Size(104, 22)
        Me.AnnualFBTbox.TabIndex = 26
        Me.AnnualFBTbox.Tag = "Enter the value of Fringe Benefits received by Employee in the fbt year 1april t" &
    "o 31 march.  "
        Me.AnnualFBTbox.Text = "0"
        Me.AnnualFBTbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.Color.Transparent
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label98.Location = New System.Drawing.Point(665, 102)
        Me.Label98.Margin = New System.Windows.Forms.Padding(3)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(20, 21)
        Me.Label98.TabIndex = 343
        Me.Label98.Tag = ""
        Me.Label98.Text = " $"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'copydate
        '
        Me.copydate.FlatAppearance.BorderColor = System.Drawing.Color.Olive
        Me.copydate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Khaki
        Me.copydate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.copydate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.copydate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.copydate.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.copydate.Location = New System.Drawing.Point(285, 77)
        Me.copydate.Name = "copydate"
        Me.copydate.Size = New System.Drawing.Size(112, 21)
        Me.copydate.TabIndex = 342
        Me.copydate.Text = "Make Same Date >"
        Me.copydate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.copydate.UseCompatibleTextRendering = True
        Me.copydate.UseVisualStyleBackColor = True
        '
        'TaxoffsetBx
        '
        Me.TaxoffsetBx.BackColor = System.Drawing.Color.White
        Me.TaxoffsetBx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxoffsetBx.Location = New System.Drawing.Point(523, 45)
        Me.TaxoffsetBx.MaxLength = 6
        Me.TaxoffsetBx.Name = "TaxoffsetBx"
        Me.TaxoffsetBx.Size = New System.Drawing.Size(85, 22)
        Me.TaxoffsetBx.TabIndex = 1
        Me.TaxoffsetBx.Tag = "Enter  Preset Amount by ATO for Employee Tax Offset."
        Me.TaxoffsetBx.Text = "0"
        Me.TaxoffsetBx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label97.Location = New System.Drawing.Point(313, 46)
        Me.Label97.Margin = New System.Windows.Forms.Padding(3)
        Me.Label97.Name = "Label97"
        Me.Label97.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label97.Size = New System.Drawing.Size(210, 22)
        Me.Label97.TabIndex = 341
        Me.Label97.Tag = ""
        Me.Label97.Text = "ATO Tax Offset Amount [Per Pay] $"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FBTextCK
        '
        Me.FBTextCK.BackColor = System.Drawing.Color.Transparent
        Me.FBTextCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FBTextCK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FBTextCK.Location = New System.Drawing.Point(633, 130)
        Me.FBTextCK.Name = "FBTextCK"
        Me.FBTextCK.Padding = New System.Windows.Forms.Padding(6, 1, 0, 0)
        Me.FBTextCK.Size = New System.Drawing.Size(216, 22)
        Me.FBTextCK.TabIndex = 27
        Me.FBTextCK.Tag = "When ticked FBT is tax exempt"
        Me.FBTextCK.Text = "Tick if FBT is Tax Exempt.  57A"
        Me.FBTextCK.UseVisualStyleBackColor = False
        '
        'Calc2HolsCk
        '
        Me.Calc2HolsCk.AutoSize = True
        Me.Calc2HolsCk.Checked = True
        Me.Calc2HolsCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Calc2HolsCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Calc2HolsCk.Location = New System.Drawing.Point(248, 189)
        Me.Calc2HolsCk.Name = "Calc2HolsCk"
        Me.Calc2HolsCk.Size = New System.Drawing.Size(105, 17)
        Me.Calc2HolsCk.TabIndex = 14
        Me.Calc2HolsCk.Text = "Calc for Holidays"
        Me.Calc2HolsCk.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Calc2HolsCk.UseVisualStyleBackColor = True
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label93.Location = New System.Drawing.Point(361, 180)
        Me.Label93.Margin = New System.Windows.Forms.Padding(3)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(162, 21)
        Me.Label93.TabIndex = 327
        Me.Label93.Tag = ""
        Me.Label93.Text = "Standard Hourly Rate 2 $"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'std2SuperCk
        '
        Me.std2SuperCk.AutoSize = True
        Me.std2SuperCk.Checked = True
        Me.std2SuperCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.std2SuperCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.std2SuperCk.Location = New System.Drawing.Point(248, 174)
        Me.std2SuperCk.Name = "std2SuperCk"
        Me.std2SuperCk.Size = New System.Drawing.Size(111, 17)
        Me.std2SuperCk.TabIndex = 13
        Me.std2SuperCk.Text = "Calc in Super Con"
        Me.std2SuperCk.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.std2SuperCk.UseVisualStyleBackColor = True
        '
        'Calc3HolsCk
        '
        Me.Calc3HolsCk.AutoSize = True
        Me.Calc3HolsCk.Checked = True
        Me.Calc3HolsCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Calc3HolsCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Calc3HolsCk.Location = New System.Drawing.Point(248, 229)
        Me.Calc3HolsCk.Name = "Calc3HolsCk"
        Me.Calc3HolsCk.Size = New System.Drawing.Size(105, 17)
        Me.Calc3HolsCk.TabIndex = 16
        Me.Calc3HolsCk.Text = "Calc for Holidays"
        Me.Calc3HolsCk.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Calc3HolsCk.UseVisualStyleBackColor = True
        '
        'std3SuperCk
        '
        Me.std3SuperCk.AutoSize = True
        Me.std3SuperCk.Checked = True
        Me.std3SuperCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.std3SuperCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.std3SuperCk.Location = New System.Drawing.Point(248, 214)
        Me.std3SuperCk.Name = "std3SuperCk"
        Me.std3SuperCk.Size = New System.Drawing.Size(111, 17)
        Me.std3SuperCk.TabIndex = 15
        Me.std3SuperCk.Text = "Calc in Super Con"
        Me.std3SuperCk.UseVisualStyleBackColor = True
        '
        'StdName2Box
        '
        Me.StdName2Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StdName2Box.Location = New System.Drawing.Point(37, 179)
        Me.StdName2Box.MaxLength = 10
        Me.StdName2Box.Name = "StdName2Box"
        Me.StdName2Box.Size = New System.Drawing.Size(85, 22)
        Me.StdName2Box.TabIndex = 11
        Me.StdName2Box.Text = "Standard2"
        Me.StdName2Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'StdName3Box
        '
        Me.StdName3Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StdName3Box.Location = New System.Drawing.Point(37, 218)
        Me.StdName3Box.MaxLength = 10
        Me.StdName3Box.Name = "StdName3Box"
        Me.StdName3Box.Size = New System.Drawing.Size(85, 22)
        Me.StdName3Box.TabIndex = 12
        Me.StdName3Box.Text = "Standard3"
        Me.StdName3Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HourRatebox3
        '
        Me.HourRatebox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HourRatebox3.Location = New System.Drawing.Point(523, 218)
        Me.HourRatebox3.MaxLength = 8
        Me.HourRatebox3.Name = "HourRatebox3"
        Me.HourRatebox3.Size = New System.Drawing.Size(85, 22)
        Me.HourRatebox3.TabIndex = 10
        Me.HourRatebox3.Tag = "Enter per hour rate of pay."
        Me.HourRatebox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HourRatebox2
        '
        Me.HourRatebox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HourRatebox2.Location = New System.Drawing.Point(523, 178)
        Me.HourRatebox2.MaxLength = 8
        Me.HourRatebox2.Name = "HourRatebox2"
        Me.HourRatebox2.Size = New System.Drawing.Size(85, 22)
        Me.HourRatebox2.TabIndex = 8
        Me.HourRatebox2.Tag = "Enter per hour rate of pay."
        Me.HourRatebox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HoursStd2Box
        '
        Me.HoursStd2Box.BackColor = System.Drawing.Color.White
        Me.HoursStd2Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HoursStd2Box.Location = New System.Drawing.Point(200, 178)
        Me.HoursStd2Box.MaxLength = 5
        Me.HoursStd2Box.Name = "HoursStd2Box"
        Me.HoursStd2Box.Size = New System.Drawing.Size(39, 22)
        Me.HoursStd2Box.TabIndex = 7
        Me.HoursStd2Box.Tag = "Enter only if,  hours are normally part of wage. ( always worked )  Note: can be " &
    " just another Rate of pay."
        Me.HoursStd2Box.Text = " "
        Me.HoursStd2Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HoursStd3Box
        '
        Me.HoursStd3Box.BackColor = System.Drawing.Color.White
        Me.HoursStd3Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HoursStd3Box.Location = New System.Drawing.Point(200, 218)
        Me.HoursStd3Box.MaxLength = 5
        Me.HoursStd3Box.Name = "HoursStd3Box"
        Me.HoursStd3Box.Size = New System.Drawing.Size(39, 22)
        Me.HoursStd3Box.TabIndex = 9
        Me.HoursStd3Box.Tag = "Enter only if,   hours are normally part of wage. ( always worked )  Note: can be " &
    " just another Rate of pay."
        Me.HoursStd3Box.Text = " "
        Me.HoursStd3Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label90.Location = New System.Drawing.Point(62, 180)
        Me.Label90.Margin = New System.Windows.Forms.Padding(3)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(140, 21)
        Me.Label90.TabIndex = 328
        Me.Label90.Tag = ""
        Me.Label90.Text = " Wage Hrs 2"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label91.Location = New System.Drawing.Point(62, 219)
        Me.Label91.Margin = New System.Windows.Forms.Padding(3)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(140, 21)
        Me.Label91.TabIndex = 329
        Me.Label91.Tag = ""
        Me.Label91.Text = " Wage Hrs 3"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OvTName1Box
        '
        Me.OvTName1Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OvTName1Box.Location = New System.Drawing.Point(37, 282)
        Me.OvTName1Box.MaxLength = 10
        Me.OvTName1Box.Name = "OvTName1Box"
        Me.OvTName1Box.Size = New System.Drawing.Size(85, 22)
        Me.OvTName1Box.TabIndex = 17
        Me.OvTName1Box.Text = "Overtime1"
        Me.OvTName1Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'OvTName2Box
        '
        Me.OvTName2Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OvTName2Box.Location = New System.Drawing.Point(37, 313)
        Me.OvTName2Box.MaxLength = 10
        Me.OvTName2Box.Name = "OvTName2Box"
        Me.OvTName2Box.Size = New System.Drawing.Size(85, 22)
        Me.OvTName2Box.TabIndex = 21
        Me.OvTName2Box.Text = "Overtime2"
        Me.OvTName2Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rate1CalcCk
        '
        Me.rate1CalcCk.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.rate1CalcCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rate1CalcCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rate1CalcCk.Location = New System.Drawing.Point(284, 283)
        Me.rate1CalcCk.Name = "rate1CalcCk"
        Me.rate1CalcCk.Padding = New System.Windows.Forms.Padding(6, 1, 0, 0)
        Me.rate1CalcCk.Size = New System.Drawing.Size(184, 22)
        Me.rate1CalcCk.TabIndex = 7
        Me.rate1CalcCk.Tag = "When ticked the hours worked on this rate are used to calculate Holidays due."
        Me.rate1CalcCk.Text = "Calc Holidays on hours..."
        Me.rate1CalcCk.UseVisualStyleBackColor = False
        '
        'rate2CalcCk
        '
        Me.rate2CalcCk.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.rate2CalcCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rate2CalcCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rate2CalcCk.Location = New System.Drawing.Point(284, 315)
        Me.rate2CalcCk.Name = "rate2CalcCk"
        Me.rate2CalcCk.Padding = New System.Windows.Forms.Padding(6, 1, 0, 0)
        Me.rate2CalcCk.Size = New System.Drawing.Size(184, 22)
        Me.rate2CalcCk.TabIndex = 10
        Me.rate2CalcCk.Tag = "When ticked the hours worked on this rate are used to calculate Holidays due."
        Me.rate2CalcCk.Text = "Calc Holidays on hours..."
        Me.rate2CalcCk.UseVisualStyleBackColor = False
        '
        'overTimeRate2box
        '
        Me.overTimeRate2box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.overTimeRate2box.Location = New System.Drawing.Point(523, 313)
        Me.overTimeRate2box.MaxLength = 8
        Me.overTimeRate2box.Name = "overTimeRate2box"
        Me.overTimeRate2box.Size = New System.Drawing.Size(85, 22)
        Me.overTimeRate2box.TabIndex = 24
        Me.overTimeRate2box.Tag = "Enter per hour overtime rate of pay."
        Me.overTimeRate2box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'addsuperOTck
        '
        Me.addsuperOTck.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.addsuperOTck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addsuperOTck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.addsuperOTck.Location = New System.Drawing.Point(196, 340)
        Me.addsuperOTck.Name = "addsuperOTck"
        Me.addsuperOTck.Padding = New System.Windows.Forms.Padding(6, 1, 0, 0)
        Me.addsuperOTck.Size = New System.Drawing.Size(352, 22)
        Me.addsuperOTck.TabIndex = 25
        Me.addsuperOTck.Tag = "When ticked Non Normal Overtime is included in Super Con. calculation"
        Me.addsuperOTck.Text = "Tick if All Overtime is included in Super Con Calc."
        Me.addsuperOTck.UseVisualStyleBackColor = False
        '
        'rateBox
        '
        Me.rateBox.BackColor = System.Drawing.Color.White
        Me.rateBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rateBox.Location = New System.Drawing.Point(686, 212)
        Me.rateBox.MaxLength = 6
        Me.rateBox.Name = "rateBox"
        Me.rateBox.Size = New System.Drawing.Size(104, 22)
        Me.rateBox.TabIndex = 28
        Me.rateBox.Tag = "Enter the value of Vehicle Allowance Per Kilometre  or  Another type of rate.  "
        Me.rateBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'okPaymentbut
        '
        Me.okPaymentbut.BackColor = System.Drawing.Color.Transparent
        Me.okPaymentbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.okPaymentbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.okPaymentbut.FlatAppearance.BorderSize = 0
        Me.okPaymentbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Khaki
        Me.okPaymentbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.okPaymentbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okPaymentbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okPaymentbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.okPaymentbut.Image = CType(resources.GetObject("okPaymentbut.Image"), System.Drawing.Image)
        Me.okPaymentbut.Location = New System.Drawing.Point(701, 258)
        Me.okPaymentbut.Name = "okPaymentbut"
        Me.okPaymentbut.Size = New System.Drawing.Size(87, 59)
        Me.okPaymentbut.TabIndex = 30
        Me.okPaymentbut.Tag = "Click to return."
        Me.okPaymentbut.Text = "&Ok "
        Me.okPaymentbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.okPaymentbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.okPaymentbut.UseVisualStyleBackColor = False
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label76.Location = New System.Drawing.Point(314, 9)
        Me.Label76.Margin = New System.Windows.Forms.Padding(3)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(263, 25)
        Me.Label76.TabIndex = 303
        Me.Label76.Tag = ""
        Me.Label76.Text = "Wage Payment settings"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label74.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label74.Location = New System.Drawing.Point(2, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(875, 2)
        Me.Label74.TabIndex = 3
        '
        'overTimeRate1box
        '
        Me.overTimeRate1box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.overTimeRate1box.Location = New System.Drawing.Point(523, 281)
        Me.overTimeRate1box.MaxLength = 8
        Me.overTimeRate1box.Name = "overTimeRate1box"
        Me.overTimeRate1box.Size = New System.Drawing.Size(85, 22)
        Me.overTimeRate1box.TabIndex = 20
        Me.overTimeRate1box.Tag = "Enter per hour overtime rate of pay."
        Me.overTimeRate1box.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label73.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label73.Location = New System.Drawing.Point(0, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(2, 393)
        Me.Label73.TabIndex = 2
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label72.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label72.Location = New System.Drawing.Point(0, 393)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(877, 2)
        Me.Label72.TabIndex = 1
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label71.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label71.Location = New System.Drawing.Point(877, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(2, 395)
        Me.Label71.TabIndex = 0
        '
        'wageCombo
        '
        Me.wageCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.wageCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wageCombo.FormattingEnabled = True
        Me.wageCombo.Items.AddRange(New Object() {"0 =Not Employed", "1 =Weekly ", "2 =Fortnightly", "3 =Four Weekly", "4 =Monthly "})
        Me.wageCombo.Location = New System.Drawing.Point(154, 42)
        Me.wageCombo.Name = "wageCombo"
        Me.wageCombo.Size = New System.Drawing.Size(136, 24)
        Me.wageCombo.TabIndex = 0
        Me.wageCombo.Tag = "Select when wage is to be paid."
        '
        'yeartotbox
        '
        Me.yeartotbox.BackColor = System.Drawing.Color.Transparent
        Me.yeartotbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yeartotbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.yeartotbox.Location = New System.Drawing.Point(661, 355)
        Me.yeartotbox.Margin = New System.Windows.Forms.Padding(3)
        Me.yeartotbox.Name = "yeartotbox"
        Me.yeartotbox.Size = New System.Drawing.Size(194, 22)
        Me.yeartotbox.TabIndex = 294
        Me.yeartotbox.Tag = ""
        Me.yeartotbox.Text = "Year Total $ = 0.00                       "
        Me.yeartotbox.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(629, 330)
        Me.Label30.Margin = New System.Windows.Forms.Padding(3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(120, 22)
        Me.Label30.TabIndex = 106
        Me.Label30.Tag = ""
        Me.Label30.Text = "Wage Total $"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LastPayDatebox
        '
        Me.LastPayDatebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastPayDatebox.CalendarFont = New System.Drawing.Font("Arial", 8.25!)
        Me.LastPayDatebox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.LastPayDatebox.Location = New System.Drawing.Point(164, 76)
        Me.LastPayDatebox.Name = "LastPayDatebox"
        Me.LastPayDatebox.Size = New System.Drawing.Size(110, 22)
        Me.LastPayDatebox.TabIndex = 2
        Me.LastPayDatebox.Tag = "Date of last Pay. ****** Should not be changed unless you need to redo a pay ***" &
    "***"
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(39, 43)
        Me.Label48.Margin = New System.Windows.Forms.Padding(3)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(114, 25)
        Me.Label48.TabIndex = 256
        Me.Label48.Tag = ""
        Me.Label48.Text = "STD. Pay Period"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(241, 313)
        Me.Label33.Margin = New System.Windows.Forms.Padding(3)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(58, 21)
        Me.Label33.TabIndex = 23
        Me.Label33.Tag = ""
        Me.Label33.Text = "Hrs ... "
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HourRatebox1
        '
        Me.HourRatebox1.BackColor = System.Drawing.Color.White
        Me.HourRatebox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HourRatebox1.Location = New System.Drawing.Point(523, 139)
        Me.HourRatebox1.MaxLength = 10
        Me.HourRatebox1.Name = "HourRatebox1"
        Me.HourRatebox1.Size = New System.Drawing.Size(85, 22)
        Me.HourRatebox1.TabIndex = 6
        Me.HourRatebox1.Tag = "Enter per hour rate of pay."
        Me.HourRatebox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'weekTotBox
        '
        Me.weekTotBox.BackColor = System.Drawing.Color.White
        Me.weekTotBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.weekTotBox.Location = New System.Drawing.Point(751, 330)
        Me.weekTotBox.MaxLength = 10
        Me.weekTotBox.Name = "weekTotBox"
        Me.weekTotBox.Size = New System.Drawing.Size(85, 22)
        Me.weekTotBox.TabIndex = 29
        Me.weekTotBox.Tag = "Enter only if you need to calc hourly rate,  "
        Me.weekTotBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'HoursStd1Box
        '
        Me.HoursStd1Box.BackColor = System.Drawing.Color.White
        Me.HoursStd1Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HoursStd1Box.Location = New System.Drawing.Point(200, 140)
        Me.HoursStd1Box.MaxLength = 5
        Me.HoursStd1Box.Name = "HoursStd1Box"
        Me.HoursStd1Box.Size = New System.Drawing.Size(39, 22)
        Me.HoursStd1Box.TabIndex = 5
        Me.HoursStd1Box.Tag = resources.GetString("HoursStd1Box.Tag")
        Me.HoursStd1Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HourOvT1Box
        '
        Me.HourOvT1Box.BackColor = System.Drawing.Color.White
        Me.HourOvT1Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HourOvT1Box.Location = New System.Drawing.Point(200, 281)
        Me.HourOvT1Box.MaxLength = 5
        Me.HourOvT1Box.Name = "HourOvT1Box"
        Me.HourOvT1Box.Size = New System.Drawing.Size(39, 22)
        Me.HourOvT1Box.TabIndex = 18
        Me.HourOvT1Box.Tag = "Enter only if,  hours are normally part of wage. ( always worked )  Note:  Overtim" &
    "e only."
        Me.HourOvT1Box.Text = " "
        Me.HourOvT1Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HourOvT2Box
        '
        Me.HourOvT2Box.BackColor = System.Drawing.Color.White
        Me.HourOvT2Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HourOvT2Box.Location = New System.Drawing.Point(200, 313)
        Me.HourOvT2Box.MaxLength = 5
        Me.HourOvT2Box.Name = "HourOvT2Box"
        Me.HourOvT2Box.Size = New System.Drawing.Size(39, 22)
        Me.HourOvT2Box.TabIndex = 22
        Me.HourOvT2Box.Tag = "Enter only if,   hours are normally part of wage. ( always worked )  Note:  Overti" &
    "me only."
        Me.HourOvT2Box.Text = " "
        Me.HourOvT2Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PaidToDate
        '
        Me.PaidToDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaidToDate.CalendarFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PaidToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.PaidToDate.Location = New System.Drawing.Point(498, 76)
        Me.PaidToDate.Name = "PaidToDate"
        Me.PaidToDate.Size = New System.Drawing.Size(110, 22)
        Me.PaidToDate.TabIndex = 3
        Me.PaidToDate.Tag = "Date Paid up to. ****** Should not be changed unless you need to redo a pay *****" &
    "*"
        '
        'HPDayBox
        '
        Me.HPDayBox.BackColor = System.Drawing.Color.White
        Me.HPDayBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HPDayBox.Location = New System.Drawing.Point(200, 108)
        Me.HPDayBox.MaxLength = 4
        Me.HPDayBox.Name = "HPDayBox"
        Me.HPDayBox.Size = New System.Drawing.Size(39, 22)
        Me.HPDayBox.TabIndex = 4
        Me.HPDayBox.Tag = "Enter standard 'Award' hour per day ' MUST BE SET'  Eg.  8 hrs with paid RDO /   " &
    "7.6 hrs  with unpaid OR no RDO."
        Me.HPDayBox.Text = " "
        Me.HPDayBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(241, 283)
        Me.Label32.Margin = New System.Windows.Forms.Padding(3)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(58, 21)
        Me.Label32.TabIndex = 19
        Me.Label32.Tag = ""
        Me.Label32.Text = "Hrs ..."
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label70.Location = New System.Drawing.Point(241, 139)
        Me.Label70.Margin = New System.Windows.Forms.Padding(3)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(121, 22)
        Me.Label70.TabIndex = 300
        Me.Label70.Tag = ""
        Me.Label70.Text = "Hrs ............................."
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(358, 140)
        Me.Label18.Margin = New System.Windows.Forms.Padding(3)
        Me.Label18.Name = "Label18"
        Me.Label18.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label18.Size = New System.Drawing.Size(165, 22)
        Me.Label18.TabIndex = 33
        Me.Label18.Tag = ""
        Me.Label18.Text = "Standard Hourly Rate 1 $"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(34, 76)
        Me.Label20.Margin = New System.Windows.Forms.Padding(3)
        Me.Label20.Name = "Label20"
        Me.Label20.Padding = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.Label20.Size = New System.Drawing.Size(131, 21)
        Me.Label20.TabIndex = 37
        Me.Label20.Text = "Last Paid Run Date"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(37, 140)
        Me.Label16.Margin = New System.Windows.Forms.Padding(3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(160, 22)
        Me.Label16.TabIndex = 82
        Me.Label16.Tag = ""
        Me.Label16.Text = "Standard Wage Hours 1"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label80.Location = New System.Drawing.Point(62, 283)
        Me.Label80.Margin = New System.Windows.Forms.Padding(3)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(140, 21)
        Me.Label80.TabIndex = 306
        Me.Label80.Tag = ""
        Me.Label80.Text = "Overtime 1"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label81.Location = New System.Drawing.Point(78, 264)
        Me.Label81.Margin = New System.Windows.Forms.Padding(3)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(514, 19)
        Me.Label81.TabIndex = 307
        Me.Label81.Tag = ""
        Me.Label81.Text = "Do not fill out Overtime HOURS Per Wage unless always worked as it will be added " &
    "to the Super con % calc. "
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label83.Location = New System.Drawing.Point(790, 101)
        Me.Label83.Margin = New System.Windows.Forms.Padding(3)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(27, 21)
        Me.Label83.TabIndex = 310
        Me.Label83.Tag = ""
        Me.Label83.Text = ".00"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label69.Location = New System.Drawing.Point(624, 22)
        Me.Label69.Margin = New System.Windows.Forms.Padding(3)
        Me.Label69.Name = "Label69"
        Me.Label69.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.Label69.Size = New System.Drawing.Size(233, 139)
        Me.Label69.TabIndex = 298
        Me.Label69.Text = "Other Reportable Fringe Benefits. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Note: Wages FBT and this amount" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "wi" &
    "ll both be added together" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Enter Value less grossing up)"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label86.Location = New System.Drawing.Point(62, 314)
        Me.Label86.Margin = New System.Windows.Forms.Padding(3)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(140, 21)
        Me.Label86.TabIndex = 314
        Me.Label86.Tag = ""
        Me.Label86.Text = "Overtime 2"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label87.Location = New System.Drawing.Point(457, 315)
        Me.Label87.Margin = New System.Windows.Forms.Padding(3)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(67, 21)
        Me.Label87.TabIndex = 316
        Me.Label87.Tag = ""
        Me.Label87.Text = "Rate 2 $"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label75.Location = New System.Drawing.Point(453, 283)
        Me.Label75.Margin = New System.Windows.Forms.Padding(3)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(70, 21)
        Me.Label75.TabIndex = 302
        Me.Label75.Tag = ""
        Me.Label75.Text = "Rate 1 $"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Label84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label84.Location = New System.Drawing.Point(25, 261)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(598, 106)
        Me.Label84.TabIndex = 333
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label94.Location = New System.Drawing.Point(665, 212)
        Me.Label94.Margin = New System.Windows.Forms.Padding(3)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(20, 21)
        Me.Label94.TabIndex = 334
        Me.Label94.Tag = ""
        Me.Label94.Text = " $"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label82.Location = New System.Drawing.Point(622, 170)
        Me.Label82.Margin = New System.Windows.Forms.Padding(3)
        Me.Label82.Name = "Label82"
        Me.Label82.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.Label82.Size = New System.Drawing.Size(235, 78)
        Me.Label82.TabIndex = 309
        Me.Label82.Text = " Vehicle Allowance Per Kilometre or Other type rate."
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label92.Location = New System.Drawing.Point(364, 220)
        Me.Label92.Margin = New System.Windows.Forms.Padding(3)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(160, 21)
        Me.Label92.TabIndex = 330
        Me.Label92.Tag = ""
        Me.Label92.Text = "Standard Hourly Rate 3 $"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label79.Location = New System.Drawing.Point(240, 111)
        Me.Label79.Margin = New System.Windows.Forms.Padding(3)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(373, 15)
        Me.Label79.TabIndex = 305
        Me.Label79.Tag = ""
        Me.Label79.Text = "Used to work out Holidays , Sick leave, LSL and RDO entitlements.  "
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label59.Location = New System.Drawing.Point(41, 110)
        Me.Label59.Margin = New System.Windows.Forms.Padding(3)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(150, 16)
        Me.Label59.TabIndex = 279
        Me.Label59.Tag = ""
        Me.Label59.Text = "[ Award ] Hours Per Day"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label58.Location = New System.Drawing.Point(381, 76)
        Me.Label58.Margin = New System.Windows.Forms.Padding(3)
        Me.Label58.Name = "Label58"
        Me.Label58.Padding = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.Label58.Size = New System.Drawing.Size(115, 21)
        Me.Label58.TabIndex = 277
        Me.Label58.Text = "Paid To Date"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'childrenBox
        '
        Me.childrenBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.childrenBox.BackColor = System.Drawing.Color.White
        Me.childrenBox.Enabled = False
        Me.childrenBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.childrenBox.Location = New System.Drawing.Point(7, 72)
        Me.childrenBox.MaxLength = 2
        Me.childrenBox.Name = "childrenBox"
        Me.childrenBox.Size = New System.Drawing.Size(33, 22)
        Me.childrenBox.TabIndex = 2
        Me.childrenBox.Tag = "Enter the number of dependent children to clam variation."
        Me.childrenBox.Text = "0"
        Me.childrenBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(19, 14)
        Me.Label25.Margin = New System.Windows.Forms.Padding(3)
        Me.Label25.Name = "Label25"
        Me.Label25.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label25.Size = New System.Drawing.Size(303, 66)
        Me.Label25.TabIndex = 62
        Me.Label25.Tag = ""
        Me.Label25.Text = "MEDICARE LEVY VARIATION" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "To claim this a' Medicare declaration form'" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " m" &
    "ust be receved from the employee."
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Enabled = False
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(42, 72)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(157, 22)
        Me.Label4.TabIndex = 64
        Me.Label4.Tag = ""
        Me.Label4.Text = "No. of Children to Claim "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'topPanel
        '
        Me.topPanel.BackColor = System.Drawing.Color.Gray
        Me.topPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.topPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topPanel.Controls.Add(Me.AdjTabBut)
        Me.topPanel.Controls.Add(Me.empTabBut)
        Me.topPanel.Controls.Add(Me.topbutpanel)
        Me.topPanel.Controls.Add(Me.topLabel)
        Me.topPanel.Controls.Add(Me.Label67)
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.ForeColor = System.Drawing.Color.Indigo
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(894, 43)
        Me.topPanel.TabIndex = 61
        '
        'AdjTabBut
        '
        Me.AdjTabBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.AdjTabBut.BackgroundImage = CType(resources.GetObject("AdjTabBut.BackgroundImage"), System.Drawing.Image)
        Me.AdjTabBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.AdjTabBut.FlatAppearance.BorderSize = 0
        Me.AdjTabBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AdjTabBut.Location = New System.Drawing.Point(111, 4)
        Me.AdjTabBut.Name = "AdjTabBut"
        Me.AdjTabBut.Size = New System.Drawing.Size(111, 43)
        Me.AdjTabBut.TabIndex = 82
        Me.AdjTabBut.UseVisualStyleBackColor = False
        '
        'empTabBut
        '
        Me.empTabBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.empTabBut.BackgroundImage = CType(resources.GetObject("empTabBut.BackgroundImage"), System.Drawing.Image)
        Me.empTabBut.FlatAppearance.BorderSize = 0
        Me.empTabBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.empTabBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.empTabBut.Location = New System.Drawing.Point(3, 4)
        Me.empTabBut.Name = "empTabBut"
        Me.empTabBut.Size = New System.Drawing.Size(104, 43)
        Me.empTabBut.TabIndex = 81
        Me.empTabBut.UseVisualStyleBackColor = False
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.Silver
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(767, 7)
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
        Me.topLabel.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.topLabel.ForeColor = System.Drawing.Color.Indigo
        Me.topLabel.Location = New System.Drawing.Point(270, 0)
        Me.topLabel.Name = "topLabel"
        Me.topLabel.Size = New System.Drawing.Size(342, 42)
        Me.topLabel.TabIndex = 6
        Me.topLabel.Text = "New Record"
        Me.topLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Indigo
    End Sub

End Class
