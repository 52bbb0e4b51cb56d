<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class helpsuperform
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(helpsuperform))
        Me.filnamBox = New System.Windows.Forms.TextBox()
        Me.submitBox = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.showBut = New System.Windows.Forms.Button()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.accountbut = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Filebox = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.abnbox = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Passbox = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.userbox = New System.Windows.Forms.TextBox()
        Me.topPanel = New System.Windows.Forms.Panel()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.toplabel = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.topPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'filnamBox
        '
        Me.filnamBox.BackColor = System.Drawing.SystemColors.Control
        Me.filnamBox.Location = New System.Drawing.Point(10, 239)
        Me.filnamBox.Multiline = True
        Me.filnamBox.Name = "filnamBox"
        Me.filnamBox.ReadOnly = True
        Me.filnamBox.Size = New System.Drawing.Size(180, 32)
        Me.filnamBox.TabIndex = 123
        Me.filnamBox.Text = ".csv"
        '
        'submitBox
        '
        Me.submitBox.ForeColor = System.Drawing.Color.Gray
        Me.submitBox.Location = New System.Drawing.Point(10, 142)
        Me.submitBox.MaxLength = 11
        Me.submitBox.Name = "submitBox"
        Me.submitBox.ReadOnly = True
        Me.submitBox.Size = New System.Drawing.Size(180, 20)
        Me.submitBox.TabIndex = 122
        Me.submitBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.LightGray
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button6.ForeColor = System.Drawing.Color.Brown
        Me.Button6.Location = New System.Drawing.Point(9, 331)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(182, 22)
        Me.Button6.TabIndex = 121
        Me.Button6.Text = "I dont have Account >  Start New"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'showBut
        '
        Me.showBut.BackColor = System.Drawing.Color.Gold
        Me.showBut.FlatAppearance.BorderColor = System.Drawing.Color.LawnGreen
        Me.showBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.showBut.ForeColor = System.Drawing.Color.Black
        Me.showBut.Location = New System.Drawing.Point(10, 273)
        Me.showBut.Margin = New System.Windows.Forms.Padding(0)
        Me.showBut.Name = "showBut"
        Me.showBut.Size = New System.Drawing.Size(132, 23)
        Me.showBut.TabIndex = 120
        Me.showBut.Text = "Show File to drag drop"
        Me.showBut.UseCompatibleTextRendering = True
        Me.showBut.UseVisualStyleBackColor = False
        '
        'helpBut
        '
        Me.helpBut.BackColor = System.Drawing.Color.Salmon
        Me.helpBut.FlatAppearance.BorderSize = 0
        Me.helpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.helpBut.ForeColor = System.Drawing.Color.Black
        Me.helpBut.Location = New System.Drawing.Point(10, 304)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(48, 23)
        Me.helpBut.TabIndex = 119
        Me.helpBut.Text = "Help"
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'accountbut
        '
        Me.accountbut.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.accountbut.FlatAppearance.BorderSize = 0
        Me.accountbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Aqua
        Me.accountbut.ForeColor = System.Drawing.Color.Black
        Me.accountbut.Location = New System.Drawing.Point(64, 304)
        Me.accountbut.Name = "accountbut"
        Me.accountbut.Size = New System.Drawing.Size(127, 23)
        Me.accountbut.TabIndex = 118
        Me.accountbut.Text = "Account and Portal"
        Me.accountbut.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button5.Location = New System.Drawing.Point(147, 273)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(43, 23)
        Me.Button5.TabIndex = 116
        Me.Button5.Text = "Copy"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Filebox
        '
        Me.Filebox.ForeColor = System.Drawing.Color.Gray
        Me.Filebox.Location = New System.Drawing.Point(10, 186)
        Me.Filebox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Filebox.Multiline = True
        Me.Filebox.Name = "Filebox"
        Me.Filebox.ReadOnly = True
        Me.Filebox.Size = New System.Drawing.Size(180, 50)
        Me.Filebox.TabIndex = 115
        '
        'Button4
        '
        Me.Button4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button4.Location = New System.Drawing.Point(148, 102)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(43, 22)
        Me.Button4.TabIndex = 113
        Me.Button4.Text = "Copy"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'abnbox
        '
        Me.abnbox.ForeColor = System.Drawing.Color.Gray
        Me.abnbox.Location = New System.Drawing.Point(42, 103)
        Me.abnbox.MaxLength = 11
        Me.abnbox.Name = "abnbox"
        Me.abnbox.ReadOnly = True
        Me.abnbox.Size = New System.Drawing.Size(101, 20)
        Me.abnbox.TabIndex = 112
        '
        'Button2
        '
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(148, 77)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(43, 22)
        Me.Button2.TabIndex = 107
        Me.Button2.Text = "Copy"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Passbox
        '
        Me.Passbox.ForeColor = System.Drawing.Color.Gray
        Me.Passbox.Location = New System.Drawing.Point(42, 78)
        Me.Passbox.MaxLength = 20
        Me.Passbox.Name = "Passbox"
        Me.Passbox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Passbox.ReadOnly = True
        Me.Passbox.Size = New System.Drawing.Size(101, 20)
        Me.Passbox.TabIndex = 106
        Me.Passbox.Text = "PASSWORD_HERE"
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(148, 51)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(43, 22)
        Me.Button1.TabIndex = 104
        Me.Button1.Text = "Copy"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'userbox
        '
        Me.userbox.ForeColor = System.Drawing.Color.Gray
        Me.userbox.Location = New System.Drawing.Point(42, 52)
        Me.userbox.Name = "userbox"
        Me.userbox.ReadOnly = True
        Me.userbox.Size = New System.Drawing.Size(101, 20)
        Me.userbox.TabIndex = 103
        Me.userbox.Text = "api@payrollco.example"
        '
        'topPanel
        '
        Me.topPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.topPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topPanel.Controls.Add(Me.topbutpanel)
        Me.topPanel.Controls.Add(Me.toplabel)
        Me.topPanel.Controls.Add(Me.Label6)
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(207, 44)
        Me.topPanel.TabIndex = 101
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.Silver
        Me.topbutpanel.Controls.Add(Me.Button7)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Location = New System.Drawing.Point(117, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(83, 28)
        Me.topbutpanel.TabIndex = 59
        '
        'Button7
        '
        Me.Button7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button7.BackgroundImage = CType(resources.GetObject("Button7.BackgroundImage"), System.Drawing.Image)
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Button7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(0, 0)
        Me.Button7.Margin = New System.Windows.Forms.Padding(0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(28, 28)
        Me.Button7.TabIndex = 3
        Me.Button7.Tag = "Click to minimize to windows toolbar"
        Me.Button7.UseVisualStyleBackColor = False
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
        Me.Tminbut.Location = New System.Drawing.Point(28, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 2
        Me.Tminbut.Tag = "Click to minimize to windows toolbar"
        Me.Tminbut.UseVisualStyleBackColor = False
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
        Me.texitbut.Location = New System.Drawing.Point(55, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 0
        Me.texitbut.Tag = "Click to exit screen"
        Me.texitbut.Text = "    X"
        Me.texitbut.UseVisualStyleBackColor = False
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
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(3, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(116, 16)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "Super Portal Help "
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(10, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 25)
        Me.Label1.TabIndex = 102
        Me.Label1.Text = "User"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(8, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 25)
        Me.Label2.TabIndex = 105
        Me.Label2.Text = "Pass"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(9, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 25)
        Me.Label4.TabIndex = 111
        Me.Label4.Text = "ABN"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(11, 121)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(137, 25)
        Me.Label5.TabIndex = 114
        Me.Label5.Tag = ""
        Me.Label5.Text = "File Type Being Uploaded"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.UseMnemonic = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(14, 163)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(137, 25)
        Me.Label7.TabIndex = 124
        Me.Label7.Tag = ""
        Me.Label7.Text = "Folder and File to upload"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.UseMnemonic = False
        '
        'helpsuperform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Maroon
        Me.ClientSize = New System.Drawing.Size(207, 362)
        Me.ControlBox = False
        Me.Controls.Add(Me.filnamBox)
        Me.Controls.Add(Me.submitBox)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.showBut)
        Me.Controls.Add(Me.helpBut)
        Me.Controls.Add(Me.accountbut)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Filebox)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.abnbox)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Passbox)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.userbox)
        Me.Controls.Add(Me.topPanel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "helpsuperform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "HELP SUPER"
        Me.TopMost = True
        Me.topPanel.ResumeLayout(False)
        Me.topPanel.PerformLayout()
        Me.topbutpanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents filnamBox As TextBox
    Friend WithEvents submitBox As TextBox
    Friend WithEvents Button6 As Button
    Friend WithEvents showBut As Button
    Friend WithEvents helpBut As Button
    Friend WithEvents accountbut As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Filebox As TextBox
    Friend WithEvents Button4 As Button
    Friend WithEvents abnbox As TextBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Passbox As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents userbox As TextBox
    Friend WithEvents topPanel As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents topbutpanel As Panel
    Friend WithEvents Button7 As Button
    Friend WithEvents Tminbut As Button
    Friend WithEvents texitbut As Button
    Friend WithEvents toplabel As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label7 As Label
End Class
