Partial Class employForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(employForm))
        Me.payPanel.Controls.Add(Me.PayBut)
        Me.payPanel.Controls.Add(Me.delTagBut)
        Me.payPanel.Controls.Add(Me.LSLdueBox)
        Me.payPanel.Controls.Add(Me.Label11)
        Me.payPanel.Controls.Add(Me.LSLbox)
        Me.payPanel.Controls.Add(Me.workdaysBox)
        Me.payPanel.Controls.Add(Me.Label10)
        Me.payPanel.Controls.Add(Me.lastPaidToBox)
        Me.payPanel.Controls.Add(Me.PaidToDateBox)
        Me.payPanel.Controls.Add(Me.ViewPrintBut)
        Me.payPanel.Controls.Add(Me.exitPayListBut)
        Me.payPanel.Controls.Add(Me.Button4)
        Me.payPanel.Controls.Add(Me.Button2)
        Me.payPanel.Controls.Add(Me.TagToPayBut)
        Me.payPanel.Controls.Add(Me.daysBox)
        Me.payPanel.Controls.Add(Me.sickDueBox)
        Me.payPanel.Controls.Add(Me.Label35)
        Me.payPanel.Controls.Add(Me.holiDueBox)
        Me.payPanel.Controls.Add(Me.Label34)
        Me.payPanel.Controls.Add(Me.RunHoursOvT2Box)
        Me.payPanel.Controls.Add(Me.RunHoursOvT1Box)
        Me.payPanel.Controls.Add(Me.RunHoursStd1Box)
        Me.payPanel.Controls.Add(Me.payTotBox)
        Me.payPanel.Controls.Add(Me.holiBox)
        Me.payPanel.Controls.Add(Me.Surnamebox)
        Me.payPanel.Controls.Add(Me.Sickbox)
        Me.payPanel.Controls.Add(Me.Label1)
        Me.payPanel.Controls.Add(Me.Label47)
        Me.payPanel.Controls.Add(Me.dateLabel)
        Me.payPanel.Controls.Add(Me.Label8)
        Me.payPanel.Controls.Add(Me.Label30)
        Me.payPanel.Controls.Add(Me.Label15)
        Me.payPanel.Controls.Add(Me.Label28)
        Me.payPanel.Controls.Add(Me.Label12)
        Me.payPanel.Controls.Add(Me.OvT2Label)
        Me.payPanel.Controls.Add(Me.OvT1Label)
        Me.payPanel.Controls.Add(Me.salaryCk)
        Me.payPanel.Controls.Add(Me.Label56)
        Me.payPanel.Controls.Add(Me.Label57)
        Me.payPanel.Controls.Add(Me.Label37)
        Me.payPanel.Controls.Add(Me.Label31)
        Me.payPanel.Controls.Add(Me.Label27)
        Me.payPanel.Controls.Add(Me.Label9)
        Me.payPanel.Controls.Add(Me.Label114)
        Me.payPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.payPanel.Location = New System.Drawing.Point(0, 477)
        Me.payPanel.Name = "payPanel"
        Me.payPanel.Size = New System.Drawing.Size(1008, 175)
        Me.payPanel.TabIndex = 0
        Me.payPanel.Visible = False
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.LightGreen
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(370, 37)
        Me.Label25.Name = "Label25"
        Me.Label25.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Label25.Size = New System.Drawing.Size(124, 51)
        Me.Label25.TabIndex = 321
        Me.Label25.Text = "Note: RDO, Holidays and Sick hours must be included in Standard hours and in boxe" & _
            "s. -->"
        Me.Label25.UseCompatibleTextRendering = True
        '
        'rdodaysBox
        '
        Me.rdodaysBox.BackColor = System.Drawing.Color.White
        Me.rdodaysBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdodaysBox.Location = New System.Drawing.Point(636, 48)
        Me.rdodaysBox.MaxLength = 5
        Me.rdodaysBox.Name = "rdodaysBox"
        Me.rdodaysBox.Size = New System.Drawing.Size(39, 22)
        Me.rdodaysBox.TabIndex = 319
        Me.rdodaysBox.Tag = "Enter  the number of RDO Days"
        Me.rdodaysBox.Text = " "
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(550, 8)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(18, 20)
        Me.Label55.TabIndex = 316
        Me.Label55.Text = "="
        '
        'RunStdHoursTotBox
        '
        Me.RunStdHoursTotBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.RunStdHoursTotBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RunStdHoursTotBox.Location = New System.Drawing.Point(568, 6)
        Me.RunStdHoursTotBox.MaxLength = 5
        Me.RunStdHoursTotBox.Name = "RunStdHoursTotBox"
        Me.RunStdHoursTotBox.ReadOnly = True
        Me.RunStdHoursTotBox.Size = New System.Drawing.Size(54, 22)
        Me.RunStdHoursTotBox.TabIndex = 315
        Me.RunStdHoursTotBox.TabStop = False
        Me.RunStdHoursTotBox.Tag = "Total Hours  for all Rates  Normally worked , Sick , Holidays , RDO , LSL"
        Me.RunStdHoursTotBox.Text = " 0"
        Me.RunStdHoursTotBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RunHoursStd3Box
        '
        Me.RunHoursStd3Box.BackColor = System.Drawing.Color.White
        Me.RunHoursStd3Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RunHoursStd3Box.Location = New System.Drawing.Point(493, 6)
        Me.RunHoursStd3Box.MaxLength = 5
        Me.RunHoursStd3Box.Name = "RunHoursStd3Box"
        Me.RunHoursStd3Box.Size = New System.Drawing.Size(50, 22)
        Me.RunHoursStd3Box.TabIndex = 2
        Me.RunHoursStd3Box.Tag = "Enter Total Hours  Worked on this rate."
        Me.RunHoursStd3Box.Text = " 0"
        Me.RunHoursStd3Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Std3Label
        '
        Me.Std3Label.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Std3Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Std3Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Std3Label.Location = New System.Drawing.Point(377, 7)
        Me.Std3Label.Margin = New System.Windows.Forms.Padding(3)
        Me.Std3Label.Name = "Std3Label"
        Me.Std3Label.Size = New System.Drawing.Size(114, 21)
        Me.Std3Label.TabIndex = 314
        Me.Std3Label.Tag = ""
        Me.Std3Label.Text = "Standard3 Hours"
        Me.Std3Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RunHoursStd2Box
        '
        Me.RunHoursStd2Box.BackColor = System.Drawing.Color.White
        Me.RunHoursStd2Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RunHoursStd2Box.Location = New System.Drawing.Point(309, 6)
        Me.RunHoursStd2Box.MaxLength = 5
        Me.RunHoursStd2Box.Name = "RunHoursStd2Box"
        Me.RunHoursStd2Box.Size = New System.Drawing.Size(50, 22)
        Me.RunHoursStd2Box.TabIndex = 1
        Me.RunHoursStd2Box.Tag = "Enter Total Hours  Worked on this rate."
        Me.RunHoursStd2Box.Text = " 0"
        Me.RunHoursStd2Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'std2Label
        '
        Me.std2Label.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.std2Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.std2Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.std2Label.Location = New System.Drawing.Point(196, 7)
        Me.std2Label.Margin = New System.Windows.Forms.Padding(3)
        Me.std2Label.Name = "std2Label"
        Me.std2Label.Size = New System.Drawing.Size(125, 21)
        Me.std2Label.TabIndex = 312
        Me.std2Label.Tag = ""
        Me.std2Label.Text = "Standard2 Hours"
        Me.std2Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lslhoursBox
        '
        Me.lslhoursBox.BackColor = System.Drawing.Color.White
        Me.lslhoursBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lslhoursBox.Location = New System.Drawing.Point(569, 135)
        Me.lslhoursBox.MaxLength = 6
        Me.lslhoursBox.Name = "lslhoursBox"
        Me.lslhoursBox.Size = New System.Drawing.Size(54, 22)
        Me.lslhoursBox.TabIndex = 10
        Me.lslhoursBox.Tag = "Enter the number of LSL Hours.  NOTE: include Hours in standard hours Pay' above."
        Me.lslhoursBox.Text = " "
        Me.lslhoursBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SickHoursBox
        '
        Me.SickHoursBox.BackColor = System.Drawing.Color.White
        Me.SickHoursBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SickHoursBox.Location = New System.Drawing.Point(569, 106)
        Me.SickHoursBox.MaxLength = 6
        Me.SickHoursBox.Name = "SickHoursBox"
        Me.SickHoursBox.Size = New System.Drawing.Size(54, 22)
        Me.SickHoursBox.TabIndex = 8
        Me.SickHoursBox.Tag = "Enter the number of Sick Hours.  NOTE: include Hours in standard hours Pay' above. " & _
            ""
        Me.SickHoursBox.Text = " "
        Me.SickHoursBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HoliHoursBox
        '
        Me.HoliHoursBox.BackColor = System.Drawing.Color.White
        Me.HoliHoursBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HoliHoursBox.Location = New System.Drawing.Point(569, 77)
        Me.HoliHoursBox.MaxLength = 6
        Me.HoliHoursBox.Name = "HoliHoursBox"
        Me.HoliHoursBox.Size = New System.Drawing.Size(54, 22)
        Me.HoliHoursBox.TabIndex = 6
        Me.HoliHoursBox.Tag = "Enter the number of Holiday Hours.  NOTE: include Hours in standard hours Pay' ab" & _
            "ove."
        Me.HoliHoursBox.Text = " "
        Me.HoliHoursBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RdoDueBox
        '
        Me.RdoDueBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.RdoDueBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RdoDueBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdoDueBox.Location = New System.Drawing.Point(725, 52)
        Me.RdoDueBox.MaxLength = 3
        Me.RdoDueBox.Name = "RdoDueBox"
        Me.RdoDueBox.ReadOnly = True
        Me.RdoDueBox.Size = New System.Drawing.Size(55, 15)
        Me.RdoDueBox.TabIndex = 301
        Me.RdoDueBox.Tag = "Enter Holidays due to employee. "
        Me.RdoDueBox.Text = " 0"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(683, 48)
        Me.Label21.Margin = New System.Windows.Forms.Padding(3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(47, 22)
        Me.Label21.TabIndex = 303
        Me.Label21.Tag = ""
        Me.Label21.Text = "Hours "
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoBox
        '
        Me.rdoBox.BackColor = System.Drawing.Color.White
        Me.rdoBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBox.Location = New System.Drawing.Point(569, 48)
        Me.rdoBox.MaxLength = 5
        Me.rdoBox.Name = "rdoBox"
        Me.rdoBox.Size = New System.Drawing.Size(54, 22)
        Me.rdoBox.TabIndex = 5
        Me.rdoBox.Tag = "Enter the number of RDO Hours.  NOTE: include Hours in standard hours Pay' above."
        Me.rdoBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(523, 48)
        Me.Label23.Margin = New System.Windows.Forms.Padding(3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(50, 22)
        Me.Label23.TabIndex = 302
        Me.Label23.Tag = ""
        Me.Label23.Text = "RDOs "
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calcBut
        '
        Me.calcBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calcBut.Location = New System.Drawing.Point(623, 5)
        Me.calcBut.Name = "calcBut"
        Me.calcBut.Size = New System.Drawing.Size(30, 25)
        Me.calcBut.TabIndex = 299
        Me.calcBut.Text = "C"
        Me.calcBut.UseCompatibleTextRendering = True
        Me.calcBut.UseVisualStyleBackColor = True
        '
        'PayBut
        '
        Me.PayBut.BackColor = System.Drawing.Color.Transparent
        Me.PayBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PayBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.PayBut.FlatAppearance.BorderSize = 0
        Me.PayBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.PayBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.PayBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PayBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PayBut.Image = CType(resources.GetObject("PayBut.Image"), System.Drawing.Image)
        Me.PayBut.Location = New System.Drawing.Point(73, 96)
        Me.PayBut.Name = "PayBut"
        Me.PayBut.Size = New System.Drawing.Size(64, 73)
        Me.PayBut.TabIndex = 17
        Me.PayBut.Tag = "Click to Commit the Pay Run and view Totals."
        Me.PayBut.Text = "Pay Tagged "
        Me.PayBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PayBut.UseCompatibleTextRendering = True
        Me.PayBut.UseVisualStyleBackColor = False
        '
        'delTagBut
        '
        Me.delTagBut.BackColor = System.Drawing.Color.Transparent
        Me.delTagBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.delTagBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.delTagBut.FlatAppearance.BorderSize = 0
        Me.delTagBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.delTagBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.delTagBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.delTagBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delTagBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.delTagBut.Image = CType(resources.GetObject("delTagBut.Image"), System.Drawing.Image)
        Me.delTagBut.Location = New System.Drawing.Point(343, 96)
        Me.delTagBut.Name = "delTagBut"
        Me.delTagBut.Size = New System.Drawing.Size(60, 73)
        Me.delTagBut.TabIndex = 13
        Me.delTagBut.Tag = "Click to Un-Tag from Pay Run."
        Me.delTagBut.Text = "&Un-Tag To Pay"
        Me.delTagBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.delTagBut.UseVisualStyleBackColor = False
        '
        'LSLdueBox
        '
        Me.LSLdueBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.LSLdueBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LSLdueBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LSLdueBox.Location = New System.Drawing.Point(725, 139)
        Me.LSLdueBox.MaxLength = 3
        Me.LSLdueBox.Name = "LSLdueBox"
        Me.LSLdueBox.ReadOnly = True
        Me.LSLdueBox.Size = New System.Drawing.Size(55, 15)
        Me.LSLdueBox.TabIndex = 293
        Me.LSLdueBox.Tag = "Holidays due to employee. "
        Me.LSLdueBox.Text = " 0"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(687, 134)
        Me.Label11.Margin = New System.Windows.Forms.Padding(3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 22)
        Me.Label11.TabIndex = 295
        Me.Label11.Tag = ""
        Me.Label11.Text = "Days"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LSLbox
        '
        Me.LSLbox.BackColor = System.Drawing.Color.White
        Me.LSLbox.Enabled = False
        Me.LSLbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LSLbox.Location = New System.Drawing.Point(636, 135)
        Me.LSLbox.MaxLength = 5
        Me.LSLbox.Name = "LSLbox"
        Me.LSLbox.Size = New System.Drawing.Size(39, 22)
        Me.LSLbox.TabIndex = 11
        Me.LSLbox.Tag = "Enter  the number of long service leave days"
        Me.LSLbox.Text = " "
        '
        'workdaysBox
        '
        Me.workdaysBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.workdaysBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.workdaysBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.workdaysBox.Location = New System.Drawing.Point(953, 137)
        Me.workdaysBox.MaxLength = 2
        Me.workdaysBox.Name = "workdaysBox"
        Me.workdaysBox.ReadOnly = True
        Me.workdaysBox.Size = New System.Drawing.Size(42, 15)
        Me.workdaysBox.TabIndex = 289
        Me.workdaysBox.Tag = "If 'Red' the 'Payrun date' or the 'Last paid to date'  may be set wrong! "
        Me.workdaysBox.Text = " 0"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(813, 134)
        Me.Label10.Margin = New System.Windows.Forms.Padding(3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(163, 22)
        Me.Label10.TabIndex = 290
        Me.Label10.Tag = ""
        Me.Label10.Text = "Work Days Since Last"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lastPaidToBox
        '
        Me.lastPaidToBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.lastPaidToBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lastPaidToBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastPaidToBox.Location = New System.Drawing.Point(885, 51)
        Me.lastPaidToBox.MaxLength = 3
        Me.lastPaidToBox.Name = "lastPaidToBox"
        Me.lastPaidToBox.ReadOnly = True
        Me.lastPaidToBox.Size = New System.Drawing.Size(110, 15)
        Me.lastPaidToBox.TabIndex = 287
        Me.lastPaidToBox.Tag = "Date last paid to.  To over ride date just enter' Hour this pay' "
        Me.lastPaidToBox.Text = " 0"
        '
        'PaidToDateBox
        '
        Me.PaidToDateBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaidToDateBox.CalendarFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PaidToDateBox.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.PaidToDateBox.Location = New System.Drawing.Point(885, 76)
        Me.PaidToDateBox.Name = "PaidToDateBox"
        Me.PaidToDateBox.Size = New System.Drawing.Size(110, 22)
        Me.PaidToDateBox.TabIndex = 3
        Me.PaidToDateBox.Tag = "This date should be the same as the pay ran date and only change if forward payin" & _
            "g. "
        '
        'ViewPrintBut
        '
        Me.ViewPrintBut.BackColor = System.Drawing.Color.Transparent
        Me.ViewPrintBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ViewPrintBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.ViewPrintBut.FlatAppearance.BorderSize = 0
        Me.ViewPrintBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.ViewPrintBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.ViewPrintBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ViewPrintBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ViewPrintBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ViewPrintBut.Image = CType(resources.GetObject("ViewPrintBut.Image"), System.Drawing.Image)
        Me.ViewPrintBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ViewPrintBut.Location = New System.Drawing.Point(272, 96)
        Me.ViewPrintBut.Name = "ViewPrintBut"
        Me.ViewPrintBut.Size = New System.Drawing.Size(66, 73)
        Me.ViewPrintBut.TabIndex = 14
        Me.ViewPrintBut.Tag = "Click to View and Print Pay Slip."
        Me.ViewPrintBut.Text = "View Pay Details"
        Me.ViewPrintBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ViewPrintBut.UseCompatibleTextRendering = True
        Me.ViewPrintBut.UseVisualStyleBackColor = False
        '
        'exitPayListBut
        '
        Me.exitPayListBut.BackColor = System.Drawing.Color.Transparent
        Me.exitPayListBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitPayListBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.exitPayListBut.FlatAppearance.BorderSize = 0
        Me.exitPayListBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.exitPayListBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.exitPayListBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitPayListBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitPayListBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitPayListBut.Image = My.Resources.Resources._EXIT
        Me.exitPayListBut.Location = New System.Drawing.Point(8, 96)
        Me.exitPayListBut.Name = "exitPayListBut"
        Me.exitPayListBut.Size = New System.Drawing.Size(60, 73)
        Me.exitPayListBut.TabIndex = 18
        Me.exitPayListBut.Tag = "Click to Exit Payrun and save"
        Me.exitPayListBut.Text = "E&xit"
        Me.exitPayListBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitPayListBut.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(142, 96)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(60, 73)
        Me.Button4.TabIndex = 16
        Me.Button4.Tag = "Click to find Employees."
        Me.Button4.Text = "&Find "
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button4.UseCompatibleTextRendering = True
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(207, 96)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(60, 73)
        Me.Button2.TabIndex = 15
        Me.Button2.Tag = "Click to Edit Employee."
        Me.Button2.Text = "Change Details "
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'TagToPayBut
        '
        Me.TagToPayBut.BackColor = System.Drawing.Color.Transparent
        Me.TagToPayBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TagToPayBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.TagToPayBut.FlatAppearance.BorderSize = 0
        Me.TagToPayBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.TagToPayBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.TagToPayBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TagToPayBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TagToPayBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TagToPayBut.Image = CType(resources.GetObject("TagToPayBut.Image"), System.Drawing.Image)
        Me.TagToPayBut.Location = New System.Drawing.Point(411, 96)
        Me.TagToPayBut.Name = "TagToPayBut"
        Me.TagToPayBut.Size = New System.Drawing.Size(78, 73)
        Me.TagToPayBut.TabIndex = 12
        Me.TagToPayBut.Tag = "Click to Tag or Retag Employee to the current Pay Run."
        Me.TagToPayBut.Text = "Save && Tag To Pay "
        Me.TagToPayBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TagToPayBut.UseCompatibleTextRendering = True
        Me.TagToPayBut.UseVisualStyleBackColor = False
        '
        'daysBox
        '
        Me.daysBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.daysBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.daysBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.daysBox.Location = New System.Drawing.Point(953, 108)
        Me.daysBox.MaxLength = 2
        Me.daysBox.Name = "daysBox"
        Me.daysBox.ReadOnly = True
        Me.daysBox.Size = New System.Drawing.Size(42, 15)
        Me.daysBox.TabIndex = 265
        Me.daysBox.Tag = "If 'Red' the 'Payrun date' or the 'Last paid to date'  may be set wrong!  "
        Me.daysBox.Text = " 0"
        '
        'sickDueBox
        '
        Me.sickDueBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.sickDueBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.sickDueBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sickDueBox.Location = New System.Drawing.Point(725, 110)
        Me.sickDueBox.MaxLength = 3
        Me.sickDueBox.Name = "sickDueBox"
        Me.sickDueBox.ReadOnly = True
        Me.sickDueBox.Size = New System.Drawing.Size(55, 15)
        Me.sickDueBox.TabIndex = 267
        Me.sickDueBox.Tag = "Sick days due to employee. "
        Me.sickDueBox.Text = " 0"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(687, 106)
        Me.Label35.Margin = New System.Windows.Forms.Padding(3)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(54, 22)
        Me.Label35.TabIndex = 276
        Me.Label35.Tag = ""
        Me.Label35.Text = "Days"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'holiDueBox
        '
        Me.holiDueBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.holiDueBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.holiDueBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.holiDueBox.Location = New System.Drawing.Point(725, 81)
        Me.holiDueBox.MaxLength = 3
        Me.holiDueBox.Name = "holiDueBox"
        Me.holiDueBox.ReadOnly = True
        Me.holiDueBox.Size = New System.Drawing.Size(55, 15)
        Me.holiDueBox.TabIndex = 264
        Me.holiDueBox.Tag = " Holidays due to employee. "
        Me.holiDueBox.Text = " 0"
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(687, 77)
        Me.Label34.Margin = New System.Windows.Forms.Padding(3)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(42, 22)
        Me.Label34.TabIndex = 275
        Me.Label34.Tag = ""
        Me.Label34.Text = "Days"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RunHoursOvT2Box
        '
        Me.RunHoursOvT2Box.BackColor = System.Drawing.Color.White
        Me.RunHoursOvT2Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RunHoursOvT2Box.Location = New System.Drawing.Point(943, 6)
        Me.RunHoursOvT2Box.MaxLength = 5
        Me.RunHoursOvT2Box.Name = "RunHoursOvT2Box"
        Me.RunHoursOvT2Box.Size = New System.Drawing.Size(50, 22)
        Me.RunHoursOvT2Box.TabIndex = 4
        Me.RunHoursOvT2Box.Tag = "Enter Over Time rate-2 Hours worked for this Pay."
        Me.RunHoursOvT2Box.Text = " 0"
        Me.RunHoursOvT2Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RunHoursOvT1Box
        '
        Me.RunHoursOvT1Box.BackColor = System.Drawing.Color.White
        Me.RunHoursOvT1Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RunHoursOvT1Box.Location = New System.Drawing.Point(774, 7)
        Me.RunHoursOvT1Box.MaxLength = 5
        Me.RunHoursOvT1Box.Name = "RunHoursOvT1Box"
        Me.RunHoursOvT1Box.Size = New System.Drawing.Size(50, 22)
        Me.RunHoursOvT1Box.TabIndex = 3
        Me.RunHoursOvT1Box.Tag = "Enter Over Time rate-1 Hours worked for this Pay."
        Me.RunHoursOvT1Box.Text = " 0"
        Me.RunHoursOvT1Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RunHoursStd1Box
        '
        Me.RunHoursStd1Box.BackColor = System.Drawing.Color.White
        Me.RunHoursStd1Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RunHoursStd1Box.Location = New System.Drawing.Point(125, 6)
        Me.RunHoursStd1Box.MaxLength = 5
        Me.RunHoursStd1Box.Name = "RunHoursStd1Box"
        Me.RunHoursStd1Box.Size = New System.Drawing.Size(50, 22)
        Me.RunHoursStd1Box.TabIndex = 0
        Me.RunHoursStd1Box.Tag = "Enter Total Hours   Normally worked + Sick + Holidays+ RDO+ LSL"
        Me.RunHoursStd1Box.Text = " 000.00"
        Me.RunHoursStd1Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'payTotBox
        '
        Me.payTotBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.payTotBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.payTotBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.payTotBox.Location = New System.Drawing.Point(52, 68)
        Me.payTotBox.MaxLength = 10
        Me.payTotBox.Name = "payTotBox"
        Me.payTotBox.ReadOnly = True
        Me.payTotBox.Size = New System.Drawing.Size(85, 15)
        Me.payTotBox.TabIndex = 4
        Me.payTotBox.Tag = " To over ride just enter' Hour this pay'  and total will re-calc.  "
        '
        'holiBox
        '
        Me.holiBox.BackColor = System.Drawing.Color.White
        Me.holiBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.holiBox.Location = New System.Drawing.Point(636, 77)
        Me.holiBox.MaxLength = 5
        Me.holiBox.Name = "holiBox"
        Me.holiBox.Size = New System.Drawing.Size(39, 22)
        Me.holiBox.TabIndex = 7
        Me.holiBox.Tag = "Enter  the number of Holidays"
        Me.holiBox.Text = " "
        '
        'Surnamebox
        '
        Me.Surnamebox.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.Surnamebox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Surnamebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Surnamebox.Location = New System.Drawing.Point(7, 39)
        Me.Surnamebox.MaxLength = 30
        Me.Surnamebox.Name = "Surnamebox"
        Me.Surnamebox.ReadOnly = True
        Me.Surnamebox.Size = New System.Drawing.Size(353, 15)
        Me.Surnamebox.TabIndex = 257
        Me.Surnamebox.Tag = ""
        Me.Surnamebox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Sickbox
        '
        Me.Sickbox.BackColor = System.Drawing.Color.White
        Me.Sickbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sickbox.Location = New System.Drawing.Point(636, 106)
        Me.Sickbox.MaxLength = 5
        Me.Sickbox.Name = "Sickbox"
        Me.Sickbox.Size = New System.Drawing.Size(39, 22)
        Me.Sickbox.TabIndex = 9
        Me.Sickbox.Tag = "Enter  the number of Sick days"
        Me.Sickbox.Text = " "
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(9, 7)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 21)
        Me.Label1.TabIndex = 271
        Me.Label1.Tag = ""
        Me.Label1.Text = "Standard1 Hours "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(820, 104)
        Me.Label47.Margin = New System.Windows.Forms.Padding(3)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(134, 22)
        Me.Label47.TabIndex = 277
        Me.Label47.Tag = ""
        Me.Label47.Text = "Days Since Last Pay"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dateLabel
        '
        Me.dateLabel.AccessibleDescription = "xxxxx"
        Me.dateLabel.BackColor = System.Drawing.Color.Yellow
        Me.dateLabel.Location = New System.Drawing.Point(883, 74)
        Me.dateLabel.Name = "dateLabel"
        Me.dateLabel.Size = New System.Drawing.Size(115, 26)
        Me.dateLabel.TabIndex = 291
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(812, 77)
        Me.Label8.Margin = New System.Windows.Forms.Padding(3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 22)
        Me.Label8.TabIndex = 285
        Me.Label8.Tag = ""
        Me.Label8.Text = "Pay Up To "
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(1, 64)
        Me.Label30.Margin = New System.Windows.Forms.Padding(3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 22)
        Me.Label30.TabIndex = 272
        Me.Label30.Tag = ""
        Me.Label30.Text = "Base $"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(526, 105)
        Me.Label15.Margin = New System.Windows.Forms.Padding(3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(47, 25)
        Me.Label15.TabIndex = 263
        Me.Label15.Tag = ""
        Me.Label15.Text = "Sick"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(507, 77)
        Me.Label28.Margin = New System.Windows.Forms.Padding(3)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(66, 22)
        Me.Label28.TabIndex = 270
        Me.Label28.Tag = ""
        Me.Label28.Text = "Holidays"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(500, 135)
        Me.Label12.Margin = New System.Windows.Forms.Padding(3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 22)
        Me.Label12.TabIndex = 294
        Me.Label12.Tag = ""
        Me.Label12.Text = "L S Leave"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OvT2Label
        '
        Me.OvT2Label.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.OvT2Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OvT2Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OvT2Label.Location = New System.Drawing.Point(828, 6)
        Me.OvT2Label.Margin = New System.Windows.Forms.Padding(3)
        Me.OvT2Label.Name = "OvT2Label"
        Me.OvT2Label.Size = New System.Drawing.Size(114, 21)
        Me.OvT2Label.TabIndex = 274
        Me.OvT2Label.Tag = ""
        Me.OvT2Label.Text = "OT2"
        Me.OvT2Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OvT1Label
        '
        Me.OvT1Label.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.OvT1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OvT1Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OvT1Label.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OvT1Label.Location = New System.Drawing.Point(658, 7)
        Me.OvT1Label.Margin = New System.Windows.Forms.Padding(3)
        Me.OvT1Label.Name = "OvT1Label"
        Me.OvT1Label.Size = New System.Drawing.Size(114, 21)
        Me.OvT1Label.TabIndex = 273
        Me.OvT1Label.Tag = ""
        Me.OvT1Label.Text = "OT1"
        Me.OvT1Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'salaryCk
        '
        Me.salaryCk.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.salaryCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.salaryCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.salaryCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.salaryCk.Location = New System.Drawing.Point(143, 63)
        Me.salaryCk.Name = "salaryCk"
        Me.salaryCk.Padding = New System.Windows.Forms.Padding(4, 1, 0, 0)
        Me.salaryCk.Size = New System.Drawing.Size(217, 25)
        Me.salaryCk.TabIndex = 5
        Me.salaryCk.TabStop = False
        Me.salaryCk.Tag = "De-Select to change Base total or Hours"
        Me.salaryCk.Text = "Salary (untick to change hours )"
        Me.salaryCk.UseVisualStyleBackColor = False
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(361, 8)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(18, 20)
        Me.Label56.TabIndex = 317
        Me.Label56.Text = "+"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(177, 8)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(18, 20)
        Me.Label57.TabIndex = 318
        Me.Label57.Text = "+"
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(7, 5)
        Me.Label37.Margin = New System.Windows.Forms.Padding(3)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(988, 25)
        Me.Label37.TabIndex = 310
        Me.Label37.Tag = ""
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(575, 28)
        Me.Label31.Margin = New System.Windows.Forms.Padding(3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(106, 22)
        Me.Label31.TabIndex = 306
        Me.Label31.Tag = ""
        Me.Label31.Text = "Hours   or  Days"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(724, 28)
        Me.Label27.Margin = New System.Windows.Forms.Padding(3)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(59, 22)
        Me.Label27.TabIndex = 307
        Me.Label27.Tag = ""
        Me.Label27.Text = "Accrued"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(812, 47)
        Me.Label9.Margin = New System.Windows.Forms.Padding(3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 22)
        Me.Label9.TabIndex = 288
        Me.Label9.Tag = ""
        Me.Label9.Text = "Last pay"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.BackColor = System.Drawing.Color.Transparent
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label114.Location = New System.Drawing.Point(749, 156)
        Me.Label114.Margin = New System.Windows.Forms.Padding(3)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(254, 15)
        Me.Label114.TabIndex = 322
        Me.Label114.Tag = ""
        Me.Label114.Text = "Note: if days are red, Tax will adjust to match. "
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'botpanel
        '
        Me.botpanel.BackColor = System.Drawing.Color.Silver
        Me.botpanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botpanel.Controls.Add(Me.MemoLabel)
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 652)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(1008, 38)
        Me.botpanel.TabIndex = 21
        '
        'MemoLabel
        '
        Me.MemoLabel.BackColor = System.Drawing.Color.Lavender
        Me.MemoLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MemoLabel.ForeColor = System.Drawing.Color.Indigo
        Me.MemoLabel.Location = New System.Drawing.Point(13, 9)
        Me.MemoLabel.Name = "MemoLabel"
        Me.MemoLabel.Size = New System.Drawing.Size(497, 18)
        Me.MemoLabel.TabIndex = 3
        Me.MemoLabel.Tag = ""
        Me.MemoLabel.Text = "Memo:"
        Me.MemoLabel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'helpbox
        '
        Me.helpbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.Location = New System.Drawing.Point(518, 10)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(483, 18)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Tag = "Contoso Apps  0400000000          info@contoso.example"
        Me.helpbox.Text = "Contoso Apps  0400000000 "
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Location = New System.Drawing.Point(68, 543)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(45, 13)
        Me.Label97.TabIndex = 394
        Me.Label97.Text = "Label97"
        '
        'employForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1008, 690)
        Me.ControlBox = False
        Me.Controls.Add(Me.notePanel)
        Me.Controls.Add(Me.sumeryPanel)
        Me.Controls.Add(Me.DoPayPanel)
        Me.Controls.Add(Me.groupFormPanel)
        Me.Controls.Add(Me.findPanel)
        Me.Controls.Add(Me.layoutPanel)
        Me.Controls.Add(Me.openSBarBut)
        Me.Controls.Add(Me.employlist)
        Me.Controls.Add(Me.scrollPanel)
        Me.Controls.Add(Me.totalPanel)
        Me.Controls.Add(Me.listPanel)
        Me.Controls.Add(Me.tabPanel)
        Me.Controls.Add(Me.topPanel)
        Me.Controls.Add(Me.payPanel)
        Me.Controls.Add(Me.botpanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "employForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.findPanel.ResumeLayout(False)
        Me.findPanel.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.notePanel.ResumeLayout(False)
        Me.tabPanel.ResumeLayout(False)
        Me.DoPayPanel.ResumeLayout(False)
        Me.groupFormPanel.ResumeLayout(False)
        Me.layoutPanel.ResumeLayout(False)
        Me.layoutPanel.PerformLayout()
        Me.scrollPanel.ResumeLayout(False)
        Me.sumeryPanel.ResumeLayout(False)
        Me.sumeryPanel.PerformLayout()
        Me.totalPanel.ResumeLayout(False)
        Me.totalPanel.PerformLayout()
        Me.listPanel.ResumeLayout(False)
        Me.topPanel.ResumeLayout(False)
        Me.topPanel.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.payPanel.ResumeLayout(False)
        Me.payPanel.PerformLayout()
        Me.botpanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
