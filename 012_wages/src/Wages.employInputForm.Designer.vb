Partial Class employInputForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(employInputForm))
        Me.Docbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Docbut.UseVisualStyleBackColor = False
        Me.lsldueBox.BackColor = System.Drawing.Color.White
        Me.lsldueBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsldueBox.Location = New System.Drawing.Point(255, 471)
        Me.lsldueBox.MaxLength = 10
        Me.lsldueBox.Name = "lsldueBox"
        Me.lsldueBox.Size = New System.Drawing.Size(81, 22)
        Me.lsldueBox.TabIndex = 35
        Me.lsldueBox.Tag = "Enter Long Service Leave days due to employee. "
        Me.lsldueBox.Text = " "
        '
        'lslBox
        '
        Me.lslBox.BackColor = System.Drawing.Color.White
        Me.lslBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lslBox.Location = New System.Drawing.Point(136, 472)
        Me.lslBox.MaxLength = 6
        Me.lslBox.Name = "lslBox"
        Me.lslBox.Size = New System.Drawing.Size(48, 22)
        Me.lslBox.TabIndex = 34
        Me.lslBox.Tag = "Enter  the number of Long Service Leave days given per year in days. (4.3335) day" &
    "s per year  ="
        Me.lslBox.Text = " "
        '
        'payTypeCombo
        '
        Me.payTypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.payTypeCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.payTypeCombo.FormattingEnabled = True
        Me.payTypeCombo.Items.AddRange(New Object() {"0 = Not Employed", "1 = Salary (Fixed)", "2 = Full Time", "3 = Part Time (Perm)", "4 = Casual Part Time", "5 = Labour Hire", "6 = Voluntary Agreement", "7 = Death Beneficiary", "8 = Director/Shareholder/Family"})
        Me.payTypeCombo.Location = New System.Drawing.Point(138, 336)
        Me.payTypeCombo.Name = "payTypeCombo"
        Me.payTypeCombo.Size = New System.Drawing.Size(195, 24)
        Me.payTypeCombo.TabIndex = 16
        Me.payTypeCombo.Tag = "Set Employment Type."
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(13, 336)
        Me.Label56.Margin = New System.Windows.Forms.Padding(3)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(124, 25)
        Me.Label56.TabIndex = 270
        Me.Label56.Tag = ""
        Me.Label56.Text = "Income wage Type "
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'taxScBut
        '
        Me.taxScBut.BackColor = System.Drawing.Color.Transparent
        Me.taxScBut.BackgroundImage = CType(resources.GetObject("taxScBut.BackgroundImage"), System.Drawing.Image)
        Me.taxScBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.taxScBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.taxScBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.taxScBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.taxScBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.taxScBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taxScBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.taxScBut.Location = New System.Drawing.Point(173, 558)
        Me.taxScBut.Name = "taxScBut"
        Me.taxScBut.Size = New System.Drawing.Size(128, 29)
        Me.taxScBut.TabIndex = 40
        Me.taxScBut.TabStop = False
        Me.taxScBut.Tag = "Click to automatically set tax Scale."
        Me.taxScBut.Text = "Auto Set tax Scale"
        Me.taxScBut.UseVisualStyleBackColor = False
        '
        'TaxScaleBox
        '
        Me.TaxScaleBox.BackColor = System.Drawing.Color.White
        Me.TaxScaleBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TaxScaleBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxScaleBox.Location = New System.Drawing.Point(137, 562)
        Me.TaxScaleBox.MaxLength = 1
        Me.TaxScaleBox.Name = "TaxScaleBox"
        Me.TaxScaleBox.Size = New System.Drawing.Size(26, 22)
        Me.TaxScaleBox.TabIndex = 39
        Me.TaxScaleBox.Tag = "Enter Tax Scale number 1 to 7  or 0 = dont use a scale use adjustmenst for tax  o" &
    "r enter manually "
        Me.TaxScaleBox.Text = "0 "
        Me.TaxScaleBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'levLoadBox
        '
        Me.levLoadBox.BackColor = System.Drawing.Color.White
        Me.levLoadBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.levLoadBox.Location = New System.Drawing.Point(449, 419)
        Me.levLoadBox.MaxLength = 4
        Me.levLoadBox.Name = "levLoadBox"
        Me.levLoadBox.Size = New System.Drawing.Size(42, 22)
        Me.levLoadBox.TabIndex = 31
        Me.levLoadBox.Tag = "Enter leave loading on holidays eg. 17%"
        Me.levLoadBox.Text = " "
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(19, 37)
        Me.Label31.Margin = New System.Windows.Forms.Padding(3)
        Me.Label31.Name = "Label31"
        Me.Label31.Padding = New System.Windows.Forms.Padding(5, 3, 1, 3)
        Me.Label31.Size = New System.Drawing.Size(115, 25)
        Me.Label31.TabIndex = 249
        Me.Label31.Tag = "Description of transaction"
        Me.Label31.Text = "Tax File Number"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TaxfileBox
        '
        Me.TaxfileBox.BackColor = System.Drawing.Color.White
        Me.TaxfileBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxfileBox.Location = New System.Drawing.Point(136, 37)
        Me.TaxfileBox.MaxLength = 14
        Me.TaxfileBox.Name = "TaxfileBox"
        Me.TaxfileBox.Size = New System.Drawing.Size(168, 22)
        Me.TaxfileBox.TabIndex = 1
        Me.TaxfileBox.Tag = "Enter the Employee Tax File Number."
        '
        'PictureText
        '
        Me.PictureText.AcceptsReturn = True
        Me.PictureText.BackColor = System.Drawing.Color.LemonChiffon
        Me.PictureText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictureText.Location = New System.Drawing.Point(577, 222)
        Me.PictureText.MaxLength = 30
        Me.PictureText.Name = "PictureText"
        Me.PictureText.ReadOnly = True
        Me.PictureText.Size = New System.Drawing.Size(199, 22)
        Me.PictureText.TabIndex = 47
        Me.PictureText.TabStop = False
        Me.PictureText.Tag = "Set employee picture file name"
        '
        'sickDueBox
        '
        Me.sickDueBox.BackColor = System.Drawing.Color.White
        Me.sickDueBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sickDueBox.Location = New System.Drawing.Point(255, 445)
        Me.sickDueBox.MaxLength = 10
        Me.sickDueBox.Name = "sickDueBox"
        Me.sickDueBox.Size = New System.Drawing.Size(81, 22)
        Me.sickDueBox.TabIndex = 33
        Me.sickDueBox.Tag = "Enter Sick days due to employee. "
        Me.sickDueBox.Text = " "
        '
        'holiDueBox
        '
        Me.holiDueBox.BackColor = System.Drawing.Color.White
        Me.holiDueBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.holiDueBox.Location = New System.Drawing.Point(255, 419)
        Me.holiDueBox.MaxLength = 10
        Me.holiDueBox.Name = "holiDueBox"
        Me.holiDueBox.Size = New System.Drawing.Size(81, 22)
        Me.holiDueBox.TabIndex = 30
        Me.holiDueBox.Tag = "Enter Holidays due to employee. "
        Me.holiDueBox.Text = " "
        '
        'memoBox
        '
        Me.memoBox.BackColor = System.Drawing.Color.White
        Me.memoBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memoBox.HideSelection = False
        Me.memoBox.Location = New System.Drawing.Point(172, 593)
        Me.memoBox.MaxLength = 255
        Me.memoBox.Name = "memoBox"
        Me.memoBox.Size = New System.Drawing.Size(698, 21)
        Me.memoBox.TabIndex = 41
        Me.memoBox.Tag = "Enter memo for Employee"
        Me.memoBox.Text = " "
        Me.memoBox.WordWrap = False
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
        Me.exitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitbut.Image = CType(resources.GetObject("exitbut.Image"), System.Drawing.Image)
        Me.exitbut.Location = New System.Drawing.Point(788, 80)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(83, 27)
        Me.exitbut.TabIndex = 27
        Me.exitbut.Tag = "Click to exit without saving changes"
        Me.exitbut.Text = "E&xit"
        Me.exitbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.exitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitbut.UseVisualStyleBackColor = False
        Me.exitbut.Visible = False
        '
        'holiBox
        '
        Me.holiBox.BackColor = System.Drawing.Color.White
        Me.holiBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.holiBox.Location = New System.Drawing.Point(136, 420)
        Me.holiBox.MaxLength = 5
        Me.holiBox.Name = "holiBox"
        Me.holiBox.Size = New System.Drawing.Size(48, 22)
        Me.holiBox.TabIndex = 29
        Me.holiBox.Tag = "Enter  the number of Holidays given per year in days."
        Me.holiBox.Text = " "
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(19, 271)
        Me.Label27.Margin = New System.Windows.Forms.Padding(3)
        Me.Label27.Name = "Label27"
        Me.Label27.Padding = New System.Windows.Forms.Padding(5, 3, 1, 3)
        Me.Label27.Size = New System.Drawing.Size(115, 25)
        Me.Label27.TabIndex = 70
        Me.Label27.Tag = ""
        Me.Label27.Text = "Email  Address"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EmailBox
        '
        Me.EmailBox.BackColor = System.Drawing.Color.White
        Me.EmailBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailBox.Location = New System.Drawing.Point(136, 272)
        Me.EmailBox.MaxLength = 48
        Me.EmailBox.Name = "EmailBox"
        Me.EmailBox.Size = New System.Drawing.Size(361, 22)
        Me.EmailBox.TabIndex = 14
        Me.EmailBox.Tag = "Enter the email address for the Employee."
        Me.EmailBox.Text = " "
        '
        'mobBox
        '
        Me.mobBox.BackColor = System.Drawing.Color.White
        Me.mobBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobBox.Location = New System.Drawing.Point(365, 246)
        Me.mobBox.MaxLength = 14
        Me.mobBox.Name = "mobBox"
        Me.mobBox.Size = New System.Drawing.Size(132, 22)
        Me.mobBox.TabIndex = 13
        Me.mobBox.Tag = "Enter the mobile number / Double Click to Dial Number."
        Me.mobBox.Text = " "
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(19, 297)
        Me.Label23.Margin = New System.Windows.Forms.Padding(3)
        Me.Label23.Name = "Label23"
        Me.Label23.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label23.Size = New System.Drawing.Size(115, 25)
        Me.Label23.TabIndex = 63
        Me.Label23.Tag = ""
        Me.Label23.Text = "Job Title"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sexBox
        '
        Me.sexBox.BackColor = System.Drawing.Color.White
        Me.sexBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.sexBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sexBox.Location = New System.Drawing.Point(136, 142)
        Me.sexBox.MaxLength = 1
        Me.sexBox.Name = "sexBox"
        Me.sexBox.Size = New System.Drawing.Size(26, 22)
        Me.sexBox.TabIndex = 6
        Me.sexBox.Tag = "Enter employee Sex M or F or O other. "
        Me.sexBox.Text = "M"
        Me.sexBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Sickbox
        '
        Me.Sickbox.BackColor = System.Drawing.Color.White
        Me.Sickbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sickbox.Location = New System.Drawing.Point(136, 446)
        Me.Sickbox.MaxLength = 5
        Me.Sickbox.Name = "Sickbox"
        Me.Sickbox.Size = New System.Drawing.Size(48, 22)
        Me.Sickbox.TabIndex = 32
        Me.Sickbox.Tag = "Enter  the number of Sick days given per year in days."
        Me.Sickbox.Text = " "
        '
        'Faxbox
        '
        Me.Faxbox.BackColor = System.Drawing.Color.White
        Me.Faxbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Faxbox.Location = New System.Drawing.Point(365, 220)
        Me.Faxbox.MaxLength = 14
        Me.Faxbox.Name = "Faxbox"
        Me.Faxbox.Size = New System.Drawing.Size(132, 22)
        Me.Faxbox.TabIndex = 11
        Me.Faxbox.Tag = "Enter the Next of kin / Spouse Mobile  /  Double Click to Dial Number."
        Me.Faxbox.Text = " "
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(18, 244)
        Me.Label12.Margin = New System.Windows.Forms.Padding(3)
        Me.Label12.Name = "Label12"
        Me.Label12.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label12.Size = New System.Drawing.Size(115, 25)
        Me.Label12.TabIndex = 21
        Me.Label12.Tag = ""
        Me.Label12.Text = "Phone  Number"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'phbox
        '
        Me.phbox.BackColor = System.Drawing.Color.White
        Me.phbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.phbox.Location = New System.Drawing.Point(136, 246)
        Me.phbox.MaxLength = 14
        Me.phbox.Name = "phbox"
        Me.phbox.Size = New System.Drawing.Size(111, 22)
        Me.phbox.TabIndex = 12
        Me.phbox.Tag = "Enter the phone number /  Double Click to Dial Number."
        '
        'banklabel
        '
        Me.banklabel.BackColor = System.Drawing.Color.Transparent
        Me.banklabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.banklabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.banklabel.Location = New System.Drawing.Point(18, 89)
        Me.banklabel.Margin = New System.Windows.Forms.Padding(3)
        Me.banklabel.Name = "banklabel"
        Me.banklabel.Padding = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.banklabel.Size = New System.Drawing.Size(115, 22)
        Me.banklabel.TabIndex = 19
        Me.banklabel.Tag = ""
        Me.banklabel.Text = "Middle  Name"
        Me.banklabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MidNamebox
        '
        Me.MidNamebox.BackColor = System.Drawing.Color.White
        Me.MidNamebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MidNamebox.Location = New System.Drawing.Point(136, 89)
        Me.MidNamebox.MaxLength = 30
        Me.MidNamebox.Name = "MidNamebox"
        Me.MidNamebox.Size = New System.Drawing.Size(361, 22)
        Me.MidNamebox.TabIndex = 4
        Me.MidNamebox.Tag = "Enter any other given middle names."
        Me.MidNamebox.Text = " "
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(18, 220)
        Me.Label10.Margin = New System.Windows.Forms.Padding(3)
        Me.Label10.Name = "Label10"
        Me.Label10.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label10.Size = New System.Drawing.Size(115, 22)
        Me.Label10.TabIndex = 17
        Me.Label10.Tag = ""
        Me.Label10.Text = "Post  Code"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pcodebox1
        '
        Me.Pcodebox1.BackColor = System.Drawing.Color.White
        Me.Pcodebox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pcodebox1.Location = New System.Drawing.Point(136, 220)
        Me.Pcodebox1.MaxLength = 8
        Me.Pcodebox1.Name = "Pcodebox1"
        Me.Pcodebox1.Size = New System.Drawing.Size(80, 22)
        Me.Pcodebox1.TabIndex = 10
        Me.Pcodebox1.Tag = "Enter the post code"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(18, 194)
        Me.Label9.Margin = New System.Windows.Forms.Padding(3)
        Me.Label9.Name = "Label9"
        Me.Label9.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.Label9.Size = New System.Drawing.Size(115, 25)
        Me.Label9.TabIndex = 15
        Me.Label9.Tag = ""
        Me.Label9.Text = "City  / Suburb"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'citybox1
        '
        Me.citybox1.BackColor = System.Drawing.Color.White
        Me.citybox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.citybox1.Location = New System.Drawing.Point(136, 194)
        Me.citybox1.MaxLength = 26
        Me.citybox1.Name = "citybox1"
        Me.citybox1.Size = New System.Drawing.Size(259, 22)
        Me.citybox1.TabIndex = 9
        Me.citybox1.Tag = "Enter the city and state "
        Me.citybox1.Text = " "
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(18, 168)
        Me.Label8.Margin = New System.Windows.Forms.Padding(3)
        Me.Label8.Name = "Label8"
        Me.Label8.Padding = New System.Windows.Forms.Padding(4, 3, 0, 3)
        Me.Label8.Size = New System.Drawing.Size(115, 25)
        Me.Label8.TabIndex = 13
        Me.Label8.Tag = ""
        Me.Label8.Text = "Street  Address"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Addressbox1
        '
        Me.Addressbox1.BackColor = System.Drawing.Color.White
        Me.Addressbox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Addressbox1.Location = New System.Drawing.Point(136, 168)
        Me.Addressbox1.MaxLength = 76
        Me.Addressbox1.Name = "Addressbox1"
        Me.Addressbox1.Size = New System.Drawing.Size(361, 22)
        Me.Addressbox1.TabIndex = 8
        Me.Addressbox1.Tag = "Enter Street address or Po Box number."
        Me.Addressbox1.Text = " "
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(18, 63)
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
        Me.Firstbox.Location = New System.Drawing.Point(136, 63)
        Me.Firstbox.MaxLength = 15
        Me.Firstbox.Name = "Firstbox"
        Me.Firstbox.Size = New System.Drawing.Size(168, 22)
        Me.Firstbox.TabIndex = 3
        Me.Firstbox.Tag = "Enter the first name of employee.  "
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(18, 11)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.Label1.Size = New System.Drawing.Size(115, 25)
        Me.Label1.TabIndex = 2
        Me.Label1.Tag = "Name or details of this transaction"
        Me.Label1.Text = "Surname"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'namebox
        '
        Me.namebox.BackColor = System.Drawing.Color.White
        Me.namebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.namebox.Location = New System.Drawing.Point(136, 11)
        Me.namebox.MaxLength = 30
        Me.namebox.Name = "namebox"
        Me.namebox.Size = New System.Drawing.Size(361, 22)
        Me.namebox.TabIndex = 0
        Me.namebox.Tag = "Enter  the employee  Surname."
        '
        'MemoCk
        '
        Me.MemoCk.AutoSize = True
        Me.MemoCk.BackColor = System.Drawing.Color.Transparent
        Me.MemoCk.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MemoCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MemoCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MemoCk.Location = New System.Drawing.Point(9, 594)
        Me.MemoCk.Name = "MemoCk"
        Me.MemoCk.Size = New System.Drawing.Size(156, 20)
        Me.MemoCk.TabIndex = 42
        Me.MemoCk.Tag = "Click to tag memo to show when doing pay run."
        Me.MemoCk.Text = "Check to show &Memo "
        Me.MemoCk.UseVisualStyleBackColor = False
        '
        'DepRemitLabel
        '
        Me.DepRemitLabel.BackColor = System.Drawing.Color.Transparent
        Me.DepRemitLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DepRemitLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DepRemitLabel.Location = New System.Drawing.Point(18, 590)
        Me.DepRemitLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.DepRemitLabel.Name = "DepRemitLabel"
        Me.DepRemitLabel.Padding = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.DepRemitLabel.Size = New System.Drawing.Size(843, 23)
        Me.DepRemitLabel.TabIndex = 55
        Me.DepRemitLabel.Tag = ""
        '
        'jobTitleBox
        '
        Me.jobTitleBox.BackColor = System.Drawing.Color.White
        Me.jobTitleBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.jobTitleBox.Location = New System.Drawing.Point(136, 298)
        Me.jobTitleBox.MaxLength = 30
        Me.jobTitleBox.Name = "jobTitleBox"
        Me.jobTitleBox.Size = New System.Drawing.Size(361, 22)
        Me.jobTitleBox.TabIndex = 15
        Me.jobTitleBox.Tag = "Enter the Job Title for the employee."
        Me.jobTitleBox.Text = " "
        '
        'SpousenamBox
        '
        Me.SpousenamBox.BackColor = System.Drawing.Color.White
        Me.SpousenamBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpousenamBox.Location = New System.Drawing.Point(136, 115)
        Me.SpousenamBox.MaxLength = 40
        Me.SpousenamBox.Name = "SpousenamBox"
        Me.SpousenamBox.Size = New System.Drawing.Size(210, 22)
        Me.SpousenamBox.TabIndex = 5
        Me.SpousenamBox.Tag = "Enter the Next of Kin's First Name and or surname."
        Me.SpousenamBox.Text = " "
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(12, 144)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(125, 21)
        Me.Label5.TabIndex = 89
        Me.Label5.Tag = ""
        Me.Label5.Text = "M=male  F=female "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(12, 114)
        Me.Label22.Margin = New System.Windows.Forms.Padding(0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(141, 25)
        Me.Label22.TabIndex = 45
        Me.Label22.Text = "Next Of Kin Name"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(240, 247)
        Me.Label26.Margin = New System.Windows.Forms.Padding(3)
        Me.Label26.Name = "Label26"
        Me.Label26.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label26.Size = New System.Drawing.Size(121, 19)
        Me.Label26.TabIndex = 68
        Me.Label26.Tag = ""
        Me.Label26.Text = "Mobile  Number"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(219, 220)
        Me.Label13.Margin = New System.Windows.Forms.Padding(3)
        Me.Label13.Name = "Label13"
        Me.Label13.Padding = New System.Windows.Forms.Padding(1)
        Me.Label13.Size = New System.Drawing.Size(154, 22)
        Me.Label13.TabIndex = 23
        Me.Label13.Tag = ""
        Me.Label13.Text = "Kin / Spouse Ph/Mobile"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(332, 419)
        Me.Label47.Margin = New System.Windows.Forms.Padding(3)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(120, 22)
        Me.Label47.TabIndex = 255
        Me.Label47.Tag = ""
        Me.Label47.Text = "Leave Loading %"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DOBBox
        '
        Me.DOBBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DOBBox.CalendarFont = New System.Drawing.Font("Arial", 8.25!)
        Me.DOBBox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DOBBox.Location = New System.Drawing.Point(378, 63)
        Me.DOBBox.Name = "DOBBox"
        Me.DOBBox.Size = New System.Drawing.Size(119, 22)
        Me.DOBBox.TabIndex = 2
        '
        'StartDatebox
        '
        Me.StartDatebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartDatebox.CalendarFont = New System.Drawing.Font("Arial", 8.25!)
        Me.StartDatebox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.StartDatebox.Location = New System.Drawing.Point(265, 142)
        Me.StartDatebox.Name = "StartDatebox"
        Me.StartDatebox.Size = New System.Drawing.Size(110, 22)
        Me.StartDatebox.TabIndex = 7
        Me.StartDatebox.Tag = "Enter date when first employed."
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(165, 141)
        Me.Label19.Margin = New System.Windows.Forms.Padding(3)
        Me.Label19.Name = "Label19"
        Me.Label19.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label19.Size = New System.Drawing.Size(102, 22)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "Employed Date "
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.UseCompatibleTextRendering = True
        '
        'ageLabel
        '
        Me.ageLabel.BackColor = System.Drawing.Color.Transparent
        Me.ageLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ageLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ageLabel.Location = New System.Drawing.Point(352, 38)
        Me.ageLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.ageLabel.Name = "ageLabel"
        Me.ageLabel.Size = New System.Drawing.Size(147, 21)
        Me.ageLabel.TabIndex = 275
        Me.ageLabel.Tag = ""
        Me.ageLabel.Text = "YMD"
        Me.ageLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'empTimeLabel
        '
        Me.empTimeLabel.BackColor = System.Drawing.Color.Transparent
        Me.empTimeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.empTimeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.empTimeLabel.Location = New System.Drawing.Point(378, 142)
        Me.empTimeLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.empTimeLabel.Name = "empTimeLabel"
        Me.empTimeLabel.Size = New System.Drawing.Size(119, 21)
        Me.empTimeLabel.TabIndex = 282
        Me.empTimeLabel.Tag = ""
        Me.empTimeLabel.Text = "YMD"
        Me.empTimeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Red
        Me.Button2.BackgroundImage = My.Resources.Resources.butexit
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(552, 222)
        Me.Button2.Margin = New System.Windows.Forms.Padding(0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(22, 22)
        Me.Button2.TabIndex = 283
        Me.Button2.TabStop = False
        Me.Button2.Tag = "Click to Remove employee Picture"
        Me.Button2.Text = "      X"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(505, 221)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 25)
        Me.Label2.TabIndex = 243
        Me.Label2.Tag = ""
        Me.Label2.Text = "Picture "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(352, 110)
        Me.Label63.Margin = New System.Windows.Forms.Padding(3)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(137, 33)
        Me.Label63.TabIndex = 293
        Me.Label63.Tag = ""
        Me.Label63.Text = "Use Document to keep other details on next of kin."
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Statebox
        '
        Me.Statebox.BackColor = System.Drawing.Color.White
        Me.Statebox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Statebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Statebox.Location = New System.Drawing.Point(436, 194)
        Me.Statebox.MaxLength = 4
        Me.Statebox.Name = "Statebox"
        Me.Statebox.Size = New System.Drawing.Size(61, 22)
        Me.Statebox.TabIndex = 10
        Me.Statebox.Tag = "Enter State eg: WA,  NSW, SA, VIC, QLD, NT   "
        Me.Statebox.Text = " "
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label68.Location = New System.Drawing.Point(399, 193)
        Me.Label68.Margin = New System.Windows.Forms.Padding(3)
        Me.Label68.Name = "Label68"
        Me.Label68.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.Label68.Size = New System.Drawing.Size(40, 25)
        Me.Label68.TabIndex = 296
        Me.Label68.Tag = ""
        Me.Label68.Text = "State"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'paymentbut
        '
        Me.paymentbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.paymentbut.BackgroundImage = CType(resources.GetObject("paymentbut.BackgroundImage"), System.Drawing.Image)
        Me.paymentbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.paymentbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.paymentbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.paymentbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.paymentbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.paymentbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paymentbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.paymentbut.Image = CType(resources.GetObject("paymentbut.Image"), System.Drawing.Image)
        Me.paymentbut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.paymentbut.Location = New System.Drawing.Point(339, 330)
        Me.paymentbut.Name = "paymentbut"
        Me.paymentbut.Padding = New System.Windows.Forms.Padding(4, 0, 0, 4)
        Me.paymentbut.Size = New System.Drawing.Size(150, 35)
        Me.paymentbut.TabIndex = 303
        Me.paymentbut.Tag = "Click to print Employee details"
        Me.paymentbut.Text = "Payment Settings"
        Me.paymentbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.paymentbut.UseVisualStyleBackColor = False
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label77.Location = New System.Drawing.Point(9, 325)
        Me.Label77.Margin = New System.Windows.Forms.Padding(3)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(488, 47)
        Me.Label77.TabIndex = 304
        Me.Label77.Tag = ""
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(189, 471)
        Me.Label49.Margin = New System.Windows.Forms.Padding(3)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(77, 22)
        Me.Label49.TabIndex = 274
        Me.Label49.Tag = ""
        Me.Label49.Text = "Days Due "
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label57.Location = New System.Drawing.Point(10, 470)
        Me.Label57.Margin = New System.Windows.Forms.Padding(3)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(128, 25)
        Me.Label57.TabIndex = 271
        Me.Label57.Tag = ""
        Me.Label57.Text = "L S Leave Per Year"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(189, 445)
        Me.Label35.Margin = New System.Windows.Forms.Padding(3)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(77, 22)
        Me.Label35.TabIndex = 113
        Me.Label35.Tag = ""
        Me.Label35.Text = "Days Due "
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(14, 419)
        Me.Label28.Margin = New System.Windows.Forms.Padding(3)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(118, 22)
        Me.Label28.TabIndex = 72
        Me.Label28.Tag = ""
        Me.Label28.Text = "Holidays Per Year"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(10, 444)
        Me.Label15.Margin = New System.Windows.Forms.Padding(3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(128, 25)
        Me.Label15.TabIndex = 27
        Me.Label15.Tag = ""
        Me.Label15.Text = "Sick Days Per Year"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(188, 419)
        Me.Label34.Margin = New System.Windows.Forms.Padding(3)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(77, 22)
        Me.Label34.TabIndex = 111
        Me.Label34.Tag = ""
        Me.Label34.Text = "Days Due "
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NotAusResCk
        '
        Me.NotAusResCk.BackColor = System.Drawing.Color.Transparent
        Me.NotAusResCk.Enabled = False
        Me.NotAusResCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotAusResCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NotAusResCk.Location = New System.Drawing.Point(132, 536)
        Me.NotAusResCk.Name = "NotAusResCk"
        Me.NotAusResCk.Padding = New System.Windows.Forms.Padding(6, 1, 0, 0)
        Me.NotAusResCk.Size = New System.Drawing.Size(169, 22)
        Me.NotAusResCk.TabIndex = 36
        Me.NotAusResCk.TabStop = False
        Me.NotAusResCk.Tag = "Tick if not Australian Resident according to the tax office."
        Me.NotAusResCk.Text = "Non Australian Resident"
        Me.NotAusResCk.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(314, 63)
        Me.Label21.Margin = New System.Windows.Forms.Padding(3)
        Me.Label21.Name = "Label21"
        Me.Label21.Padding = New System.Windows.Forms.Padding(1, 2, 0, 3)
        Me.Label21.Size = New System.Drawing.Size(81, 21)
        Me.Label21.TabIndex = 104
        Me.Label21.Tag = ""
        Me.Label21.Text = "Birth Date"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'sick10Chk
        '
        Me.sick10Chk.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.sick10Chk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sick10Chk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sick10Chk.Location = New System.Drawing.Point(339, 447)
        Me.sick10Chk.Name = "sick10Chk"
        Me.sick10Chk.Padding = New System.Windows.Forms.Padding(6, 1, 0, 0)
        Me.sick10Chk.Size = New System.Drawing.Size(150, 22)
        Me.sick10Chk.TabIndex = 306
        Me.sick10Chk.Tag = "Tick if Sick days do not Accrual, lock to max of set sick days."
        Me.sick10Chk.Text = "Dont Accrue &Sick"
        Me.sick10Chk.UseVisualStyleBackColor = False
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label78.Location = New System.Drawing.Point(9, 411)
        Me.Label78.Margin = New System.Windows.Forms.Padding(3)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(488, 90)
        Me.Label78.TabIndex = 305
        Me.Label78.Tag = ""
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TaxFreeCk
        '
        Me.TaxFreeCk.BackColor = System.Drawing.Color.Transparent
        Me.TaxFreeCk.Enabled = False
        Me.TaxFreeCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxFreeCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TaxFreeCk.Location = New System.Drawing.Point(306, 536)
        Me.TaxFreeCk.Name = "TaxFreeCk"
        Me.TaxFreeCk.Padding = New System.Windows.Forms.Padding(6, 1, 0, 0)
        Me.TaxFreeCk.Size = New System.Drawing.Size(218, 22)
        Me.TaxFreeCk.TabIndex = 37
        Me.TaxFreeCk.TabStop = False
        Me.TaxFreeCk.Tag = "When ticked use the tax free threshold for this employee."
        Me.TaxFreeCk.Text = "Use Tax Free Threshold "
        Me.TaxFreeCk.UseVisualStyleBackColor = False
        '
        'studentck
        '
        Me.studentck.BackColor = System.Drawing.Color.Transparent
        Me.studentck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.studentck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.studentck.Location = New System.Drawing.Point(7, 536)
        Me.studentck.Name = "studentck"
        Me.studentck.Padding = New System.Windows.Forms.Padding(6, 1, 0, 0)
        Me.studentck.Size = New System.Drawing.Size(132, 22)
        Me.studentck.TabIndex = 36
        Me.studentck.Tag = "Tick if repaying student loan"
        Me.studentck.Text = "Has Student loan"
        Me.studentck.UseVisualStyleBackColor = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label55.Location = New System.Drawing.Point(13, 564)
        Me.Label55.Margin = New System.Windows.Forms.Padding(3)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(123, 15)
        Me.Label55.TabIndex = 267
        Me.Label55.Tag = ""
        Me.Label55.Text = "Use Tax Table Scale "
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'noIncTaxCk
        '
        Me.noIncTaxCk.BackColor = System.Drawing.Color.Transparent
        Me.noIncTaxCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noIncTaxCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.noIncTaxCk.Location = New System.Drawing.Point(306, 551)
        Me.noIncTaxCk.Name = "noIncTaxCk"
        Me.noIncTaxCk.Padding = New System.Windows.Forms.Padding(6, 1, 0, 0)
        Me.noIncTaxCk.Size = New System.Drawing.Size(196, 44)
        Me.noIncTaxCk.TabIndex = 14
        Me.noIncTaxCk.Tag = "When ticked no tax will be withheld for this employee."
        Me.noIncTaxCk.Text = "Tick if wage is Tax Free and no tax is withheld."
        Me.noIncTaxCk.UseVisualStyleBackColor = False
        '
        'TaxCodeCombo
        '
        Me.TaxCodeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TaxCodeCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxCodeCombo.FormattingEnabled = True
        Me.TaxCodeCombo.Items.AddRange(New Object() {"0 - Regular Employee [ NO Tax Free Threshold ]                   (RN)", "1 - Regular Employee [ With Tax Free Threshold ]                  (RT)", "2 - Regular Employee [ On Daily Casual Tax Rate ]               (RD)", "3 - Seniors / Pensioners [ Singles ]                                            (SS)", "4 - Seniors / Pensioners [ Member of Couple ]                       (SM)", "5 - Seniors / Pensioners [ Illness Separated ]                          (SI)", "6 - Foreign Resident [ With Tax File Number ]                         (FF)", "7 - Foreign Resident [ NO Tax File No ]                                    (NF)", "8 - Australian Resident [ NO Tax File No ]                                (NA)", "9 - Horticultural / Shearers [ With Tax free Threshold ]          (CT)", "10 - Horticultural / Shearers [ Foreign Resident ]                    (CF)", "11- Working Holiday [ Registered Employer ]                          (HR)", "12- Working Holiday [ Un-Registered Employer ]                   (HU)", "13- Working Holiday [ No Tax File No ]                                    (HF)", "14- Seasonal Worker Program                                                      (WP)", "15- Tax Office Defined [ Downwards Variation ]                     (DV)", "16- Tax Office Defined [ Death Beneficialaries ]                     (DB)", "17- Tax Office Defined [ Non-Employees ]                              (DZ)", "18- Voluntary Agreement has ABN [Assigned Rate]              (VC)", "19- Voluntary Agreement has ABN [NO Assigned Rate ]      (VO)"})
        Me.TaxCodeCombo.Location = New System.Drawing.Point(137, 510)
        Me.TaxCodeCombo.Name = "TaxCodeCombo"
        Me.TaxCodeCombo.Size = New System.Drawing.Size(339, 24)
        Me.TaxCodeCombo.TabIndex = 311
        Me.TaxCodeCombo.Tag = "Sets the Tax type of employment ."
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(54, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(8, 511)
        Me.Label50.Margin = New System.Windows.Forms.Padding(3)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(134, 25)
        Me.Label50.TabIndex = 312
        Me.Label50.Tag = ""
        Me.Label50.Text = "Employee Tax Type "
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'medcareCombo
        '
        Me.medcareCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.medcareCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.medcareCombo.FormattingEnabled = True
        Me.medcareCombo.Items.AddRange(New Object() {"0 =No Exemption", "1 =Full Exemption", "2 =Half Exemption"})
        Me.medcareCombo.Location = New System.Drawing.Point(160, 96)
        Me.medcareCombo.Name = "medcareCombo"
        Me.medcareCombo.Size = New System.Drawing.Size(131, 24)
        Me.medcareCombo.TabIndex = 38
        Me.medcareCombo.Tag = "Set how to clam Medicare Exemption"
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(19, 95)
        Me.Label44.Margin = New System.Windows.Forms.Padding(3)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(144, 25)
        Me.Label44.TabIndex = 250
        Me.Label44.Tag = ""
        Me.Label44.Text = "Medicare Exemption"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'paymentPanel
        '
        Me.paymentPanel.BackColor = System.Drawing.Color.Khaki
        Me.paymentPanel.Controls.Add(Me.AnnualFBTbox)
        Me.paymentPanel.Controls.Add(Me.Label98)
        Me.paymentPanel.Controls.Add(Me.copydate)
        Me.paymentPanel.Controls.Add(Me.TaxoffsetBx)
        Me.paymentPanel.Controls.Add(Me.Label97)
        Me.paymentPanel.Controls.Add(Me.FBTextCK)
        Me.paymentPanel.Controls.Add(Me.Calc2HolsCk)
        Me.paymentPanel.Controls.Add(Me.Label93)
        Me.paymentPanel.Controls.Add(Me.std2SuperCk)
        Me.paymentPanel.Controls.Add(Me.Calc3HolsCk)
        Me.paymentPanel.Controls.Add(Me.std3SuperCk)
        Me.paymentPanel.Controls.Add(Me.StdName2Box)
        Me.paymentPanel.Controls.Add(Me.StdName3Box)
        Me.paymentPanel.Controls.Add(Me.HourRatebox3)
        Me.paymentPanel.Controls.Add(Me.HourRatebox2)
        Me.paymentPanel.Controls.Add(Me.HoursStd2Box)
        Me.paymentPanel.Controls.Add(Me.HoursStd3Box)
        Me.paymentPanel.Controls.Add(Me.Label90)
        Me.paymentPanel.Controls.Add(Me.Label91)
        Me.paymentPanel.Controls.Add(Me.OvTName1Box)
        Me.paymentPanel.Controls.Add(Me.OvTName2Box)
        Me.paymentPanel.Controls.Add(Me.rate1CalcCk)
        Me.paymentPanel.Controls.Add(Me.rate2CalcCk)
        Me.paymentPanel.Controls.Add(Me.overTimeRate2box)
        Me.paymentPanel.Controls.Add(Me.addsuperOTck)
        Me.paymentPanel.Controls.Add(Me.rateBox)
        Me.paymentPanel.Controls.Add(Me.okPaymentbut)
        Me.paymentPanel.Controls.Add(Me.Label76)
        Me.paymentPanel.Controls.Add(Me.Label74)
        Me.paymentPanel.Controls.Add(Me.overTimeRate1box)
        Me.paymentPanel.Controls.Add(Me.Label73)
        Me.paymentPanel.Controls.Add(Me.Label72)
        Me.paymentPanel.Controls.Add(Me.Label71)
        Me.paymentPanel.Controls.Add(Me.wageCombo)
        Me.paymentPanel.Controls.Add(Me.yeartotbox)
        Me.paymentPanel.Controls.Add(Me.Label30)
        Me.paymentPanel.Controls.Add(Me.LastPayDatebox)
        Me.paymentPanel.Controls.Add(Me.Label48)
        Me.paymentPanel.Controls.Add(Me.Label33)
        Me.paymentPanel.Controls.Add(Me.HourRatebox1)
        Me.paymentPanel.Controls.Add(Me.weekTotBox)
        Me.paymentPanel.Controls.Add(Me.HoursStd1Box)
        Me.paymentPanel.Controls.Add(Me.HourOvT1Box)
        Me.paymentPanel.Controls.Add(Me.HourOvT2Box)
        Me.paymentPanel.Controls.Add(Me.PaidToDate)
        Me.paymentPanel.Controls.Add(Me.HPDayBox)
        Me.paymentPanel.Controls.Add(Me.Label32)
        Me.paymentPanel.Controls.Add(Me.Label70)
        Me.paymentPanel.Controls.Add(Me.Label18)
        Me.paymentPanel.Controls.Add(Me.Label20)
        Me.paymentPanel.Controls.Add(Me.Label16)
        Me.paymentPanel.Controls.Add(Me.Label80)
        Me.paymentPanel.Controls.Add(Me.Label81)
        Me.paymentPanel.Controls.Add(Me.Label83)
        Me.paymentPanel.Controls.Add(Me.Label69)
        Me.paymentPanel.Controls.Add(Me.Label86)
        Me.paymentPanel.Controls.Add(Me.Label87)
        Me.paymentPanel.Controls.Add(Me.Label75)
        Me.paymentPanel.Controls.Add(Me.Label84)
        Me.paymentPanel.Controls.Add(Me.Label94)
        Me.paymentPanel.Controls.Add(Me.Label82)
        Me.paymentPanel.Controls.Add(Me.Label92)
        Me.paymentPanel.Controls.Add(Me.Label79)
        Me.paymentPanel.Controls.Add(Me.Label59)
        Me.paymentPanel.Controls.Add(Me.Label58)
        Me.paymentPanel.Location = New System.Drawing.Point(849, 48)
        Me.paymentPanel.Name = "paymentPanel"
        Me.paymentPanel.Size = New System.Drawing.Size(879, 395)
        Me.paymentPanel.TabIndex = 0
        Me.paymentPanel.Visible = False
        '
        'AnnualFBTbox
        '
        Me.AnnualFBTbox.BackColor = System.Drawing.Color.White
    End Sub
    
End Class
