Namespace Point
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PasswordForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PasswordForm))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ClearKey = New System.Windows.Forms.Label
        Me.backkey = New System.Windows.Forms.Label
        Me.ukey0 = New System.Windows.Forms.Label
        Me.ukey9 = New System.Windows.Forms.Label
        Me.ukey8 = New System.Windows.Forms.Label
        Me.ukey7 = New System.Windows.Forms.Label
        Me.ukey6 = New System.Windows.Forms.Label
        Me.ukey5 = New System.Windows.Forms.Label
        Me.ukey4 = New System.Windows.Forms.Label
        Me.ukey3 = New System.Windows.Forms.Label
        Me.ukey2 = New System.Windows.Forms.Label
        Me.ukey1 = New System.Windows.Forms.Label
        Me.unlockck = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.PasswordBox = New System.Windows.Forms.MaskedTextBox
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Exit_Button = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.BackgroundImage = My.Resources.Resources.butqg
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.ClearKey)
        Me.Panel1.Controls.Add(Me.backkey)
        Me.Panel1.Controls.Add(Me.ukey0)
        Me.Panel1.Controls.Add(Me.ukey9)
        Me.Panel1.Controls.Add(Me.ukey8)
        Me.Panel1.Controls.Add(Me.ukey7)
        Me.Panel1.Controls.Add(Me.ukey6)
        Me.Panel1.Controls.Add(Me.ukey5)
        Me.Panel1.Controls.Add(Me.ukey4)
        Me.Panel1.Controls.Add(Me.ukey3)
        Me.Panel1.Controls.Add(Me.ukey2)
        Me.Panel1.Controls.Add(Me.ukey1)
        Me.Panel1.Controls.Add(Me.unlockck)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.PasswordBox)
        Me.Panel1.Controls.Add(Me.OK_Button)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Exit_Button)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(391, 185)
        Me.Panel1.TabIndex = 17
        '
        'ClearKey
        '
        Me.ClearKey.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ClearKey.BackColor = System.Drawing.Color.Transparent
        Me.ClearKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearKey.ForeColor = System.Drawing.Color.Black
        Me.ClearKey.Image = My.Resources.Resources.butkey1
        Me.ClearKey.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ClearKey.Location = New System.Drawing.Point(216, 132)
        Me.ClearKey.Margin = New System.Windows.Forms.Padding(0)
        Me.ClearKey.Name = "ClearKey"
        Me.ClearKey.Size = New System.Drawing.Size(51, 40)
        Me.ClearKey.TabIndex = 75
        Me.ClearKey.Text = "Clear Box"
        Me.ClearKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'backkey
        '
        Me.backkey.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.backkey.BackColor = System.Drawing.Color.Transparent
        Me.backkey.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.backkey.ForeColor = System.Drawing.Color.Black
        Me.backkey.Image = My.Resources.Resources.butkey1
        Me.backkey.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.backkey.Location = New System.Drawing.Point(318, 132)
        Me.backkey.Margin = New System.Windows.Forms.Padding(0)
        Me.backkey.Name = "backkey"
        Me.backkey.Size = New System.Drawing.Size(52, 40)
        Me.backkey.TabIndex = 74
        Me.backkey.Text = "Back space"
        Me.backkey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ukey0
        '
        Me.ukey0.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ukey0.BackColor = System.Drawing.Color.Transparent
        Me.ukey0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ukey0.ForeColor = System.Drawing.Color.Black
        Me.ukey0.Image = CType(resources.GetObject("ukey0.Image"), System.Drawing.Image)
        Me.ukey0.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ukey0.Location = New System.Drawing.Point(267, 132)
        Me.ukey0.Margin = New System.Windows.Forms.Padding(0)
        Me.ukey0.Name = "ukey0"
        Me.ukey0.Size = New System.Drawing.Size(52, 40)
        Me.ukey0.TabIndex = 71
        Me.ukey0.Text = "0"
        Me.ukey0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ukey9
        '
        Me.ukey9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ukey9.BackColor = System.Drawing.Color.Transparent
        Me.ukey9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ukey9.ForeColor = System.Drawing.Color.Black
        Me.ukey9.Image = CType(resources.GetObject("ukey9.Image"), System.Drawing.Image)
        Me.ukey9.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ukey9.Location = New System.Drawing.Point(318, 93)
        Me.ukey9.Margin = New System.Windows.Forms.Padding(0)
        Me.ukey9.Name = "ukey9"
        Me.ukey9.Size = New System.Drawing.Size(52, 40)
        Me.ukey9.TabIndex = 70
        Me.ukey9.Text = "9"
        Me.ukey9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ukey8
        '
        Me.ukey8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ukey8.BackColor = System.Drawing.Color.Transparent
        Me.ukey8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ukey8.ForeColor = System.Drawing.Color.Black
        Me.ukey8.Image = CType(resources.GetObject("ukey8.Image"), System.Drawing.Image)
        Me.ukey8.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ukey8.Location = New System.Drawing.Point(267, 93)
        Me.ukey8.Margin = New System.Windows.Forms.Padding(0)
        Me.ukey8.Name = "ukey8"
        Me.ukey8.Size = New System.Drawing.Size(52, 40)
        Me.ukey8.TabIndex = 69
        Me.ukey8.Text = "8"
        Me.ukey8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ukey7
        '
        Me.ukey7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ukey7.BackColor = System.Drawing.Color.Transparent
        Me.ukey7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ukey7.ForeColor = System.Drawing.Color.Black
        Me.ukey7.Image = CType(resources.GetObject("ukey7.Image"), System.Drawing.Image)
        Me.ukey7.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ukey7.Location = New System.Drawing.Point(216, 93)
        Me.ukey7.Margin = New System.Windows.Forms.Padding(0)
        Me.ukey7.Name = "ukey7"
        Me.ukey7.Size = New System.Drawing.Size(52, 40)
        Me.ukey7.TabIndex = 68
        Me.ukey7.Text = "7"
        Me.ukey7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ukey6
        '
        Me.ukey6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ukey6.BackColor = System.Drawing.Color.Transparent
        Me.ukey6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ukey6.ForeColor = System.Drawing.Color.Black
        Me.ukey6.Image = CType(resources.GetObject("ukey6.Image"), System.Drawing.Image)
        Me.ukey6.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ukey6.Location = New System.Drawing.Point(318, 53)
        Me.ukey6.Margin = New System.Windows.Forms.Padding(0)
        Me.ukey6.Name = "ukey6"
        Me.ukey6.Size = New System.Drawing.Size(52, 40)
        Me.ukey6.TabIndex = 66
        Me.ukey6.Text = "6"
        Me.ukey6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ukey5
        '
        Me.ukey5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ukey5.BackColor = System.Drawing.Color.Transparent
        Me.ukey5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ukey5.ForeColor = System.Drawing.Color.Black
        Me.ukey5.Image = CType(resources.GetObject("ukey5.Image"), System.Drawing.Image)
        Me.ukey5.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ukey5.Location = New System.Drawing.Point(267, 53)
        Me.ukey5.Margin = New System.Windows.Forms.Padding(0)
        Me.ukey5.Name = "ukey5"
        Me.ukey5.Size = New System.Drawing.Size(52, 40)
        Me.ukey5.TabIndex = 65
        Me.ukey5.Text = "5"
        Me.ukey5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ukey4
        '
        Me.ukey4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ukey4.BackColor = System.Drawing.Color.Transparent
        Me.ukey4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ukey4.ForeColor = System.Drawing.Color.Black
        Me.ukey4.Image = CType(resources.GetObject("ukey4.Image"), System.Drawing.Image)
        Me.ukey4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ukey4.Location = New System.Drawing.Point(216, 53)
        Me.ukey4.Margin = New System.Windows.Forms.Padding(0)
        Me.ukey4.Name = "ukey4"
        Me.ukey4.Size = New System.Drawing.Size(52, 40)
        Me.ukey4.TabIndex = 64
        Me.ukey4.Text = "4"
        Me.ukey4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ukey3
        '
        Me.ukey3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ukey3.BackColor = System.Drawing.Color.Transparent
        Me.ukey3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ukey3.ForeColor = System.Drawing.Color.Black
        Me.ukey3.Image = CType(resources.GetObject("ukey3.Image"), System.Drawing.Image)
        Me.ukey3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ukey3.Location = New System.Drawing.Point(318, 13)
        Me.ukey3.Margin = New System.Windows.Forms.Padding(0)
        Me.ukey3.Name = "ukey3"
        Me.ukey3.Size = New System.Drawing.Size(52, 40)
        Me.ukey3.TabIndex = 63
        Me.ukey3.Text = "3"
        Me.ukey3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ukey2
        '
        Me.ukey2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ukey2.BackColor = System.Drawing.Color.Transparent
        Me.ukey2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ukey2.ForeColor = System.Drawing.Color.Black
        Me.ukey2.Image = CType(resources.GetObject("ukey2.Image"), System.Drawing.Image)
        Me.ukey2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ukey2.Location = New System.Drawing.Point(267, 13)
        Me.ukey2.Margin = New System.Windows.Forms.Padding(0)
        Me.ukey2.Name = "ukey2"
        Me.ukey2.Size = New System.Drawing.Size(52, 40)
        Me.ukey2.TabIndex = 62
        Me.ukey2.Text = "2"
        Me.ukey2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ukey1
        '
        Me.ukey1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ukey1.BackColor = System.Drawing.Color.Transparent
        Me.ukey1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ukey1.ForeColor = System.Drawing.Color.Black
        Me.ukey1.Image = CType(resources.GetObject("ukey1.Image"), System.Drawing.Image)
        Me.ukey1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ukey1.Location = New System.Drawing.Point(216, 13)
        Me.ukey1.Margin = New System.Windows.Forms.Padding(0)
        Me.ukey1.Name = "ukey1"
        Me.ukey1.Size = New System.Drawing.Size(52, 40)
        Me.ukey1.TabIndex = 61
        Me.ukey1.Text = "1"
        Me.ukey1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'unlockck
        '
        Me.unlockck.BackColor = System.Drawing.Color.Transparent
        Me.unlockck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.unlockck.Location = New System.Drawing.Point(23, 81)
        Me.unlockck.Name = "unlockck"
        Me.unlockck.Size = New System.Drawing.Size(181, 45)
        Me.unlockck.TabIndex = 5
        Me.unlockck.Text = "&Keep unlocked until program is closed "
        Me.unlockck.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(23, 14)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(183, 21)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "GarroNex Invoice Pin"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PasswordBox
        '
        Me.PasswordBox.BackColor = System.Drawing.Color.White
        Me.PasswordBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordBox.Location = New System.Drawing.Point(106, 55)
        Me.PasswordBox.Name = "PasswordBox"
        Me.PasswordBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.PasswordBox.Size = New System.Drawing.Size(98, 26)
        Me.PasswordBox.TabIndex = 0
        Me.PasswordBox.Text = "##"
        Me.PasswordBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.BackColor = System.Drawing.Color.Transparent
        Me.OK_Button.BackgroundImage = CType(resources.GetObject("OK_Button.BackgroundImage"), System.Drawing.Image)
        Me.OK_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OK_Button.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.OK_Button.FlatAppearance.BorderSize = 0
        Me.OK_Button.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.OK_Button.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_Button.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.OK_Button.Location = New System.Drawing.Point(118, 128)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(86, 44)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Tag = "Save changes and exit."
        Me.OK_Button.Text = "&OK"
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(29, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Enter PIN:"
        '
        'Exit_Button
        '
        Me.Exit_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Exit_Button.BackColor = System.Drawing.Color.Transparent
        Me.Exit_Button.BackgroundImage = CType(resources.GetObject("Exit_Button.BackgroundImage"), System.Drawing.Image)
        Me.Exit_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Exit_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Exit_Button.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.Exit_Button.FlatAppearance.BorderSize = 0
        Me.Exit_Button.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Exit_Button.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Exit_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Exit_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Exit_Button.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Exit_Button.Location = New System.Drawing.Point(23, 128)
        Me.Exit_Button.Name = "Exit_Button"
        Me.Exit_Button.Size = New System.Drawing.Size(86, 44)
        Me.Exit_Button.TabIndex = 2
        Me.Exit_Button.Tag = "Exit without saving changes."
        Me.Exit_Button.Text = "E&XIT"
        Me.Exit_Button.UseVisualStyleBackColor = False
        '
        'PasswordForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(391, 185)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PasswordForm"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form3"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PasswordBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Exit_Button As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents unlockck As System.Windows.Forms.CheckBox
    Friend WithEvents ukey3 As System.Windows.Forms.Label
    Friend WithEvents ukey2 As System.Windows.Forms.Label
    Friend WithEvents ukey1 As System.Windows.Forms.Label
    Friend WithEvents ukey6 As System.Windows.Forms.Label
    Friend WithEvents ukey5 As System.Windows.Forms.Label
    Friend WithEvents ukey4 As System.Windows.Forms.Label
    Friend WithEvents ukey0 As System.Windows.Forms.Label
    Friend WithEvents ukey9 As System.Windows.Forms.Label
    Friend WithEvents ukey8 As System.Windows.Forms.Label
    Friend WithEvents ukey7 As System.Windows.Forms.Label
    Friend WithEvents ClearKey As System.Windows.Forms.Label
    Friend WithEvents backkey As System.Windows.Forms.Label

End Class
End Namespace
