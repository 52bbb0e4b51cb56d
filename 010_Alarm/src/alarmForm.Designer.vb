<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class alarmForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(alarmForm))
        Me.TopLabel = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.actnumText = New System.Windows.Forms.TextBox()
        Me.firstText = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MobText = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.AddressText = New System.Windows.Forms.TextBox()
        Me.CityText = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.PCText = New System.Windows.Forms.TextBox()
        Me.PhoneText = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.NameText = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DescriptionText = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ContactText = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.top2Label = New System.Windows.Forms.Label()
        Me.res5But = New System.Windows.Forms.Button()
        Me.res10But = New System.Windows.Forms.Button()
        Me.res30But = New System.Windows.Forms.Button()
        Me.stopBut = New System.Windows.Forms.Button()
        Me.resetPanel = New System.Windows.Forms.Panel()
        Me.timeLabel = New System.Windows.Forms.Label()
        Me.doneBut = New System.Windows.Forms.Button()
        Me.resetBut = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.resetPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TopLabel
        '
        Me.TopLabel.BackColor = System.Drawing.Color.Transparent
        Me.TopLabel.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopLabel.ForeColor = System.Drawing.Color.Maroon
        Me.TopLabel.Location = New System.Drawing.Point(59, 4)
        Me.TopLabel.Name = "TopLabel"
        Me.TopLabel.Size = New System.Drawing.Size(290, 26)
        Me.TopLabel.TabIndex = 128
        Me.TopLabel.Text = "Alarm For  User Name"
        Me.TopLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(0, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(55, 56)
        Me.PictureBox1.TabIndex = 127
        Me.PictureBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(12, 425)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 21)
        Me.Label6.TabIndex = 124
        Me.Label6.Text = "Company No:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'actnumText
        '
        Me.actnumText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.actnumText.Location = New System.Drawing.Point(140, 415)
        Me.actnumText.Name = "actnumText"
        Me.actnumText.ReadOnly = True
        Me.actnumText.Size = New System.Drawing.Size(79, 21)
        Me.actnumText.TabIndex = 125
        Me.actnumText.Tag = "To Enter the Account Number select from the Contact's list "
        '
        'firstText
        '
        Me.firstText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.firstText.Location = New System.Drawing.Point(224, 361)
        Me.firstText.MaxLength = 15
        Me.firstText.Name = "firstText"
        Me.firstText.ReadOnly = True
        Me.firstText.Size = New System.Drawing.Size(150, 21)
        Me.firstText.TabIndex = 113
        Me.firstText.Tag = "Enter the First name if surname was used above."
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(33, 361)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 21)
        Me.Label3.TabIndex = 123
        Me.Label3.Text = "First:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MobText
        '
        Me.MobText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MobText.Location = New System.Drawing.Point(149, 226)
        Me.MobText.MaxLength = 14
        Me.MobText.Name = "MobText"
        Me.MobText.ReadOnly = True
        Me.MobText.Size = New System.Drawing.Size(132, 21)
        Me.MobText.TabIndex = 121
        Me.MobText.Tag = "Enter the Mobile Number"
        Me.MobText.Text = "Mobile"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(253, 388)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 21)
        Me.Label2.TabIndex = 122
        Me.Label2.Text = "Mobile:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AddressText
        '
        Me.AddressText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressText.Location = New System.Drawing.Point(12, 178)
        Me.AddressText.MaxLength = 40
        Me.AddressText.Name = "AddressText"
        Me.AddressText.ReadOnly = True
        Me.AddressText.Size = New System.Drawing.Size(269, 21)
        Me.AddressText.TabIndex = 116
        Me.AddressText.Tag = "Enter the Street Address."
        Me.AddressText.Text = "Address"
        '
        'CityText
        '
        Me.CityText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CityText.Location = New System.Drawing.Point(12, 202)
        Me.CityText.MaxLength = 30
        Me.CityText.Name = "CityText"
        Me.CityText.ReadOnly = True
        Me.CityText.Size = New System.Drawing.Size(269, 21)
        Me.CityText.TabIndex = 118
        Me.CityText.Tag = "Enter the City and State Details "
        Me.CityText.Text = "City "
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(137, 361)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(74, 21)
        Me.Label23.TabIndex = 107
        Me.Label23.Text = "Address:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(33, 325)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(74, 21)
        Me.Label22.TabIndex = 109
        Me.Label22.Text = "City / State:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PCText
        '
        Me.PCText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PCText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PCText.Location = New System.Drawing.Point(210, 432)
        Me.PCText.MaxLength = 8
        Me.PCText.Name = "PCText"
        Me.PCText.ReadOnly = True
        Me.PCText.Size = New System.Drawing.Size(79, 14)
        Me.PCText.TabIndex = 119
        Me.PCText.Tag = "Enter the Post Code"
        '
        'PhoneText
        '
        Me.PhoneText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhoneText.Location = New System.Drawing.Point(12, 226)
        Me.PhoneText.MaxLength = 14
        Me.PhoneText.Name = "PhoneText"
        Me.PhoneText.ReadOnly = True
        Me.PhoneText.Size = New System.Drawing.Size(132, 21)
        Me.PhoneText.TabIndex = 120
        Me.PhoneText.Tag = "Enter the Phone Nunber"
        Me.PhoneText.Text = "Phone"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(33, 388)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(74, 21)
        Me.Label20.TabIndex = 108
        Me.Label20.Text = "Phone:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NameText
        '
        Me.NameText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameText.Location = New System.Drawing.Point(12, 130)
        Me.NameText.MaxLength = 40
        Me.NameText.Name = "NameText"
        Me.NameText.ReadOnly = True
        Me.NameText.Size = New System.Drawing.Size(269, 21)
        Me.NameText.TabIndex = 112
        Me.NameText.Tag = "Enter the Contact's Surname or Company name."
        Me.NameText.Text = "Name"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(380, 343)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(74, 21)
        Me.Label17.TabIndex = 114
        Me.Label17.Text = "Name / Co."
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DescriptionText
        '
        Me.DescriptionText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescriptionText.Location = New System.Drawing.Point(12, 60)
        Me.DescriptionText.MaxLength = 251
        Me.DescriptionText.Multiline = True
        Me.DescriptionText.Name = "DescriptionText"
        Me.DescriptionText.ReadOnly = True
        Me.DescriptionText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DescriptionText.Size = New System.Drawing.Size(339, 67)
        Me.DescriptionText.TabIndex = 111
        Me.DescriptionText.Tag = "Input Job Description in 250 characters."
        Me.DescriptionText.Text = "Description"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(376, 425)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(74, 21)
        Me.Label15.TabIndex = 117
        Me.Label15.Text = "Description:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContactText
        '
        Me.ContactText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContactText.Location = New System.Drawing.Point(12, 154)
        Me.ContactText.MaxLength = 30
        Me.ContactText.Name = "ContactText"
        Me.ContactText.ReadOnly = True
        Me.ContactText.Size = New System.Drawing.Size(269, 21)
        Me.ContactText.TabIndex = 115
        Me.ContactText.Tag = "Enter the Contact's Name if not entered above."
        Me.ContactText.Text = "Contact"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(271, 325)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(74, 21)
        Me.Label14.TabIndex = 110
        Me.Label14.Text = "Contact:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(271, 425)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 21)
        Me.Label10.TabIndex = 126
        Me.Label10.Tag = "Set Option to Highlight Appointment with color."
        Me.Label10.Text = "User:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'top2Label
        '
        Me.top2Label.BackColor = System.Drawing.Color.Transparent
        Me.top2Label.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.top2Label.ForeColor = System.Drawing.Color.Maroon
        Me.top2Label.Location = New System.Drawing.Point(59, 27)
        Me.top2Label.Name = "top2Label"
        Me.top2Label.Size = New System.Drawing.Size(290, 26)
        Me.top2Label.TabIndex = 129
        Me.top2Label.Text = "Date and Time"
        Me.top2Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'res5But
        '
        Me.res5But.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.res5But.Location = New System.Drawing.Point(154, 6)
        Me.res5But.Name = "res5But"
        Me.res5But.Size = New System.Drawing.Size(64, 30)
        Me.res5But.TabIndex = 130
        Me.res5But.TabStop = False
        Me.res5But.Text = "Add   5"
        Me.res5But.UseVisualStyleBackColor = True
        '
        'res10But
        '
        Me.res10But.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.res10But.Location = New System.Drawing.Point(154, 36)
        Me.res10But.Name = "res10But"
        Me.res10But.Size = New System.Drawing.Size(64, 30)
        Me.res10But.TabIndex = 131
        Me.res10But.TabStop = False
        Me.res10But.Text = "Add 10"
        Me.res10But.UseVisualStyleBackColor = True
        '
        'res30But
        '
        Me.res30But.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.res30But.Location = New System.Drawing.Point(154, 66)
        Me.res30But.Name = "res30But"
        Me.res30But.Size = New System.Drawing.Size(64, 30)
        Me.res30But.TabIndex = 132
        Me.res30But.TabStop = False
        Me.res30But.Text = "Add 30"
        Me.res30But.UseVisualStyleBackColor = True
        '
        'stopBut
        '
        Me.stopBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stopBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.stopBut.Location = New System.Drawing.Point(287, 202)
        Me.stopBut.Name = "stopBut"
        Me.stopBut.Size = New System.Drawing.Size(64, 46)
        Me.stopBut.TabIndex = 134
        Me.stopBut.TabStop = False
        Me.stopBut.Text = "Stop"
        Me.stopBut.UseVisualStyleBackColor = True
        '
        'resetPanel
        '
        Me.resetPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.resetPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.resetPanel.Controls.Add(Me.timeLabel)
        Me.resetPanel.Controls.Add(Me.doneBut)
        Me.resetPanel.Controls.Add(Me.res30But)
        Me.resetPanel.Controls.Add(Me.res10But)
        Me.resetPanel.Controls.Add(Me.res5But)
        Me.resetPanel.Location = New System.Drawing.Point(39, 85)
        Me.resetPanel.Name = "resetPanel"
        Me.resetPanel.Size = New System.Drawing.Size(229, 102)
        Me.resetPanel.TabIndex = 135
        Me.resetPanel.Visible = False
        '
        'timeLabel
        '
        Me.timeLabel.AutoSize = True
        Me.timeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.timeLabel.Location = New System.Drawing.Point(50, 20)
        Me.timeLabel.Name = "timeLabel"
        Me.timeLabel.Size = New System.Drawing.Size(71, 25)
        Me.timeLabel.TabIndex = 134
        Me.timeLabel.Text = "09:00"
        '
        'doneBut
        '
        Me.doneBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.doneBut.ForeColor = System.Drawing.Color.Green
        Me.doneBut.Location = New System.Drawing.Point(27, 53)
        Me.doneBut.Name = "doneBut"
        Me.doneBut.Size = New System.Drawing.Size(110, 30)
        Me.doneBut.TabIndex = 133
        Me.doneBut.TabStop = False
        Me.doneBut.Text = "Reset Done"
        Me.doneBut.UseVisualStyleBackColor = True
        '
        'resetBut
        '
        Me.resetBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.resetBut.ForeColor = System.Drawing.Color.Green
        Me.resetBut.Location = New System.Drawing.Point(287, 139)
        Me.resetBut.Name = "resetBut"
        Me.resetBut.Size = New System.Drawing.Size(64, 46)
        Me.resetBut.TabIndex = 136
        Me.resetBut.TabStop = False
        Me.resetBut.Text = "Reset"
        Me.resetBut.UseVisualStyleBackColor = True
        '
        'alarmForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Gold
        Me.ControlBox = False
        Me.Controls.Add(Me.resetBut)
        Me.Controls.Add(Me.resetPanel)
        Me.Controls.Add(Me.stopBut)
        Me.Controls.Add(Me.top2Label)
        Me.Controls.Add(Me.TopLabel)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.actnumText)
        Me.Controls.Add(Me.firstText)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MobText)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.AddressText)
        Me.Controls.Add(Me.CityText)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.PCText)
        Me.Controls.Add(Me.PhoneText)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.NameText)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.DescriptionText)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.ContactText)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label10)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(100, 100)
        Me.Name = "alarmForm"
        Me.Text = "alarmForm"
        Me.ClientSize = New System.Drawing.Size(361, 256)
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.resetPanel.ResumeLayout(False)
        Me.resetPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TopLabel As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents actnumText As System.Windows.Forms.TextBox
    Friend WithEvents firstText As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MobText As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents AddressText As System.Windows.Forms.TextBox
    Friend WithEvents CityText As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents PCText As System.Windows.Forms.TextBox
    Friend WithEvents PhoneText As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents NameText As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents DescriptionText As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ContactText As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents top2Label As System.Windows.Forms.Label
    Friend WithEvents res5But As System.Windows.Forms.Button
    Friend WithEvents res10But As System.Windows.Forms.Button
    Friend WithEvents res30But As System.Windows.Forms.Button
    Friend WithEvents stopBut As System.Windows.Forms.Button
    Friend WithEvents resetPanel As System.Windows.Forms.Panel
    Friend WithEvents timeLabel As System.Windows.Forms.Label
    Friend WithEvents doneBut As System.Windows.Forms.Button
    Friend WithEvents resetBut As System.Windows.Forms.Button
End Class
