Namespace Point
Partial Class setupform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(setupform))
        Me.totLabel4.BackColor = System.Drawing.Color.LemonChiffon
        Me.totLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.totLabel4.Location = New System.Drawing.Point(214, 227)
        Me.totLabel4.Name = "totLabel4"
        Me.totLabel4.Size = New System.Drawing.Size(100, 22)
        Me.totLabel4.TabIndex = 327
        Me.totLabel4.Text = "0.00"
        Me.totLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'totLabel3
        '
        Me.totLabel3.BackColor = System.Drawing.Color.LemonChiffon
        Me.totLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.totLabel3.Location = New System.Drawing.Point(214, 253)
        Me.totLabel3.Name = "totLabel3"
        Me.totLabel3.Size = New System.Drawing.Size(100, 22)
        Me.totLabel3.TabIndex = 326
        Me.totLabel3.Text = "0.00"
        Me.totLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'totLabel2
        '
        Me.totLabel2.BackColor = System.Drawing.Color.LemonChiffon
        Me.totLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.totLabel2.Location = New System.Drawing.Point(214, 279)
        Me.totLabel2.Name = "totLabel2"
        Me.totLabel2.Size = New System.Drawing.Size(100, 22)
        Me.totLabel2.TabIndex = 325
        Me.totLabel2.Text = "0.00"
        Me.totLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'totLabel1
        '
        Me.totLabel1.BackColor = System.Drawing.Color.LemonChiffon
        Me.totLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.totLabel1.Location = New System.Drawing.Point(214, 305)
        Me.totLabel1.Name = "totLabel1"
        Me.totLabel1.Size = New System.Drawing.Size(100, 22)
        Me.totLabel1.TabIndex = 324
        Me.totLabel1.Text = "0.00"
        Me.totLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox12
        '
        Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.Location = New System.Drawing.Point(494, 24)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(110, 22)
        Me.TextBox12.TabIndex = 11
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox11
        '
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.Location = New System.Drawing.Point(124, 23)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(85, 22)
        Me.TextBox11.TabIndex = 1
        Me.TextBox11.Tag = "Enter how many Notes are in the Till Drawer. "
        Me.TextBox11.Text = "0"
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox10
        '
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(124, 49)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(85, 22)
        Me.TextBox10.TabIndex = 2
        Me.TextBox10.Tag = "Enter how many Notes are in the till Drawer. "
        Me.TextBox10.Text = "0"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(124, 75)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(85, 22)
        Me.TextBox9.TabIndex = 3
        Me.TextBox9.Tag = "Enter how many Notes are in the till Drawer. "
        Me.TextBox9.Text = "0"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(124, 101)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(85, 22)
        Me.TextBox8.TabIndex = 4
        Me.TextBox8.Tag = "Enter how many Notes are in the till Drawer. "
        Me.TextBox8.Text = "0"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(124, 127)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(85, 22)
        Me.TextBox7.TabIndex = 5
        Me.TextBox7.Tag = "Enter how many Notes are in the till Drawer. "
        Me.TextBox7.Text = "0"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(124, 175)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(85, 22)
        Me.TextBox6.TabIndex = 6
        Me.TextBox6.Tag = "Enter how many Coins are in the Till Drawer."
        Me.TextBox6.Text = "0"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(124, 201)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(85, 22)
        Me.TextBox5.TabIndex = 7
        Me.TextBox5.Tag = "Enter how many Coins are in the Till Drawer."
        Me.TextBox5.Text = "0"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(124, 227)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(85, 22)
        Me.TextBox4.TabIndex = 8
        Me.TextBox4.Tag = "Enter how many Coins are in the Till Drawer."
        Me.TextBox4.Text = "0"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(124, 253)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(85, 22)
        Me.TextBox3.TabIndex = 9
        Me.TextBox3.Tag = "Enter how many Coins are in the Till Drawer."
        Me.TextBox3.Text = "0"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(124, 279)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(85, 22)
        Me.TextBox2.TabIndex = 10
        Me.TextBox2.Tag = "Enter how many Coins are in the Till Drawer."
        Me.TextBox2.Text = "0"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(124, 305)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(85, 22)
        Me.TextBox1.TabIndex = 11
        Me.TextBox1.Tag = "Enter how many Coins are in the Till Drawer."
        Me.TextBox1.Text = "0"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label74.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label74.Location = New System.Drawing.Point(19, 23)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(100, 22)
        Me.Label74.TabIndex = 310
        Me.Label74.Text = " 100 Dollar"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label73.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label73.Location = New System.Drawing.Point(19, 49)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(100, 22)
        Me.Label73.TabIndex = 309
        Me.Label73.Text = " 50  Dollar"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label72.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(19, 75)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(100, 22)
        Me.Label72.TabIndex = 308
        Me.Label72.Text = " 20  Dollar"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label71.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label71.Location = New System.Drawing.Point(19, 101)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(100, 22)
        Me.Label71.TabIndex = 307
        Me.Label71.Text = " 10  Dollar"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label70.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label70.Location = New System.Drawing.Point(19, 127)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(100, 22)
        Me.Label70.TabIndex = 306
        Me.Label70.Text = " 5   Dollar"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label65.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label65.Location = New System.Drawing.Point(19, 175)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(100, 22)
        Me.Label65.TabIndex = 305
        Me.Label65.Text = " 2   Dollar"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label64.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(19, 201)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(100, 22)
        Me.Label64.TabIndex = 304
        Me.Label64.Text = " 1   Dollar"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label63.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(19, 227)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(100, 22)
        Me.Label63.TabIndex = 303
        Me.Label63.Text = " 50  Cents"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label62.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(19, 253)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(100, 22)
        Me.Label62.TabIndex = 302
        Me.Label62.Text = " 20  Cents"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label61.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(19, 279)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(100, 22)
        Me.Label61.TabIndex = 301
        Me.Label61.Text = " 10  Cents"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label60.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label60.Location = New System.Drawing.Point(19, 305)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(100, 22)
        Me.Label60.TabIndex = 300
        Me.Label60.Text = " 5   Cents"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(357, 24)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(131, 22)
        Me.Label52.TabIndex = 299
        Me.Label52.Text = "Drawer Cash Total"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'viewdaytakeBut
        '
        Me.viewdaytakeBut.BackColor = System.Drawing.Color.Transparent
        Me.viewdaytakeBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.viewdaytakeBut.FlatAppearance.BorderSize = 0
        Me.viewdaytakeBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.viewdaytakeBut.ForeColor = System.Drawing.Color.Black
        Me.viewdaytakeBut.Image = CType(resources.GetObject("viewdaytakeBut.Image"), System.Drawing.Image)
        Me.viewdaytakeBut.Location = New System.Drawing.Point(483, 271)
        Me.viewdaytakeBut.Name = "viewdaytakeBut"
        Me.viewdaytakeBut.Size = New System.Drawing.Size(143, 42)
        Me.viewdaytakeBut.TabIndex = 14
        Me.viewdaytakeBut.Tag = "Click to just view or print the days takings report. "
        Me.viewdaytakeBut.Text = " &View or Print " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Days Takings"
        Me.viewdaytakeBut.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.viewdaytakeBut.UseVisualStyleBackColor = False
        '
        'LogDaybut
        '
        Me.LogDaybut.BackColor = System.Drawing.Color.Transparent
        Me.LogDaybut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.LogDaybut.FlatAppearance.BorderSize = 0
        Me.LogDaybut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogDaybut.ForeColor = System.Drawing.Color.Black
        Me.LogDaybut.Image = CType(resources.GetObject("LogDaybut.Image"), System.Drawing.Image)
        Me.LogDaybut.Location = New System.Drawing.Point(676, 316)
        Me.LogDaybut.Name = "LogDaybut"
        Me.LogDaybut.Size = New System.Drawing.Size(163, 42)
        Me.LogDaybut.TabIndex = 15
        Me.LogDaybut.Tag = "Click to Log Days Takings to the Ledger and print the report then Delete the file."
        Me.LogDaybut.Text = "&Log Day Takings" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " to Ledger && Print"
        Me.LogDaybut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LogDaybut.UseVisualStyleBackColor = False
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(537, 97)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(28, 29)
        Me.Label80.TabIndex = 344
        Me.Label80.Text = "="
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(537, 42)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(22, 29)
        Me.Label79.TabIndex = 343
        Me.Label79.Text = "-"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(540, 148)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(22, 29)
        Me.Label81.TabIndex = 345
        Me.Label81.Text = "-"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(537, 200)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(28, 29)
        Me.Label82.TabIndex = 346
        Me.Label82.Text = "="
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label83.Location = New System.Drawing.Point(71, 4)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(198, 21)
        Me.Label83.TabIndex = 349
        Me.Label83.Text = "Enter Number of each"
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label87.Location = New System.Drawing.Point(98, 330)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(115, 22)
        Me.Label87.TabIndex = 13
        Me.Label87.Text = "Total only Coins"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'coinLabel
        '
        Me.coinLabel.BackColor = System.Drawing.Color.Transparent
        Me.coinLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coinLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.coinLabel.Location = New System.Drawing.Point(214, 329)
        Me.coinLabel.Name = "coinLabel"
        Me.coinLabel.Size = New System.Drawing.Size(100, 22)
        Me.coinLabel.TabIndex = 353
        Me.coinLabel.Text = "0.00"
        Me.coinLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'editdayBut
        '
        Me.editdayBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editdayBut.Location = New System.Drawing.Point(822, 406)
        Me.editdayBut.Name = "editdayBut"
        Me.editdayBut.Size = New System.Drawing.Size(73, 52)
        Me.editdayBut.TabIndex = 2
        Me.editdayBut.Tag = "Edit the Days Taking Totals for each Payment type. ( adds a Transaction to adjus" &
    "t. )"
        Me.editdayBut.Text = "Edit Amounts Before Log"
        Me.editdayBut.UseCompatibleTextRendering = True
        Me.editdayBut.UseVisualStyleBackColor = True
        '
        'paylabel8
        '
        Me.paylabel8.BackColor = System.Drawing.Color.LemonChiffon
        Me.paylabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paylabel8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.paylabel8.Location = New System.Drawing.Point(724, 408)
        Me.paylabel8.Name = "paylabel8"
        Me.paylabel8.Size = New System.Drawing.Size(93, 22)
        Me.paylabel8.TabIndex = 371
        Me.paylabel8.Text = "8 Cash"
        Me.paylabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'paylabel7
        '
        Me.paylabel7.BackColor = System.Drawing.Color.LemonChiffon
        Me.paylabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paylabel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.paylabel7.Location = New System.Drawing.Point(625, 408)
        Me.paylabel7.Name = "paylabel7"
        Me.paylabel7.Size = New System.Drawing.Size(93, 22)
        Me.paylabel7.TabIndex = 370
        Me.paylabel7.Text = "7 Eftpos"
        Me.paylabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'paylabel6
        '
        Me.paylabel6.BackColor = System.Drawing.Color.LemonChiffon
        Me.paylabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paylabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.paylabel6.Location = New System.Drawing.Point(526, 408)
        Me.paylabel6.Name = "paylabel6"
        Me.paylabel6.Size = New System.Drawing.Size(93, 22)
        Me.paylabel6.TabIndex = 369
        Me.paylabel6.Text = "6 Cheque"
        Me.paylabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'paylabel5
        '
        Me.paylabel5.BackColor = System.Drawing.Color.LemonChiffon
        Me.paylabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paylabel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.paylabel5.Location = New System.Drawing.Point(427, 409)
        Me.paylabel5.Name = "paylabel5"
        Me.paylabel5.Size = New System.Drawing.Size(93, 22)
        Me.paylabel5.TabIndex = 368
        Me.paylabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'paylabel4
        '
        Me.paylabel4.BackColor = System.Drawing.Color.LemonChiffon
        Me.paylabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paylabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.paylabel4.Location = New System.Drawing.Point(329, 408)
        Me.paylabel4.Name = "paylabel4"
        Me.paylabel4.Size = New System.Drawing.Size(93, 22)
        Me.paylabel4.TabIndex = 367
        Me.paylabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'paylabel3
        '
        Me.paylabel3.BackColor = System.Drawing.Color.LemonChiffon
        Me.paylabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paylabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.paylabel3.Location = New System.Drawing.Point(230, 408)
        Me.paylabel3.Name = "paylabel3"
        Me.paylabel3.Size = New System.Drawing.Size(93, 22)
        Me.paylabel3.TabIndex = 366
        Me.paylabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'paylabel2
        '
        Me.paylabel2.BackColor = System.Drawing.Color.LemonChiffon
        Me.paylabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paylabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.paylabel2.Location = New System.Drawing.Point(131, 408)
        Me.paylabel2.Name = "paylabel2"
        Me.paylabel2.Size = New System.Drawing.Size(93, 22)
        Me.paylabel2.TabIndex = 365
        Me.paylabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'paylabel1
        '
        Me.paylabel1.BackColor = System.Drawing.Color.LemonChiffon
        Me.paylabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paylabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.paylabel1.Location = New System.Drawing.Point(32, 408)
        Me.paylabel1.Name = "paylabel1"
        Me.paylabel1.Size = New System.Drawing.Size(93, 22)
        Me.paylabel1.TabIndex = 364
        Me.paylabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'payBox8
        '
        Me.payBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.payBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.payBox8.Location = New System.Drawing.Point(724, 435)
        Me.payBox8.Name = "payBox8"
        Me.payBox8.ReadOnly = True
        Me.payBox8.Size = New System.Drawing.Size(93, 22)
        Me.payBox8.TabIndex = 10
        Me.payBox8.Tag = "Press the Edit Button to change day Takings Totals."
        Me.payBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'payBox7
        '
        Me.payBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.payBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.payBox7.Location = New System.Drawing.Point(625, 435)
        Me.payBox7.Name = "payBox7"
        Me.payBox7.ReadOnly = True
        Me.payBox7.Size = New System.Drawing.Size(93, 22)
        Me.payBox7.TabIndex = 9
        Me.payBox7.Tag = "Press the Edit Button to change day Takings Totals."
        Me.payBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'payBox6
        '
        Me.payBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.payBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.payBox6.Location = New System.Drawing.Point(526, 435)
        Me.payBox6.Name = "payBox6"
        Me.payBox6.ReadOnly = True
        Me.payBox6.Size = New System.Drawing.Size(93, 22)
        Me.payBox6.TabIndex = 8
        Me.payBox6.Tag = "Press the Edit Button to change day Takings Totals."
        Me.payBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'payBox5
        '
        Me.payBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.payBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.payBox5.Location = New System.Drawing.Point(427, 435)
        Me.payBox5.Name = "payBox5"
        Me.payBox5.ReadOnly = True
        Me.payBox5.Size = New System.Drawing.Size(93, 22)
        Me.payBox5.TabIndex = 7
        Me.payBox5.Tag = "Press the Edit Button to change day Takings Totals."
        Me.payBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'payBox4
        '
        Me.payBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.payBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.payBox4.Location = New System.Drawing.Point(329, 435)
        Me.payBox4.Name = "payBox4"
        Me.payBox4.ReadOnly = True
        Me.payBox4.Size = New System.Drawing.Size(93, 22)
        Me.payBox4.TabIndex = 6
        Me.payBox4.Tag = "Press the Edit Button to change day Takings Totals."
        Me.payBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'payBox3
        '
        Me.payBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.payBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.payBox3.Location = New System.Drawing.Point(230, 435)
        Me.payBox3.Name = "payBox3"
        Me.payBox3.ReadOnly = True
        Me.payBox3.Size = New System.Drawing.Size(93, 22)
        Me.payBox3.TabIndex = 5
        Me.payBox3.Tag = "Press the Edit Button to change day Takings Totals."
        Me.payBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'payBox2
        '
        Me.payBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.payBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.payBox2.Location = New System.Drawing.Point(131, 435)
        Me.payBox2.Name = "payBox2"
        Me.payBox2.ReadOnly = True
        Me.payBox2.Size = New System.Drawing.Size(93, 22)
        Me.payBox2.TabIndex = 4
        Me.payBox2.Tag = "Press the Edit Button to change day Takings Totals."
        Me.payBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'payBox1
        '
        Me.payBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.payBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.payBox1.Location = New System.Drawing.Point(32, 435)
        Me.payBox1.Name = "payBox1"
        Me.payBox1.ReadOnly = True
        Me.payBox1.Size = New System.Drawing.Size(93, 22)
        Me.payBox1.TabIndex = 3
        Me.payBox1.Tag = "Press the Edit Button to change day Takings Totals."
        Me.payBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'doCalcBut
        '
        Me.doCalcBut.Location = New System.Drawing.Point(126, 516)
        Me.doCalcBut.Name = "doCalcBut"
        Me.doCalcBut.Size = New System.Drawing.Size(87, 36)
        Me.doCalcBut.TabIndex = 19
        Me.doCalcBut.Tag = "Calculates the Difference in drawer cash "
        Me.doCalcBut.Text = "Do Calc"
        Me.doCalcBut.UseVisualStyleBackColor = True
        Me.doCalcBut.Visible = False
        '
        'SavedrawBut
        '
        Me.SavedrawBut.Location = New System.Drawing.Point(33, 516)
        Me.SavedrawBut.Name = "SavedrawBut"
        Me.SavedrawBut.Size = New System.Drawing.Size(87, 36)
        Me.SavedrawBut.TabIndex = 17
        Me.SavedrawBut.Tag = "Click to save the amount of notes and coins and Start Float "
        Me.SavedrawBut.Text = "Save Drawer Count"
        Me.SavedrawBut.UseVisualStyleBackColor = True
        Me.SavedrawBut.Visible = False
        '
        'loadlast3but
        '
        Me.loadlast3but.BackColor = System.Drawing.Color.Transparent
        Me.loadlast3but.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.loadlast3but.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.loadlast3but.FlatAppearance.BorderSize = 0
        Me.loadlast3but.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.loadlast3but.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SeaShell
        Me.loadlast3but.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.loadlast3but.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loadlast3but.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.loadlast3but.Image = CType(resources.GetObject("loadlast3but.Image"), System.Drawing.Image)
        Me.loadlast3but.Location = New System.Drawing.Point(428, 480)
        Me.loadlast3but.Name = "loadlast3but"
        Me.loadlast3but.Size = New System.Drawing.Size(100, 70)
        Me.loadlast3but.TabIndex = 16
        Me.loadlast3but.Tag = "Click to Load the last saved settings, "
        Me.loadlast3but.Text = "Load Last Saved Settings"
        Me.loadlast3but.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.loadlast3but.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.loadlast3but.UseVisualStyleBackColor = False
        '
        'printset3but
        '
        Me.printset3but.BackColor = System.Drawing.Color.Transparent
        Me.printset3but.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.printset3but.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.printset3but.FlatAppearance.BorderSize = 0
        Me.printset3but.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.printset3but.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SeaShell
        Me.printset3but.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printset3but.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printset3but.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printset3but.Image = CType(resources.GetObject("printset3but.Image"), System.Drawing.Image)
        Me.printset3but.Location = New System.Drawing.Point(653, 480)
        Me.printset3but.Name = "printset3but"
        Me.printset3but.Size = New System.Drawing.Size(100, 70)
        Me.printset3but.TabIndex = 14
        Me.printset3but.Tag = "Click to Select the printer and it's setting."
        Me.printset3but.Text = "Pri&nter Setup"
        Me.printset3but.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.printset3but.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printset3but.UseVisualStyleBackColor = False
        '
        'lhead3but
        '
        Me.lhead3but.BackColor = System.Drawing.Color.Transparent
        Me.lhead3but.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.lhead3but.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.lhead3but.FlatAppearance.BorderSize = 0
        Me.lhead3but.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.lhead3but.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SeaShell
        Me.lhead3but.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lhead3but.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lhead3but.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lhead3but.Image = CType(resources.GetObject("lhead3but.Image"), System.Drawing.Image)
        Me.lhead3but.Location = New System.Drawing.Point(540, 480)
        Me.lhead3but.Name = "lhead3but"
        Me.lhead3but.Size = New System.Drawing.Size(100, 70)
        Me.lhead3but.TabIndex = 15
        Me.lhead3but.Tag = "Click to show  and edit your letter head."
        Me.lhead3but.Text = "Letter Head"
        Me.lhead3but.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lhead3but.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.lhead3but.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Transparent
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.Button7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SeaShell
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(766, 480)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(100, 70)
        Me.Button7.TabIndex = 13
        Me.Button7.Tag = "Click to return to main screen and save. "
        Me.Button7.Text = "&Save Return"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label58.Location = New System.Drawing.Point(19, 379)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(254, 21)
        Me.Label58.TabIndex = 283
        Me.Label58.Text = "Days Takings Payment Totals"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Transparent
        Me.Button6.Enabled = False
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Location = New System.Drawing.Point(16, 369)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(894, 100)
        Me.Button6.TabIndex = 281
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label10.Location = New System.Drawing.Point(922, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(2, 570)
        Me.Label10.TabIndex = 28
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label11.Location = New System.Drawing.Point(2, 570)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(922, 2)
        Me.Label11.TabIndex = 27
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(182, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(744, 2)
        Me.Label8.TabIndex = 26
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(2, 572)
        Me.Label9.TabIndex = 0
        '
        'DaysTakeCk
        '
        Me.DaysTakeCk.AutoSize = True
        Me.DaysTakeCk.BackColor = System.Drawing.Color.Transparent
        Me.DaysTakeCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DaysTakeCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DaysTakeCk.Location = New System.Drawing.Point(28, 223)
        Me.DaysTakeCk.Name = "DaysTakeCk"
        Me.DaysTakeCk.Size = New System.Drawing.Size(338, 19)
        Me.DaysTakeCk.TabIndex = 8
        Me.DaysTakeCk.Tag = "Tick to Turn OFF Days Takings Report.  (Default Unticked)"
        Me.DaysTakeCk.Text = "Tick to Turn OFF Days Takings Report.  (Default Unticked)"
        Me.DaysTakeCk.UseVisualStyleBackColor = False
        '
        'setupPanel
        '
        Me.setupPanel.BackColor = System.Drawing.Color.Transparent
        Me.setupPanel.BackgroundImage = CType(resources.GetObject("setupPanel.BackgroundImage"), System.Drawing.Image)
        Me.setupPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.setupPanel.Controls.Add(Me.allto5CentCk)
        Me.setupPanel.Controls.Add(Me.ArchivesCK)
        Me.setupPanel.Controls.Add(Me.Label59)
        Me.setupPanel.Controls.Add(Me.Label95)
        Me.setupPanel.Controls.Add(Me.keyOnCk)
        Me.setupPanel.Controls.Add(Me.autokeyCk)
        Me.setupPanel.Controls.Add(Me.Label94)
        Me.setupPanel.Controls.Add(Me.SBPriceEndBox)
        Me.setupPanel.Controls.Add(Me.SBPriceStartBox)
        Me.setupPanel.Controls.Add(Me.SBPartEndBox)
        Me.setupPanel.Controls.Add(Me.SBPartStartBox)
        Me.setupPanel.Controls.Add(Me.sbPreBox)
        Me.setupPanel.Controls.Add(Me.scrNoBox)
        Me.setupPanel.Controls.Add(Me.SignCk)
        Me.setupPanel.Controls.Add(Me.Label37)
        Me.setupPanel.Controls.Add(Me.LineDiscShowCk)
        Me.setupPanel.Controls.Add(Me.hotlockCk)
        Me.setupPanel.Controls.Add(Me.TotLockCk)
        Me.setupPanel.Controls.Add(Me.EditLockCk)
        Me.setupPanel.Controls.Add(Me.DisLockCk)
        Me.setupPanel.Controls.Add(Me.priceLockCk)
        Me.setupPanel.Controls.Add(Me.AddAndPhCk)
        Me.setupPanel.Controls.Add(Me.custPreBox)
        Me.setupPanel.Controls.Add(Me.Label40)
        Me.setupPanel.Controls.Add(Me.OrderOnlyUnpaidCk)
        Me.setupPanel.Controls.Add(Me.ArchLockCk)
        Me.setupPanel.Controls.Add(Me.showCostCk)
        Me.setupPanel.Controls.Add(Me.term7daysCk)
        Me.setupPanel.Controls.Add(Me.LastInvNoBox)
        Me.setupPanel.Controls.Add(Me.lastInvNoBut)
        Me.setupPanel.Controls.Add(Me.askChequeCk)
        Me.setupPanel.Controls.Add(Me.OrderCk)
        Me.setupPanel.Controls.Add(Me.bookDnBut)
        Me.setupPanel.Controls.Add(Me.BookUpbut)
        Me.setupPanel.Controls.Add(Me.Button11)
        Me.setupPanel.Controls.Add(Me.DaysTakeCk)
        Me.setupPanel.Controls.Add(Me.PointsBox)
        Me.setupPanel.Controls.Add(Me.defaultTaxBox)
        Me.setupPanel.Controls.Add(Me.SoundCk)
        Me.setupPanel.Controls.Add(Me.loadLastBut)
        Me.setupPanel.Controls.Add(Me.PrintSetBut)
        Me.setupPanel.Controls.Add(Me.okBut)
        Me.setupPanel.Controls.Add(Me.lettHeadBut)
        Me.setupPanel.Controls.Add(Me.AutoTaxRateCk)
        Me.setupPanel.Controls.Add(Me.InvBookBox)
        Me.setupPanel.Controls.Add(Me.FourDecCk)
        Me.setupPanel.Controls.Add(Me.FiveCentCk)
        Me.setupPanel.Controls.Add(Me.GstCk)
        Me.setupPanel.Controls.Add(Me.LaybuyBox)
        Me.setupPanel.Controls.Add(Me.Label41)
        Me.setupPanel.Controls.Add(Me.Label38)
        Me.setupPanel.Controls.Add(Me.PaidBox)
        Me.setupPanel.Controls.Add(Me.notpaidBox)
        Me.setupPanel.Controls.Add(Me.Label34)
        Me.setupPanel.Controls.Add(Me.Label35)
        Me.setupPanel.Controls.Add(Me.noteBox2)
        Me.setupPanel.Controls.Add(Me.noteBox1)
        Me.setupPanel.Controls.Add(Me.Label27)
        Me.setupPanel.Controls.Add(Me.Label26)
        Me.setupPanel.Controls.Add(Me.Label7)
        Me.setupPanel.Controls.Add(Me.Label6)
        Me.setupPanel.Controls.Add(Me.Label5)
        Me.setupPanel.Controls.Add(Me.Label4)
        Me.setupPanel.Controls.Add(Me.Label3)
        Me.setupPanel.Controls.Add(Me.Label48)
        Me.setupPanel.Controls.Add(Me.Label91)
        Me.setupPanel.Controls.Add(Me.Label90)
        Me.setupPanel.Controls.Add(Me.Label88)
        Me.setupPanel.Controls.Add(Me.Label92)
        Me.setupPanel.Controls.Add(Me.Label93)
        Me.setupPanel.Location = New System.Drawing.Point(23, 169)
        Me.setupPanel.Name = "setupPanel"
        Me.setupPanel.Size = New System.Drawing.Size(924, 572)
        Me.setupPanel.TabIndex = 12
        Me.setupPanel.Tag = "Example Apps  0400000000    info@vendor.example"
        '
        'allto5CentCk
        '
        Me.allto5CentCk.AutoSize = True
        Me.allto5CentCk.BackColor = System.Drawing.Color.Transparent
        Me.allto5CentCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.allto5CentCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.allto5CentCk.Location = New System.Drawing.Point(276, 124)
        Me.allto5CentCk.Name = "allto5CentCk"
        Me.allto5CentCk.Size = New System.Drawing.Size(95, 19)
        Me.allto5CentCk.TabIndex = 326
        Me.allto5CentCk.Tag = "Tick to round All payments to 5 cents"
        Me.allto5CentCk.Text = "All Round 5c"
        Me.allto5CentCk.UseVisualStyleBackColor = False
        '
        'ArchivesCK
        '
        Me.ArchivesCK.AutoSize = True
        Me.ArchivesCK.BackColor = System.Drawing.Color.Transparent
        Me.ArchivesCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArchivesCK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ArchivesCK.Location = New System.Drawing.Point(28, 198)
        Me.ArchivesCK.Name = "ArchivesCK"
        Me.ArchivesCK.Size = New System.Drawing.Size(312, 19)
        Me.ArchivesCK.TabIndex = 7
        Me.ArchivesCK.Tag = "Tick to Turn OFF Archives of sales, (Default Unticked)"
        Me.ArchivesCK.Text = "Tick to Turn OFF Archives of sales, (Default Unticked)"
        Me.ArchivesCK.UseVisualStyleBackColor = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label59.Location = New System.Drawing.Point(549, 270)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(163, 16)
        Me.Label59.TabIndex = 325
        Me.Label59.Text = "POS Pin Code Options"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label95.Location = New System.Drawing.Point(390, 157)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(363, 15)
        Me.Label95.TabIndex = 324
        Me.Label95.Tag = ""
        Me.Label95.Text = "Quote and Estimate Notes and options are set in Invoicing setups."
        '
        'keyOnCk
        '
        Me.keyOnCk.AutoSize = True
        Me.keyOnCk.BackColor = System.Drawing.Color.Transparent
        Me.keyOnCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.keyOnCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.keyOnCk.Location = New System.Drawing.Point(246, 425)
        Me.keyOnCk.Name = "keyOnCk"
        Me.keyOnCk.Size = New System.Drawing.Size(142, 19)
        Me.keyOnCk.TabIndex = 20
        Me.keyOnCk.Tag = "When checked, The On Screen Kepad will always show.  ( for touch screens )"
        Me.keyOnCk.Text = "Always show Keypad."
        Me.keyOnCk.UseVisualStyleBackColor = False
        '
        'autokeyCk
        '
        Me.autokeyCk.AutoSize = True
        Me.autokeyCk.BackColor = System.Drawing.Color.Transparent
        Me.autokeyCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.autokeyCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.autokeyCk.Location = New System.Drawing.Point(28, 424)
        Me.autokeyCk.Name = "autokeyCk"
        Me.autokeyCk.Size = New System.Drawing.Size(216, 19)
        Me.autokeyCk.TabIndex = 19
        Me.autokeyCk.Tag = "When checked, The On Screen Kepad will show only when Input is needed."
        Me.autokeyCk.Text = "Show Touch Keypad when needed"
        Me.autokeyCk.UseVisualStyleBackColor = False
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label94.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label94.Location = New System.Drawing.Point(472, 215)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(119, 13)
        Me.Label94.TabIndex = 321
        Me.Label94.Text = "Leave empty for none   "
        '
        'SBPriceEndBox
        '
        Me.SBPriceEndBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SBPriceEndBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SBPriceEndBox.Location = New System.Drawing.Point(862, 229)
        Me.SBPriceEndBox.MaxLength = 2
        Me.SBPriceEndBox.Name = "SBPriceEndBox"
        Me.SBPriceEndBox.Size = New System.Drawing.Size(31, 21)
        Me.SBPriceEndBox.TabIndex = 36
        Me.SBPriceEndBox.Tag = "Enter the number of the form below you wish to use for Invoicing."
        Me.SBPriceEndBox.Text = " 12"
        Me.SBPriceEndBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SBPriceStartBox
        '
        Me.SBPriceStartBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SBPriceStartBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SBPriceStartBox.Location = New System.Drawing.Point(806, 229)
        Me.SBPriceStartBox.MaxLength = 2
        Me.SBPriceStartBox.Name = "SBPriceStartBox"
        Me.SBPriceStartBox.Size = New System.Drawing.Size(31, 21)
        Me.SBPriceStartBox.TabIndex = 35
        Me.SBPriceStartBox.Tag = "Enter the number of the form below you wish to use for Invoicing."
        Me.SBPriceStartBox.Text = "9 "
        Me.SBPriceStartBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SBPartEndBox
        '
        Me.SBPartEndBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SBPartEndBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SBPartEndBox.Location = New System.Drawing.Point(697, 229)
        Me.SBPartEndBox.MaxLength = 2
        Me.SBPartEndBox.Name = "SBPartEndBox"
        Me.SBPartEndBox.Size = New System.Drawing.Size(31, 21)
        Me.SBPartEndBox.TabIndex = 34
        Me.SBPartEndBox.Tag = "Enter the number of the form below you wish to use for Invoicing."
        Me.SBPartEndBox.Text = "8 "
        Me.SBPartEndBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SBPartStartBox
        '
        Me.SBPartStartBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SBPartStartBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SBPartStartBox.Location = New System.Drawing.Point(641, 229)
        Me.SBPartStartBox.MaxLength = 2
        Me.SBPartStartBox.Name = "SBPartStartBox"
        Me.SBPartStartBox.Size = New System.Drawing.Size(31, 21)
        Me.SBPartStartBox.TabIndex = 33
        Me.SBPartStartBox.Tag = "Enter the Part Barcode"
        Me.SBPartStartBox.Text = "3 "
        Me.SBPartStartBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'sbPreBox
        '
        Me.sbPreBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbPreBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.sbPreBox.Location = New System.Drawing.Point(518, 229)
        Me.sbPreBox.MaxLength = 3
        Me.sbPreBox.Name = "sbPreBox"
        Me.sbPreBox.Size = New System.Drawing.Size(34, 21)
        Me.sbPreBox.TabIndex = 32
        Me.sbPreBox.Tag = "Enter the Barcode Prefix eg. [ 02 ]"
        Me.sbPreBox.Text = "02"
        Me.sbPreBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'scrNoBox
        '
        Me.scrNoBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scrNoBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.scrNoBox.Location = New System.Drawing.Point(348, 397)
        Me.scrNoBox.MaxLength = 1
        Me.scrNoBox.Name = "scrNoBox"
        Me.scrNoBox.Size = New System.Drawing.Size(31, 21)
        Me.scrNoBox.TabIndex = 18
        Me.scrNoBox.Tag = "Enter the number of the form below you wish to use for Invoicing."
        Me.scrNoBox.Text = " "
        Me.scrNoBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SignCk
        '
        Me.SignCk.AutoSize = True
        Me.SignCk.BackColor = System.Drawing.Color.Transparent
        Me.SignCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SignCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SignCk.Location = New System.Drawing.Point(28, 399)
        Me.SignCk.Name = "SignCk"
        Me.SignCk.Size = New System.Drawing.Size(230, 19)
        Me.SignCk.TabIndex = 16
        Me.SignCk.Tag = "Tick to: Ask for a Signature On Unpaid Invoice A touch screen is required."
        Me.SignCk.Text = "Ask for Signature On Unpaid Invoices."
        Me.SignCk.UseVisualStyleBackColor = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(256, 400)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(93, 15)
        Me.Label37.TabIndex = 17
        Me.Label37.Text = "Use Screen No."
        '
        'LineDiscShowCk
        '
        Me.LineDiscShowCk.AutoSize = True
        Me.LineDiscShowCk.BackColor = System.Drawing.Color.Transparent
        Me.LineDiscShowCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LineDiscShowCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LineDiscShowCk.Location = New System.Drawing.Point(28, 374)
        Me.LineDiscShowCk.Name = "LineDiscShowCk"
        Me.LineDiscShowCk.Size = New System.Drawing.Size(230, 19)
        Me.LineDiscShowCk.TabIndex = 15
        Me.LineDiscShowCk.Tag = "Tick to have the Discount shown under the line item on the invoice."
        Me.LineDiscShowCk.Text = "Show Line Discounts under Item Line"
        Me.LineDiscShowCk.UseVisualStyleBackColor = False
        '
        'hotlockCk
        '
        Me.hotlockCk.AutoSize = True
        Me.hotlockCk.BackColor = System.Drawing.Color.Transparent
        Me.hotlockCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hotlockCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.hotlockCk.Location = New System.Drawing.Point(414, 323)
        Me.hotlockCk.Name = "hotlockCk"
        Me.hotlockCk.Size = New System.Drawing.Size(412, 19)
        Me.hotlockCk.TabIndex = 38
        Me.hotlockCk.Tag = "Tick this option to SETUP Change Pin Lock Hot Key setup changes.  Only if a Pin i" &
    "s used."
        Me.hotlockCk.Text = "Tick this option to Lock Hot Key setup changes with the POS Setup Pin. "
        Me.hotlockCk.UseVisualStyleBackColor = False
        '
        'TotLockCk
        '
        Me.TotLockCk.AutoSize = True
        Me.TotLockCk.BackColor = System.Drawing.Color.Transparent
        Me.TotLockCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotLockCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TotLockCk.Location = New System.Drawing.Point(414, 423)
        Me.TotLockCk.Name = "TotLockCk"
        Me.TotLockCk.Size = New System.Drawing.Size(389, 19)
        Me.TotLockCk.TabIndex = 42
        Me.TotLockCk.Tag = "Tick this option to ""POS Change Pin"" Lock  Total Adjustments.  Only  if a Pin is" &
    " used."
        Me.TotLockCk.Text = "Tick this option to Lock Total Adjustments with the POS Change Pin"
        Me.TotLockCk.UseVisualStyleBackColor = False
        '
        'EditLockCk
        '
        Me.EditLockCk.AutoSize = True
        Me.EditLockCk.BackColor = System.Drawing.Color.Transparent
        Me.EditLockCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditLockCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    End Sub

End Class
End Namespace
