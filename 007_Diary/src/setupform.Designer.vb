<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class setupform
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(setupform))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.durCombo = New System.Windows.Forms.ComboBox()
        Me.delCombo = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.OkBut = New System.Windows.Forms.Button()
        Me.alarmUserCk = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.topbutpanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(39, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(243, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Duration Between Appointments in Minutes"
        '
        'durCombo
        '
        Me.durCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.durCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.durCombo.FormattingEnabled = True
        Me.durCombo.Items.AddRange(New Object() {"10", "15", "20", "30"})
        Me.durCombo.Location = New System.Drawing.Point(284, 62)
        Me.durCombo.Name = "durCombo"
        Me.durCombo.Size = New System.Drawing.Size(61, 23)
        Me.durCombo.TabIndex = 1
        '
        'delCombo
        '
        Me.delCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.delCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delCombo.FormattingEnabled = True
        Me.delCombo.Items.AddRange(New Object() {"30", "60", "90", "120", "150", "180", "210", "240", "270", "300", "330", "360", "390"})
        Me.delCombo.Location = New System.Drawing.Point(214, 126)
        Me.delCombo.Name = "delCombo"
        Me.delCombo.Size = New System.Drawing.Size(57, 23)
        Me.delCombo.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(40, 130)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(170, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Delete Old Appointments after "
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.LightGray
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(20, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(2, 1, 0, 0)
        Me.Label3.Size = New System.Drawing.Size(344, 35)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Diary Setup     "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(276, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 17)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Days"
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.Silver
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Location = New System.Drawing.Point(303, 20)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(56, 28)
        Me.topbutpanel.TabIndex = 60
        '
        'helpBut
        '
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
        Me.texitbut.Location = New System.Drawing.Point(28, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 0
        Me.texitbut.Tag = "Click to exit screen"
        Me.texitbut.Text = "    X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'OkBut
        '
        Me.OkBut.BackColor = System.Drawing.Color.Transparent
        Me.OkBut.BackgroundImage = CType(resources.GetObject("OkBut.BackgroundImage"), System.Drawing.Image)
        Me.OkBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OkBut.FlatAppearance.BorderSize = 0
        Me.OkBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OkBut.Image = CType(resources.GetObject("OkBut.Image"), System.Drawing.Image)
        Me.OkBut.Location = New System.Drawing.Point(274, 197)
        Me.OkBut.Name = "OkBut"
        Me.OkBut.Size = New System.Drawing.Size(81, 46)
        Me.OkBut.TabIndex = 61
        Me.OkBut.Text = "&OK"
        Me.OkBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.OkBut.UseVisualStyleBackColor = False
        '
        'alarmUserCk
        '
        Me.alarmUserCk.BackColor = System.Drawing.Color.Transparent
        Me.alarmUserCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.alarmUserCk.Location = New System.Drawing.Point(43, 164)
        Me.alarmUserCk.Name = "alarmUserCk"
        Me.alarmUserCk.Size = New System.Drawing.Size(202, 23)
        Me.alarmUserCk.TabIndex = 62
        Me.alarmUserCk.Text = "Tick to Turn Off  Alarm Sound."
        Me.alarmUserCk.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(39, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(306, 37)
        Me.Label5.TabIndex = 63
        Me.Label5.Text = "Duration should not be change after Appointments have been entered"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(232, 161)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 28)
        Me.Button1.TabIndex = 64
        Me.Button1.Text = "Test Alarm"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(43, 197)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(118, 28)
        Me.Button2.TabIndex = 65
        Me.Button2.Text = "Phone Dialing Setup"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'setupform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.butqg
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(384, 264)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.alarmUserCk)
        Me.Controls.Add(Me.OkBut)
        Me.Controls.Add(Me.topbutpanel)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.delCombo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.durCombo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "setupform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form1"
        Me.topbutpanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents durCombo As ComboBox
    Friend WithEvents delCombo As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents topbutpanel As Panel
    Friend WithEvents helpBut As Button
    Friend WithEvents texitbut As Button
    Friend WithEvents OkBut As Button
    Friend WithEvents alarmUserCk As CheckBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
End Class
