Namespace Point
Partial Class setupform
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(setupform))
        Me.testdocbut.Tag = "Click to save setups and test the printer works."
        Me.testdocbut.Text = "                            Click to Test" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            Docket" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            &Pri" & _
            "nter"
        Me.testdocbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.testdocbut.UseVisualStyleBackColor = False
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(446, 28)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(209, 21)
        Me.Label32.TabIndex = 271
        Me.Label32.Text = "Set When to Print to a Docket."
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Panel2.Controls.Add(Me.paidOnlyopt)
        Me.Panel2.Controls.Add(Me.ask2printopt)
        Me.Panel2.Controls.Add(Me.allPrintopt)
        Me.Panel2.Location = New System.Drawing.Point(412, 51)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(275, 102)
        Me.Panel2.TabIndex = 9
        Me.Panel2.Tag = "Select when to print a docket."
        '
        'paidOnlyopt
        '
        Me.paidOnlyopt.AutoSize = True
        Me.paidOnlyopt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paidOnlyopt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.paidOnlyopt.Location = New System.Drawing.Point(17, 42)
        Me.paidOnlyopt.Name = "paidOnlyopt"
        Me.paidOnlyopt.Size = New System.Drawing.Size(255, 19)
        Me.paidOnlyopt.TabIndex = 1
        Me.paidOnlyopt.Text = "&2 Print Paid Invoices to Docket Printer Only"
        Me.paidOnlyopt.UseVisualStyleBackColor = True
        '
        'ask2printopt
        '
        Me.ask2printopt.AutoSize = True
        Me.ask2printopt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ask2printopt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ask2printopt.Location = New System.Drawing.Point(17, 67)
        Me.ask2printopt.Name = "ask2printopt"
        Me.ask2printopt.Size = New System.Drawing.Size(210, 19)
        Me.ask2printopt.TabIndex = 2
        Me.ask2printopt.Text = "&3 Ask to print to the Docket Printer."
        Me.ask2printopt.UseVisualStyleBackColor = True
        '
        'allPrintopt
        '
        Me.allPrintopt.AutoSize = True
        Me.allPrintopt.Checked = True
        Me.allPrintopt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.allPrintopt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.allPrintopt.Location = New System.Drawing.Point(17, 17)
        Me.allPrintopt.Name = "allPrintopt"
        Me.allPrintopt.Size = New System.Drawing.Size(216, 19)
        Me.allPrintopt.TabIndex = 0
        Me.allPrintopt.TabStop = True
        Me.allPrintopt.Text = "&1 Print all Invoices to Docket Printer"
        Me.allPrintopt.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Panel1.Controls.Add(Me.StarCk)
        Me.Panel1.Controls.Add(Me.CitizenCk)
        Me.Panel1.Controls.Add(Me.epsonCk)
        Me.Panel1.Location = New System.Drawing.Point(270, 51)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(121, 102)
        Me.Panel1.TabIndex = 7
        Me.Panel1.Tag = "Select the brand or emulation for docket printer codes."
        '
        'StarCk
        '
        Me.StarCk.AutoSize = True
        Me.StarCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StarCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StarCk.Location = New System.Drawing.Point(17, 42)
        Me.StarCk.Name = "StarCk"
        Me.StarCk.Size = New System.Drawing.Size(47, 19)
        Me.StarCk.TabIndex = 1
        Me.StarCk.Text = "Star"
        Me.StarCk.UseVisualStyleBackColor = True
        '
        'CitizenCk
        '
        Me.CitizenCk.AutoSize = True
        Me.CitizenCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CitizenCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CitizenCk.Location = New System.Drawing.Point(17, 67)
        Me.CitizenCk.Name = "CitizenCk"
        Me.CitizenCk.Size = New System.Drawing.Size(62, 19)
        Me.CitizenCk.TabIndex = 2
        Me.CitizenCk.Text = "Citizen"
        Me.CitizenCk.UseVisualStyleBackColor = True
        '
        'epsonCk
        '
        Me.epsonCk.AutoSize = True
        Me.epsonCk.Checked = True
        Me.epsonCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.epsonCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.epsonCk.Location = New System.Drawing.Point(17, 17)
        Me.epsonCk.Name = "epsonCk"
        Me.epsonCk.Size = New System.Drawing.Size(60, 19)
        Me.epsonCk.TabIndex = 0
        Me.epsonCk.TabStop = True
        Me.epsonCk.Text = "Epson"
        Me.epsonCk.UseVisualStyleBackColor = True
        '
        'CuterCk
        '
        Me.CuterCk.AutoSize = True
        Me.CuterCk.BackColor = System.Drawing.Color.Transparent
        Me.CuterCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CuterCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CuterCk.Location = New System.Drawing.Point(36, 154)
        Me.CuterCk.Name = "CuterCk"
        Me.CuterCk.Size = New System.Drawing.Size(203, 19)
        Me.CuterCk.TabIndex = 4
        Me.CuterCk.Tag = "Tick if Printer &has an Auto Paper Cutter.  Not used with windows driver. "
        Me.CuterCk.Text = "Printer &has an Auto Paper Cutter."
        Me.CuterCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CuterCk.UseVisualStyleBackColor = False
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(233, 28)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(182, 21)
        Me.Label33.TabIndex = 268
        Me.Label33.Text = "Printer Brand or Emulation"
        '
        'CashDrawCK
        '
        Me.CashDrawCK.AutoSize = True
        Me.CashDrawCK.BackColor = System.Drawing.Color.Transparent
        Me.CashDrawCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CashDrawCK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CashDrawCK.Location = New System.Drawing.Point(36, 283)
        Me.CashDrawCK.Name = "CashDrawCK"
        Me.CashDrawCK.Size = New System.Drawing.Size(137, 19)
        Me.CashDrawCK.TabIndex = 13
        Me.CashDrawCK.Tag = "Tick this option if you have a cash draw."
        Me.CashDrawCK.Text = "Use Cash Drawer"
        Me.CashDrawCK.UseVisualStyleBackColor = False
        '
        'DrawPort
        '
        Me.DrawPort.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.DrawPort.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.DrawPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DrawPort.FormattingEnabled = True
        Me.DrawPort.Items.AddRange(New Object() {"Printer Socket", "COM1", "COM2", "COM3", "COM4", "COM5", "COM6"})
        Me.DrawPort.Location = New System.Drawing.Point(274, 271)
        Me.DrawPort.Name = "DrawPort"
        Me.DrawPort.Size = New System.Drawing.Size(124, 23)
        Me.DrawPort.TabIndex = 14
        Me.DrawPort.Tag = "Select the port the draw is connected too."
        Me.DrawPort.Text = "COM2"
        '
        'DBaudRate
        '
        Me.DBaudRate.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.DBaudRate.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.DBaudRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DBaudRate.FormattingEnabled = True
        Me.DBaudRate.Items.AddRange(New Object() {"4800", "9600", "19200", "38400"})
        Me.DBaudRate.Location = New System.Drawing.Point(274, 302)
        Me.DBaudRate.Name = "DBaudRate"
        Me.DBaudRate.Size = New System.Drawing.Size(124, 23)
        Me.DBaudRate.TabIndex = 15
        Me.DBaudRate.Tag = "Select the baud rate if using a com port."
        Me.DBaudRate.Text = "9600"
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(202, 274)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(73, 21)
        Me.Label36.TabIndex = 267
        Me.Label36.Text = "Port Name"
        '
        'cdBaudRLabel
        '
        Me.cdBaudRLabel.BackColor = System.Drawing.Color.Transparent
        Me.cdBaudRLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cdBaudRLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cdBaudRLabel.Location = New System.Drawing.Point(202, 305)
        Me.cdBaudRLabel.Name = "cdBaudRLabel"
        Me.cdBaudRLabel.Size = New System.Drawing.Size(102, 21)
        Me.cdBaudRLabel.TabIndex = 266
        Me.cdBaudRLabel.Text = "Baud Rate"
        '
        'DocketPrnCk
        '
        Me.DocketPrnCk.AutoSize = True
        Me.DocketPrnCk.BackColor = System.Drawing.Color.Transparent
        Me.DocketPrnCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DocketPrnCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DocketPrnCk.Location = New System.Drawing.Point(36, 27)
        Me.DocketPrnCk.Name = "DocketPrnCk"
        Me.DocketPrnCk.Size = New System.Drawing.Size(146, 19)
        Me.DocketPrnCk.TabIndex = 0
        Me.DocketPrnCk.Tag = "Tick this option to Use a docket printer"
        Me.DocketPrnCk.Text = "Use Docket Printer"
        Me.DocketPrnCk.UseVisualStyleBackColor = False
        '
        'PComport
        '
        Me.PComport.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PComport.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PComport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PComport.FormattingEnabled = True
        Me.PComport.Items.AddRange(New Object() {"COM1", "COM2", "COM3", "COM4", "COM5", "COM6", "LPT1", "LPT2", "Windows Driver"})
        Me.PComport.Location = New System.Drawing.Point(105, 95)
        Me.PComport.MaxDropDownItems = 9
        Me.PComport.Name = "PComport"
        Me.PComport.Size = New System.Drawing.Size(124, 23)
        Me.PComport.TabIndex = 2
        Me.PComport.Tag = "Select the port or driver for the docket printer. Note usb is set to a com port " & _
            "if the driver."
        Me.PComport.Text = "COM1"
        '
        'PBaudRate
        '
        Me.PBaudRate.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PBaudRate.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PBaudRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBaudRate.FormattingEnabled = True
        Me.PBaudRate.Items.AddRange(New Object() {"4800", "9600", "19200", "38400", "V-PORT"})
        Me.PBaudRate.Location = New System.Drawing.Point(105, 126)
        Me.PBaudRate.Name = "PBaudRate"
        Me.PBaudRate.Size = New System.Drawing.Size(124, 23)
        Me.PBaudRate.TabIndex = 3
        Me.PBaudRate.Tag = "Select the Baud rate if using a com port. "
        Me.PBaudRate.Text = "9600"
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(35, 98)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(73, 21)
        Me.Label39.TabIndex = 265
        Me.Label39.Text = "Port Name"
        '
        'pbaudrLabel
        '
        Me.pbaudrLabel.BackColor = System.Drawing.Color.Transparent
        Me.pbaudrLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pbaudrLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pbaudrLabel.Location = New System.Drawing.Point(33, 129)
        Me.pbaudrLabel.Name = "pbaudrLabel"
        Me.pbaudrLabel.Size = New System.Drawing.Size(102, 21)
        Me.pbaudrLabel.TabIndex = 264
        Me.pbaudrLabel.Text = "Baud Rate"
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(552, 183)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(321, 21)
        Me.Label42.TabIndex = 274
        Me.Label42.Text = "Picture size Windows Driver only (From your Letter head)"
        '
        'ExittotBut
        '
        Me.ExittotBut.BackColor = System.Drawing.Color.Transparent
        Me.ExittotBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ExittotBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.ExittotBut.FlatAppearance.BorderSize = 0
        Me.ExittotBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.ExittotBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ExittotBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExittotBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExittotBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExittotBut.Image = CType(resources.GetObject("ExittotBut.Image"), System.Drawing.Image)
        Me.ExittotBut.Location = New System.Drawing.Point(802, 470)
        Me.ExittotBut.Name = "ExittotBut"
        Me.ExittotBut.Size = New System.Drawing.Size(100, 70)
        Me.ExittotBut.TabIndex = 0
        Me.ExittotBut.Tag = "Click to return to Main Screen"
        Me.ExittotBut.Text = "&Save Return"
        Me.ExittotBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ExittotBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ExittotBut.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(190, 2)
        Me.Label17.TabIndex = 31
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.OliveDrab
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label14.Location = New System.Drawing.Point(922, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(2, 563)
        Me.Label14.TabIndex = 30
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.OliveDrab
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label15.Location = New System.Drawing.Point(2, 563)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(922, 2)
        Me.Label15.TabIndex = 29
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(369, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(563, 2)
        Me.Label12.TabIndex = 26
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(2, 565)
        Me.Label13.TabIndex = 25
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(70, 183)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(194, 21)
        Me.Label30.TabIndex = 276
        Me.Label30.Tag = "If not sure set Characters to 40 or 35 or 33"
        Me.Label30.Text = "(40) Characters across docket paper."
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.Enabled = False
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(22, 14)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(880, 225)
        Me.Button1.TabIndex = 277
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.Enabled = False
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(22, 245)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(880, 101)
        Me.Button2.TabIndex = 12
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(441, 395)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(76, 21)
        Me.Label46.TabIndex = 23
        Me.Label46.Text = "Pole Type"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.Enabled = False
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(22, 353)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(880, 105)
        Me.Button3.TabIndex = 280
        Me.Button3.UseVisualStyleBackColor = False
        '
        'takSetPanel
        '
        Me.takSetPanel.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.takSetPanel.BackgroundImage = Global.My.Resources.Resources.yelbacklt
        Me.takSetPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.takSetPanel.Controls.Add(Me.jobcardCk)
        Me.takSetPanel.Controls.Add(Me.AllTillsAsOneChk)
        Me.takSetPanel.Controls.Add(Me.EmailDefault)
        Me.takSetPanel.Controls.Add(Me.chkbutOptCk)
        Me.takSetPanel.Controls.Add(Me.Label97)
        Me.takSetPanel.Controls.Add(Me.laybyCk)
        Me.takSetPanel.Controls.Add(Me.qcashCk)
        Me.takSetPanel.Controls.Add(Me.cashoutCk)
        Me.takSetPanel.Controls.Add(Me.Button14)
        Me.takSetPanel.Controls.Add(Me.Button15)
        Me.takSetPanel.Controls.Add(Me.BothLogCk)
        Me.takSetPanel.Controls.Add(Me.Button16)
        Me.takSetPanel.Controls.Add(Me.AllToInvCk)
        Me.takSetPanel.Controls.Add(Me.Button17)
        Me.takSetPanel.Controls.Add(Me.Label66)
        Me.takSetPanel.Controls.Add(Me.Label67)
        Me.takSetPanel.Controls.Add(Me.Label68)
        Me.takSetPanel.Controls.Add(Me.Label69)
        Me.takSetPanel.Controls.Add(Me.Label55)
        Me.takSetPanel.Controls.Add(Me.logDayCk)
        Me.takSetPanel.Controls.Add(Me.card1ck)
        Me.takSetPanel.Controls.Add(Me.LogInvCK)
        Me.takSetPanel.Controls.Add(Me.ChequeCk)
        Me.takSetPanel.Controls.Add(Me.Label54)
        Me.takSetPanel.Controls.Add(Me.EftposCk)
        Me.takSetPanel.Controls.Add(Me.Label51)
        Me.takSetPanel.Controls.Add(Me.cashCk)
        Me.takSetPanel.Controls.Add(Me.bankCombo)
        Me.takSetPanel.Controls.Add(Me.Card5Ck)
        Me.takSetPanel.Controls.Add(Me.catCombo)
        Me.takSetPanel.Controls.Add(Me.card4Ck)
        Me.takSetPanel.Controls.Add(Me.ButtNameBox)
        Me.takSetPanel.Controls.Add(Me.Card3Ck)
        Me.takSetPanel.Controls.Add(Me.Label50)
        Me.takSetPanel.Controls.Add(Me.card2Ck)
        Me.takSetPanel.Controls.Add(Me.Label49)
        Me.takSetPanel.Controls.Add(Me.Button4)
        Me.takSetPanel.Controls.Add(Me.Button5)
        Me.takSetPanel.Location = New System.Drawing.Point(45, 153)
        Me.takSetPanel.Name = "takSetPanel"
        Me.takSetPanel.Size = New System.Drawing.Size(924, 554)
        Me.takSetPanel.TabIndex = 183
        Me.takSetPanel.Tag = "Example Software  0400000000    info@software.example"
        '
        'jobcardCk
        '
        Me.jobcardCk.AccessibleDescription = ""
        Me.jobcardCk.AutoSize = True
        Me.jobcardCk.BackColor = System.Drawing.Color.Transparent
        Me.jobcardCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.jobcardCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.jobcardCk.Location = New System.Drawing.Point(107, 400)
        Me.jobcardCk.Name = "jobcardCk"
        Me.jobcardCk.Size = New System.Drawing.Size(175, 20)
        Me.jobcardCk.TabIndex = 359
        Me.jobcardCk.Tag = "Tick to stop the cash out button from showing"
        Me.jobcardCk.Text = "Disable &Job Card Button."
        Me.jobcardCk.UseVisualStyleBackColor = False
        '
        'AllTillsAsOneChk
        '
        Me.AllTillsAsOneChk.AutoSize = True
        Me.AllTillsAsOneChk.BackColor = System.Drawing.Color.Transparent
        Me.AllTillsAsOneChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllTillsAsOneChk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AllTillsAsOneChk.Location = New System.Drawing.Point(101, 145)
        Me.AllTillsAsOneChk.Name = "AllTillsAsOneChk"
        Me.AllTillsAsOneChk.Size = New System.Drawing.Size(516, 20)
        Me.AllTillsAsOneChk.TabIndex = 4
        Me.AllTillsAsOneChk.Tag = "Tick to keep all Takings for all Tills as One Grouped Report.  Untick for one per" & _
            " Till."
        Me.AllTillsAsOneChk.Text = "Tick to keep all Takings for all Tills as One Grouped Report.  Untick for one per" & _
            " Till."
        Me.AllTillsAsOneChk.UseVisualStyleBackColor = False
        '
        'EmailDefault
        '
        Me.EmailDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailDefault.Location = New System.Drawing.Point(39, 483)
        Me.EmailDefault.MaxLength = 45
        Me.EmailDefault.Name = "EmailDefault"
        Me.EmailDefault.Size = New System.Drawing.Size(362, 22)
        Me.EmailDefault.TabIndex = 12
        Me.EmailDefault.Text = "0"
        '
        'chkbutOptCk
        '
        Me.chkbutOptCk.AccessibleDescription = ""
        Me.chkbutOptCk.AutoSize = True
        Me.chkbutOptCk.BackColor = System.Drawing.Color.Transparent
        Me.chkbutOptCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkbutOptCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkbutOptCk.Location = New System.Drawing.Point(307, 401)
        Me.chkbutOptCk.Name = "chkbutOptCk"
        Me.chkbutOptCk.Size = New System.Drawing.Size(345, 20)
        Me.chkbutOptCk.TabIndex = 11
        Me.chkbutOptCk.Tag = "Tick to stop the Cheque and Account Buttons from showing on main screen."
        Me.chkbutOptCk.Text = "Disable Cheque and Account &Buttons on main screen."
        Me.chkbutOptCk.UseVisualStyleBackColor = False
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label97.Location = New System.Drawing.Point(33, 460)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(382, 20)
        Me.Label97.TabIndex = 358
        Me.Label97.Text = "Enter your default Email Address for takings Reports to be sent."
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label97.UseCompatibleTextRendering = True
        '
        'laybyCk
        '
        Me.laybyCk.AccessibleDescription = ""
        Me.laybyCk.AutoSize = True
        Me.laybyCk.BackColor = System.Drawing.Color.Transparent
        Me.laybyCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.laybyCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.laybyCk.Location = New System.Drawing.Point(600, 379)
        Me.laybyCk.Name = "laybyCk"
        Me.laybyCk.Size = New System.Drawing.Size(162, 20)
        Me.laybyCk.TabIndex = 10
        Me.laybyCk.Tag = "Tick to stop the Layby button from showing"
        Me.laybyCk.Text = "Disable &Lay-By Button."
        Me.laybyCk.UseVisualStyleBackColor = False
        '
        'qcashCk
        '
        Me.qcashCk.AutoSize = True
        Me.qcashCk.BackColor = System.Drawing.Color.Transparent
        Me.qcashCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qcashCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.qcashCk.Location = New System.Drawing.Point(307, 379)
        Me.qcashCk.Name = "qcashCk"
        Me.qcashCk.Size = New System.Drawing.Size(261, 20)
        Me.qcashCk.TabIndex = 9
        Me.qcashCk.Tag = "Tick this box to stop the quick cash and Eftpos buttons from showing  "
        Me.qcashCk.Text = "Disable &Quick Cash and Eftpos buttons "
        Me.qcashCk.UseVisualStyleBackColor = False
        '
        'cashoutCk
        '
        Me.cashoutCk.AccessibleDescription = ""
        Me.cashoutCk.AutoSize = True
        Me.cashoutCk.BackColor = System.Drawing.Color.Transparent
        Me.cashoutCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cashoutCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cashoutCk.Location = New System.Drawing.Point(107, 379)
        Me.cashoutCk.Name = "cashoutCk"
        Me.cashoutCk.Size = New System.Drawing.Size(174, 20)
        Me.cashoutCk.TabIndex = 8
        Me.cashoutCk.Tag = "Tick to stop the cash out button from showing"
        Me.cashoutCk.Text = "Disable &Cash Out Button."
        Me.cashoutCk.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Transparent
        Me.Button14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button14.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.Button14.FlatAppearance.BorderSize = 0
        Me.Button14.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.Button14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SeaShell
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button14.Image = CType(resources.GetObject("Button14.Image"), System.Drawing.Image)
        Me.Button14.Location = New System.Drawing.Point(428, 454)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(100, 70)
        Me.Button14.TabIndex = 16
        Me.Button14.Tag = "Click to Load the last saved settings, "
        Me.Button14.Text = "Load Last Saved Settings"
        Me.Button14.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button14.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Transparent
        Me.Button15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button15.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.Button15.FlatAppearance.BorderSize = 0
        Me.Button15.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.Button15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SeaShell
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button15.Image = CType(resources.GetObject("Button15.Image"), System.Drawing.Image)
        Me.Button15.Location = New System.Drawing.Point(653, 454)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(100, 70)
        Me.Button15.TabIndex = 14
        Me.Button15.Tag = "Click to Select the printer and it's setting."
        Me.Button15.Text = "Pri&nter Setup"
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button15.UseVisualStyleBackColor = False
        '
        'BothLogCk
        '
        Me.BothLogCk.AutoSize = True
        Me.BothLogCk.BackColor = System.Drawing.Color.Transparent
        Me.BothLogCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BothLogCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BothLogCk.Location = New System.Drawing.Point(101, 120)
        Me.BothLogCk.Name = "BothLogCk"
        Me.BothLogCk.Size = New System.Drawing.Size(587, 20)
        Me.BothLogCk.TabIndex = 3
        Me.BothLogCk.TabStop = True
        Me.BothLogCk.Tag = "Tag to Send Invoice details to the Ledger when finalised and Cash Sales to End of " & _
            "Day Log."
        Me.BothLogCk.Text = "Send Invoice details to the Ledger when finalised and Paid POS Cash Sales to End " & _
            "of Day Log."
        Me.BothLogCk.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.Transparent
        Me.Button16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button16.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.Button16.FlatAppearance.BorderSize = 0
        Me.Button16.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.Button16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SeaShell
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button16.Image = CType(resources.GetObject("Button16.Image"), System.Drawing.Image)
        Me.Button16.Location = New System.Drawing.Point(540, 454)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(100, 70)
        Me.Button16.TabIndex = 15
        Me.Button16.Tag = "Click to show  and edit your letter head."
        Me.Button16.Text = "Letter Head"
        Me.Button16.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button16.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button16.UseVisualStyleBackColor = False
        '
        'AllToInvCk
        '
        Me.AllToInvCk.AutoSize = True
        Me.AllToInvCk.BackColor = System.Drawing.Color.Transparent
        Me.AllToInvCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllToInvCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AllToInvCk.Location = New System.Drawing.Point(101, 51)
        Me.AllToInvCk.Name = "AllToInvCk"
        Me.AllToInvCk.Size = New System.Drawing.Size(290, 20)
        Me.AllToInvCk.TabIndex = 0
        Me.AllToInvCk.Tag = "Tick to Send all POS Sales to Invoicing even if paid."
        Me.AllToInvCk.Text = "Send all POS Sales to Invoicing even if paid."
        Me.AllToInvCk.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.Transparent
        Me.Button17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button17.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.Button17.FlatAppearance.BorderSize = 0
        Me.Button17.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.Button17.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SeaShell
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button17.Image = CType(resources.GetObject("Button17.Image"), System.Drawing.Image)
        Me.Button17.Location = New System.Drawing.Point(766, 454)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(100, 70)
        Me.Button17.TabIndex = 13
        Me.Button17.Tag = "Click to return to main screen and save. "
        Me.Button17.Text = "&Save Return"
        Me.Button17.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button17.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label66.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label66.Location = New System.Drawing.Point(922, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(2, 552)
        Me.Label66.TabIndex = 28
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label67.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label67.Location = New System.Drawing.Point(2, 552)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(922, 2)
        Me.Label67.TabIndex = 27
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.White
        Me.Label68.Location = New System.Drawing.Point(0, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(750, 2)
        Me.Label68.TabIndex = 26
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.White
        Me.Label69.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label69.Location = New System.Drawing.Point(0, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(2, 554)
        Me.Label69.TabIndex = 25
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label55.Location = New System.Drawing.Point(252, 24)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(403, 21)
        Me.Label55.TabIndex = 280
        Me.Label55.Text = "Select Log Payment By Invoice or Days Takings"
        '
        'logDayCk
        '
        Me.logDayCk.AutoSize = True
        Me.logDayCk.BackColor = System.Drawing.Color.Transparent
        Me.logDayCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.logDayCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.logDayCk.Location = New System.Drawing.Point(101, 74)
        Me.logDayCk.Name = "logDayCk"
        Me.logDayCk.Size = New System.Drawing.Size(580, 20)
        Me.logDayCk.TabIndex = 1
        Me.logDayCk.TabStop = True
        Me.logDayCk.Tag = "Tag to Send all Payment to the 'End of Day Log' to pay Totals to the Ledger at the" & _
            " end of the day."
        Me.logDayCk.Text = "Send all Payment to the 'End of Day Log'.  Then pay Totals to the Ledger at the en" & _
            "d of the day."
        Me.logDayCk.UseVisualStyleBackColor = False
        '
        'card1ck
        '
        Me.card1ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.card1ck.BackColor = System.Drawing.Color.Transparent
        Me.card1ck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.card1ck.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.card1ck.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.card1ck.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.card1ck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.card1ck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.card1ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.card1ck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.card1ck.Location = New System.Drawing.Point(101, 245)
        Me.card1ck.Name = "card1ck"
        Me.card1ck.Size = New System.Drawing.Size(82, 52)
        Me.card1ck.TabIndex = 17
        Me.card1ck.TabStop = False
        Me.card1ck.Tag = "Card names  and categories for payments to ledger and number of bank its paid too" & _
            " can be changed. "
        Me.card1ck.Text = "&1 Card"
        Me.card1ck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.card1ck.UseVisualStyleBackColor = False
        '
        'LogInvCK
        '
        Me.LogInvCK.AutoSize = True
        Me.LogInvCK.BackColor = System.Drawing.Color.Transparent
        Me.LogInvCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogInvCK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LogInvCK.Location = New System.Drawing.Point(101, 97)
        Me.LogInvCK.Name = "LogInvCK"
        Me.LogInvCK.Size = New System.Drawing.Size(434, 20)
        Me.LogInvCK.TabIndex = 2
        Me.LogInvCK.TabStop = True
        Me.LogInvCK.Tag = "Tag to Send each payment with Invoice details to the Ledger when finalised. "
        Me.LogInvCK.Text = "Send each payment with Invoice details to the Ledger when finalised. "
        Me.LogInvCK.UseVisualStyleBackColor = False
        '
        'ChequeCk
        '
        Me.ChequeCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChequeCk.BackColor = System.Drawing.Color.Transparent
        Me.ChequeCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ChequeCk.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.ChequeCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChequeCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.ChequeCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.ChequeCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChequeCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChequeCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChequeCk.Location = New System.Drawing.Point(541, 245)
        Me.ChequeCk.Name = "ChequeCk"
        Me.ChequeCk.Size = New System.Drawing.Size(82, 52)
        Me.ChequeCk.TabIndex = 22
        Me.ChequeCk.TabStop = False
        Me.ChequeCk.Tag = "Click to set category and bank paid to number for this button."
        Me.ChequeCk.Text = "&6 Cheque"
        Me.ChequeCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChequeCk.UseVisualStyleBackColor = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label54.Location = New System.Drawing.Point(572, 317)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(189, 15)
        Me.Label54.TabIndex = 275
        Me.Label54.Text = "Bank Number for Payment Button"
        '
        'EftposCk
        '
        Me.EftposCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.EftposCk.BackColor = System.Drawing.Color.Transparent
        Me.EftposCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.EftposCk.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.EftposCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EftposCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.EftposCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.EftposCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EftposCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EftposCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EftposCk.Location = New System.Drawing.Point(629, 245)
        Me.EftposCk.Name = "EftposCk"
        Me.EftposCk.Size = New System.Drawing.Size(82, 52)
        Me.EftposCk.TabIndex = 23
        Me.EftposCk.TabStop = False
        Me.EftposCk.Tag = "Click to set category and bank paid to number for this button."
        Me.EftposCk.Text = "&7 Eftpos"
        Me.EftposCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.EftposCk.UseVisualStyleBackColor = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(278, 316)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(203, 15)
        Me.Label51.TabIndex = 274
        Me.Label51.Text = "Ledger Category for Payment Button"
        '
        'cashCk
        '
        Me.cashCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.cashCk.BackColor = System.Drawing.Color.Transparent
        Me.cashCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cashCk.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.cashCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cashCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.cashCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.cashCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cashCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cashCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cashCk.Location = New System.Drawing.Point(717, 245)
        Me.cashCk.Name = "cashCk"
        Me.cashCk.Size = New System.Drawing.Size(82, 52)
        Me.cashCk.TabIndex = 24
        Me.cashCk.TabStop = False
        Me.cashCk.Tag = "Click to set category and bank paid to number for this button."
        Me.cashCk.Text = "&8 Cash"
        Me.cashCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cashCk.UseVisualStyleBackColor = False
        '
        'bankCombo
        '
        Me.bankCombo.DropDownHeight = 300
        Me.bankCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.bankCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bankCombo.IntegralHeight = False
        Me.bankCombo.Location = New System.Drawing.Point(544, 335)
        Me.bankCombo.Name = "bankCombo"
        Me.bankCombo.Size = New System.Drawing.Size(252, 28)
        Me.bankCombo.TabIndex = 7
        Me.bankCombo.Tag = "Select the Bank for the payment button."
        '
        'Card5Ck
        '
        Me.Card5Ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.Card5Ck.BackColor = System.Drawing.Color.Transparent
        Me.Card5Ck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Card5Ck.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.Card5Ck.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Card5Ck.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Card5Ck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Card5Ck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Card5Ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Card5Ck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Card5Ck.Location = New System.Drawing.Point(453, 245)
        Me.Card5Ck.Name = "Card5Ck"
        Me.Card5Ck.Size = New System.Drawing.Size(82, 52)
        Me.Card5Ck.TabIndex = 21
        Me.Card5Ck.TabStop = False
        Me.Card5Ck.Tag = "Card names  and categories for payments to ledger and number of bank its paid too" & _
            " can be changed. "
        Me.Card5Ck.Text = "&5 Card"
        Me.Card5Ck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Card5Ck.UseVisualStyleBackColor = False
        '
        'catCombo
        '
        Me.catCombo.DropDownHeight = 300
        Me.catCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.catCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catCombo.IntegralHeight = False
        Me.catCombo.Location = New System.Drawing.Point(258, 334)
        Me.catCombo.Name = "catCombo"
        Me.catCombo.Size = New System.Drawing.Size(252, 28)
        Me.catCombo.TabIndex = 6
        Me.catCombo.Tag = "Select the category for the payment button."
        '
        'card4Ck
        '
        Me.card4Ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.card4Ck.BackColor = System.Drawing.Color.Transparent
        Me.card4Ck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.card4Ck.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.card4Ck.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.card4Ck.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.card4Ck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.card4Ck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.card4Ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.card4Ck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.card4Ck.Location = New System.Drawing.Point(365, 245)
        Me.card4Ck.Name = "card4Ck"
        Me.card4Ck.Size = New System.Drawing.Size(82, 52)
        Me.card4Ck.TabIndex = 20
        Me.card4Ck.TabStop = False
        Me.card4Ck.Tag = "Card names  and categories for payments to ledger and number of bank its paid too" & _
            " can be changed. "
        Me.card4Ck.Text = "&4 Card"
        Me.card4Ck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.card4Ck.UseVisualStyleBackColor = False
        '
        'ButtNameBox
        '
        Me.ButtNameBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtNameBox.Location = New System.Drawing.Point(107, 335)
        Me.ButtNameBox.MaxLength = 8
        Me.ButtNameBox.Name = "ButtNameBox"
        Me.ButtNameBox.Size = New System.Drawing.Size(116, 24)
        Me.ButtNameBox.TabIndex = 5
        Me.ButtNameBox.Tag = "Enter the caption to show on payment option buttons."
        '
        'Card3Ck
        '
        Me.Card3Ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.Card3Ck.BackColor = System.Drawing.Color.Transparent
        Me.Card3Ck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Card3Ck.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.Card3Ck.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Card3Ck.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Card3Ck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Card3Ck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Card3Ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Card3Ck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Card3Ck.Location = New System.Drawing.Point(277, 245)
        Me.Card3Ck.Name = "Card3Ck"
        Me.Card3Ck.Size = New System.Drawing.Size(82, 52)
        Me.Card3Ck.TabIndex = 19
        Me.Card3Ck.TabStop = False
        Me.Card3Ck.Tag = "Card names  and categories for payments to ledger and number of bank its paid too" & _
            " can be changed. "
        Me.Card3Ck.Text = "&3 Card"
        Me.Card3Ck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Card3Ck.UseVisualStyleBackColor = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(111, 316)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(104, 15)
        Me.Label50.TabIndex = 270
        Me.Label50.Text = "Caption on Button"
        '
        'card2Ck
        '
        Me.card2Ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.card2Ck.BackColor = System.Drawing.Color.Transparent
        Me.card2Ck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.card2Ck.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.card2Ck.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.card2Ck.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.card2Ck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.card2Ck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.card2Ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.card2Ck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.card2Ck.Location = New System.Drawing.Point(189, 245)
        Me.card2Ck.Name = "card2Ck"
        Me.card2Ck.Size = New System.Drawing.Size(82, 52)
        Me.card2Ck.TabIndex = 18
        Me.card2Ck.TabStop = False
        Me.card2Ck.Tag = "Card names  and categories for payments to ledger and number of bank its paid too" & _
            " can be changed. "
        Me.card2Ck.Text = "&2 Card"
        Me.card2Ck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.card2Ck.UseVisualStyleBackColor = False
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(302, 218)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(295, 21)
        Me.Label49.TabIndex = 269
        Me.Label49.Text = "Select Payment Button To Setup"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.Enabled = False
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(47, 195)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(819, 232)
        Me.Button4.TabIndex = 276
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Transparent
        Me.Button5.Enabled = False
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(47, 18)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(819, 158)
        Me.Button5.TabIndex = 277
        Me.Button5.UseVisualStyleBackColor = False
        '
        'invsetupPanel
        '
        Me.invsetupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.invsetupPanel.BackgroundImage = CType(resources.GetObject("invsetupPanel.BackgroundImage"), System.Drawing.Image)
        Me.invsetupPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.invsetupPanel.Controls.Add(Me.FontCombo)
        Me.invsetupPanel.Controls.Add(Me.fontLabel)
        Me.invsetupPanel.Controls.Add(Me.CondPaidCk)
        Me.invsetupPanel.Controls.Add(Me.prnCondCk)
        Me.invsetupPanel.Controls.Add(Me.discountChk)
        Me.invsetupPanel.Controls.Add(Me.AlwaysPrintActCh)
        Me.invsetupPanel.Controls.Add(Me.ActPrint2xCk)
        Me.invsetupPanel.Controls.Add(Me.buildAskCk)
        Me.invsetupPanel.Controls.Add(Me.UnitWithTaxCk)
        Me.invsetupPanel.Controls.Add(Me.printInvCk)
        Me.invsetupPanel.Controls.Add(Me.LayBy2xCk)
        Me.invsetupPanel.Controls.Add(Me.taxpriceCk)
        Me.invsetupPanel.Controls.Add(Me.Label57)
        Me.invsetupPanel.Controls.Add(Me.BackPrnBut)
        Me.invsetupPanel.Controls.Add(Me.CondishBut)
        Me.invsetupPanel.Controls.Add(Me.loadLastBut1)
        Me.invsetupPanel.Controls.Add(Me.PrintSetBut1)
        Me.invsetupPanel.Controls.Add(Me.okBut1)
        Me.invsetupPanel.Controls.Add(Me.InvStatementCk)
        Me.invsetupPanel.Controls.Add(Me.IndentCk)
        Me.invsetupPanel.Controls.Add(Me.LineAmtCk)
        Me.invsetupPanel.Controls.Add(Me.NoPartCk)
        Me.invsetupPanel.Controls.Add(Me.ExtaxTotCk)
        Me.invsetupPanel.Controls.Add(Me.I2xCk)
        Me.invsetupPanel.Controls.Add(Me.RetailCk)
        Me.invsetupPanel.Controls.Add(Me.InvFormBox)
        Me.invsetupPanel.Controls.Add(Me.Label29)
        Me.invsetupPanel.Controls.Add(Me.Label28)
        Me.invsetupPanel.Controls.Add(Me.Label25)
        Me.invsetupPanel.Controls.Add(Me.Label24)
        Me.invsetupPanel.Controls.Add(Me.Label23)
        Me.invsetupPanel.Controls.Add(Me.alineleftbox)
        Me.invsetupPanel.Controls.Add(Me.alinetopbox)
        Me.invsetupPanel.Controls.Add(Me.Label2)
        Me.invsetupPanel.Controls.Add(Me.Label1)
        Me.invsetupPanel.Controls.Add(Me.LheadBut)
        Me.invsetupPanel.Controls.Add(Me.BlueChk)
        Me.invsetupPanel.Controls.Add(Me.boxsChk)
        Me.invsetupPanel.Controls.Add(Me.LHeadChk)
        Me.invsetupPanel.Controls.Add(Me.PictureBox5)
        Me.invsetupPanel.Controls.Add(Me.PictureBox4)
        Me.invsetupPanel.Controls.Add(Me.PictureBox3)
        Me.invsetupPanel.Controls.Add(Me.PictureBox2)
        Me.invsetupPanel.Controls.Add(Me.Label18)
        Me.invsetupPanel.Controls.Add(Me.Label19)
        Me.invsetupPanel.Controls.Add(Me.Label20)
        Me.invsetupPanel.Controls.Add(Me.Label21)
        Me.invsetupPanel.Controls.Add(Me.Label22)
        Me.invsetupPanel.Controls.Add(Me.Label85)
        Me.invsetupPanel.Controls.Add(Me.Label86)
        Me.invsetupPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invsetupPanel.Location = New System.Drawing.Point(74, 99)
        Me.invsetupPanel.Name = "invsetupPanel"
        Me.invsetupPanel.Size = New System.Drawing.Size(924, 565)
        Me.invsetupPanel.TabIndex = 59
        Me.invsetupPanel.Tag = "Example Software  0400000000    info@software.example"
        '
        'FontCombo
        '
        Me.FontCombo.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.FontCombo.FormattingEnabled = True
        Me.FontCombo.Items.AddRange(New Object() {"Times New Roman", "Arial", "Microsoft Sans Serif", "Segoe Marker", "Buxton Sketch", "Century gothic", "Berlin Sans FB"})
    End Sub
End Class
End Namespace
