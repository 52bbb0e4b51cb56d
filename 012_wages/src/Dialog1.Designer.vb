<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Dialog1))
        Me.staffOKBut = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.userBox = New System.Windows.Forms.TextBox()
        Me.userpinBox = New System.Windows.Forms.TextBox()
        Me.chgStaffPinBut = New System.Windows.Forms.Button()
        Me.UserChangeBut = New System.Windows.Forms.Button()
        Me.salesCombo = New System.Windows.Forms.ComboBox()
        Me.saveUserBut = New System.Windows.Forms.Button()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'staffOKBut
        '
        Me.staffOKBut.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.staffOKBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.staffOKBut.Location = New System.Drawing.Point(353, 155)
        Me.staffOKBut.Name = "staffOKBut"
        Me.staffOKBut.Size = New System.Drawing.Size(67, 57)
        Me.staffOKBut.TabIndex = 2
        Me.staffOKBut.Tag = "Click to select Staff name as the User.T"
        Me.staffOKBut.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_Button.Location = New System.Drawing.Point(353, 86)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 57)
        Me.Cancel_Button.TabIndex = 6
        Me.Cancel_Button.Tag = "Click to end wages."
        Me.Cancel_Button.Text = "Cancel"
        '
        'userBox
        '
        Me.userBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.userBox.Location = New System.Drawing.Point(30, 82)
        Me.userBox.MaxLength = 2
        Me.userBox.Name = "userBox"
        Me.userBox.Size = New System.Drawing.Size(49, 29)
        Me.userBox.TabIndex = 0
        Me.userBox.Tag = "Type number of user to select."
        Me.userBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'userpinBox
        '
        Me.userpinBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.userpinBox.Location = New System.Drawing.Point(263, 182)
        Me.userpinBox.MaxLength = 4
        Me.userpinBox.Name = "userpinBox"
        Me.userpinBox.Size = New System.Drawing.Size(74, 29)
        Me.userpinBox.TabIndex = 7
        Me.userpinBox.Tag = "Type new Pin number"
        Me.userpinBox.Text = "0000"
        Me.userpinBox.Visible = False
        Me.userpinBox.WordWrap = False
        '
        'chgStaffPinBut
        '
        Me.chgStaffPinBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chgStaffPinBut.Location = New System.Drawing.Point(86, 181)
        Me.chgStaffPinBut.Name = "chgStaffPinBut"
        Me.chgStaffPinBut.Size = New System.Drawing.Size(169, 32)
        Me.chgStaffPinBut.TabIndex = 5
        Me.chgStaffPinBut.Tag = "Click to  change a user Pin number for the selected staff member"
        Me.chgStaffPinBut.Text = "Change this Users Pin"
        Me.chgStaffPinBut.UseVisualStyleBackColor = True
        '
        'UserChangeBut
        '
        Me.UserChangeBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserChangeBut.Location = New System.Drawing.Point(87, 117)
        Me.UserChangeBut.Name = "UserChangeBut"
        Me.UserChangeBut.Size = New System.Drawing.Size(253, 29)
        Me.UserChangeBut.TabIndex = 4
        Me.UserChangeBut.Tag = "( Select in list first ) Click to add or change a name in the user list"
        Me.UserChangeBut.Text = "If User is not Listed, Add / Change Name"
        Me.UserChangeBut.UseVisualStyleBackColor = True
        '
        'salesCombo
        '
        Me.salesCombo.DropDownHeight = 300
        Me.salesCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.salesCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.salesCombo.IntegralHeight = False
        Me.salesCombo.Location = New System.Drawing.Point(88, 80)
        Me.salesCombo.Name = "salesCombo"
        Me.salesCombo.Size = New System.Drawing.Size(252, 33)
        Me.salesCombo.TabIndex = 1
        Me.salesCombo.Tag = "Sales Persion list - Select a name."
        '
        'saveUserBut
        '
        Me.saveUserBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.saveUserBut.Location = New System.Drawing.Point(86, 149)
        Me.saveUserBut.Name = "saveUserBut"
        Me.saveUserBut.Size = New System.Drawing.Size(254, 29)
        Me.saveUserBut.TabIndex = 3
        Me.saveUserBut.Tag = "Click to set as the default name in the user list."
        Me.saveUserBut.Text = "Set this User as the Default User"
        Me.saveUserBut.UseVisualStyleBackColor = True
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Ivory
        Me.helpbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.Location = New System.Drawing.Point(25, 222)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(397, 26)
        Me.helpbox.TabIndex = 21
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(86, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(299, 33)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Add or Change User Name & Set Pin"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.UseMnemonic = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.Location = New System.Drawing.Point(19, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 56)
        Me.Label1.TabIndex = 24
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(94, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(301, 16)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Select User from Drop down list & Click OK"
        Me.Label3.UseMnemonic = False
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
        Me.helpBut.Location = New System.Drawing.Point(392, 24)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 26
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click to get help on how to do this."
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'Dialog1
        '
        Me.AcceptButton = Me.staffOKBut
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.butqg
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(448, 265)
        Me.ControlBox = False
        Me.Controls.Add(Me.helpBut)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.helpbox)
        Me.Controls.Add(Me.saveUserBut)
        Me.Controls.Add(Me.staffOKBut)
        Me.Controls.Add(Me.userBox)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.userpinBox)
        Me.Controls.Add(Me.chgStaffPinBut)
        Me.Controls.Add(Me.UserChangeBut)
        Me.Controls.Add(Me.salesCombo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dialog1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents staffOKBut As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents userBox As System.Windows.Forms.TextBox
    Friend WithEvents userpinBox As System.Windows.Forms.TextBox
    Friend WithEvents chgStaffPinBut As System.Windows.Forms.Button
    Friend WithEvents UserChangeBut As System.Windows.Forms.Button
    Friend WithEvents salesCombo As System.Windows.Forms.ComboBox
    Friend WithEvents saveUserBut As System.Windows.Forms.Button
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents helpBut As System.Windows.Forms.Button

End Class
