Partial Class employInputForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(employInputForm))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(0, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(224, 48)
        Me.Label67.TabIndex = 79
        Me.Label67.Tag = "Number of Suppliers listed."
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botPanel
        '
        Me.botPanel.BackColor = System.Drawing.Color.Gray
        Me.botPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botPanel.Controls.Add(Me.helpbox)
        Me.botPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botPanel.Location = New System.Drawing.Point(0, 663)
        Me.botPanel.Name = "botPanel"
        Me.botPanel.Size = New System.Drawing.Size(894, 38)
        Me.botPanel.TabIndex = 63
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.Location = New System.Drawing.Point(14, 11)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(845, 20)
        Me.helpbox.TabIndex = 50
        Me.helpbox.Text = "Help Box"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'mediPanel
        '
        Me.mediPanel.BackgroundImage = My.Resources.Resources.butqg
        Me.mediPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mediPanel.Controls.Add(Me.Panel3)
        Me.mediPanel.Controls.Add(Me.clamMedCk)
        Me.mediPanel.Controls.Add(Me.medcareCombo)
        Me.mediPanel.Controls.Add(Me.mediSaveBut)
        Me.mediPanel.Controls.Add(Me.Label25)
        Me.mediPanel.Controls.Add(Me.Label44)
        Me.mediPanel.Location = New System.Drawing.Point(435, 156)
        Me.mediPanel.Name = "mediPanel"
        Me.mediPanel.Size = New System.Drawing.Size(346, 279)
        Me.mediPanel.TabIndex = 0
        Me.mediPanel.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.Tierbox)
        Me.Panel3.Controls.Add(Me.childrenBox)
        Me.Panel3.Controls.Add(Me.SpouseBoxCk)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label96)
        Me.Panel3.Location = New System.Drawing.Point(23, 148)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(212, 106)
        Me.Panel3.TabIndex = 253
        '
        'Tierbox
        '
        Me.Tierbox.BackColor = System.Drawing.Color.White
        Me.Tierbox.Enabled = False
        Me.Tierbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tierbox.Location = New System.Drawing.Point(7, 12)
        Me.Tierbox.MaxLength = 1
        Me.Tierbox.Name = "Tierbox"
        Me.Tierbox.Size = New System.Drawing.Size(33, 22)
        Me.Tierbox.TabIndex = 251
        Me.Tierbox.Tag = "Enter the Medicare Surcharge Tier for your income. "
        Me.Tierbox.Text = "0"
        Me.Tierbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SpouseBoxCk
        '
        Me.SpouseBoxCk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SpouseBoxCk.AutoSize = True
        Me.SpouseBoxCk.BackColor = System.Drawing.Color.Transparent
        Me.SpouseBoxCk.Enabled = False
        Me.SpouseBoxCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpouseBoxCk.ForeColor = System.Drawing.Color.Black
        Me.SpouseBoxCk.Location = New System.Drawing.Point(9, 42)
        Me.SpouseBoxCk.Name = "SpouseBoxCk"
        Me.SpouseBoxCk.Size = New System.Drawing.Size(110, 20)
        Me.SpouseBoxCk.TabIndex = 1
        Me.SpouseBoxCk.Tag = "Tick the box to Claim Spouse variation"
        Me.SpouseBoxCk.Text = "Claim Spouse"
        Me.SpouseBoxCk.UseVisualStyleBackColor = False
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(40, 11)
        Me.Label96.Margin = New System.Windows.Forms.Padding(3)
        Me.Label96.Name = "Label96"
        Me.Label96.Padding = New System.Windows.Forms.Padding(3)
        Me.Label96.Size = New System.Drawing.Size(166, 25)
        Me.Label96.TabIndex = 252
        Me.Label96.Tag = ""
        Me.Label96.Text = "Surcharge Tier 0, 1, 2 or 3 "
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'clamMedCk
        '
        Me.clamMedCk.BackColor = System.Drawing.SystemColors.Control
        Me.clamMedCk.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.clamMedCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.clamMedCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clamMedCk.ForeColor = System.Drawing.Color.Black
        Me.clamMedCk.Location = New System.Drawing.Point(23, 127)
        Me.clamMedCk.Name = "clamMedCk"
        Me.clamMedCk.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.clamMedCk.Size = New System.Drawing.Size(212, 20)
        Me.clamMedCk.TabIndex = 0
        Me.clamMedCk.Tag = "Tick the box to Claim Levy Variation"
        Me.clamMedCk.Text = "Claim Levy Variation Below"
        Me.clamMedCk.UseVisualStyleBackColor = False
        '
        'mediSaveBut
        '
        Me.mediSaveBut.BackColor = System.Drawing.Color.Transparent
        Me.mediSaveBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mediSaveBut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.mediSaveBut.FlatAppearance.BorderSize = 0
        Me.mediSaveBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGray
        Me.mediSaveBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.mediSaveBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mediSaveBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mediSaveBut.ForeColor = System.Drawing.Color.Black
        Me.mediSaveBut.Image = CType(resources.GetObject("mediSaveBut.Image"), System.Drawing.Image)
        Me.mediSaveBut.Location = New System.Drawing.Point(241, 193)
        Me.mediSaveBut.Name = "mediSaveBut"
        Me.mediSaveBut.Size = New System.Drawing.Size(80, 60)
        Me.mediSaveBut.TabIndex = 3
        Me.mediSaveBut.Tag = "Click to save changes and return."
        Me.mediSaveBut.Text = "&Ok Save"
        Me.mediSaveBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.mediSaveBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mediSaveBut.UseVisualStyleBackColor = False
        '
        'abnPanel
        '
        Me.abnPanel.BackgroundImage = My.Resources.Resources.butqg
        Me.abnPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.abnPanel.Controls.Add(Me.Button4)
        Me.abnPanel.Controls.Add(Me.Label95)
        Me.abnPanel.Controls.Add(Me.Label88)
        Me.abnPanel.Controls.Add(Me.Label89)
        Me.abnPanel.Controls.Add(Me.contatorABNBox)
        Me.abnPanel.Location = New System.Drawing.Point(85, 193)
        Me.abnPanel.Name = "abnPanel"
        Me.abnPanel.Size = New System.Drawing.Size(346, 200)
        Me.abnPanel.TabIndex = 308
        Me.abnPanel.Visible = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGray
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(240, 138)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(78, 45)
        Me.Button4.TabIndex = 3
        Me.Button4.Tag = ""
        Me.Button4.Text = "&Ok "
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.Location = New System.Drawing.Point(22, 83)
        Me.Label95.Margin = New System.Windows.Forms.Padding(3)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(307, 50)
        Me.Label95.TabIndex = 65
        Me.Label95.Tag = ""
        Me.Label95.Text = "If ABN is entered, Employee Tax Type MUST be set as Voluntary Agreement --Sub Con" &
    "tractor.. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NOTE Tax File number must be removed"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label95.UseCompatibleTextRendering = True
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(19, 14)
        Me.Label88.Margin = New System.Windows.Forms.Padding(3)
        Me.Label88.Name = "Label88"
        Me.Label88.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label88.Size = New System.Drawing.Size(303, 57)
        Me.Label88.TabIndex = 62
        Me.Label88.Tag = ""
        Me.Label88.Text = "CONTRACTOR ABN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If Employee is a Contractor with an ABN   "
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(24, 150)
        Me.Label89.Margin = New System.Windows.Forms.Padding(3)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(38, 22)
        Me.Label89.TabIndex = 64
        Me.Label89.Tag = ""
        Me.Label89.Text = "ABN"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'contatorABNBox
        '
        Me.contatorABNBox.BackColor = System.Drawing.Color.White
        Me.contatorABNBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contatorABNBox.Location = New System.Drawing.Point(70, 149)
        Me.contatorABNBox.MaxLength = 11
        Me.contatorABNBox.Name = "contatorABNBox"
        Me.contatorABNBox.Size = New System.Drawing.Size(144, 24)
        Me.contatorABNBox.TabIndex = 2
        Me.contatorABNBox.Tag = "Enter the ABN number "
        Me.contatorABNBox.WordWrap = False
        '
        'employInputForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(894, 701)
        Me.ControlBox = False
        Me.Controls.Add(Me.adjustPanel)
        Me.Controls.Add(Me.mediPanel)
        Me.Controls.Add(Me.paymentPanel)
        Me.Controls.Add(Me.abnPanel)
        Me.Controls.Add(Me.mainpanel)
        Me.Controls.Add(Me.topPanel)
        Me.Controls.Add(Me.botPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(910, 740)
        Me.Name = "employInputForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = resources.GetString("$this.Text")
        Me.adjustPanel.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.listButPanel.ResumeLayout(False)
        Me.adjustPanel2.ResumeLayout(False)
        Me.adjustPanel2.PerformLayout()
        Me.allowPanel.ResumeLayout(False)
        Me.allcatPanel.ResumeLayout(False)
        Me.allcatPanel.PerformLayout()
        Me.CredPanel.ResumeLayout(False)
        Me.creditorPanel.ResumeLayout(False)
        Me.creditorPanel.PerformLayout()
        Me.credDebPanel.ResumeLayout(False)
        Me.credDebPanel.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.adjeditpanel.ResumeLayout(False)
        Me.adjeditpanel.PerformLayout()
        Me.mainpanel.ResumeLayout(False)
        Me.mainpanel.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.superPanel.ResumeLayout(False)
        Me.superPanel.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.paymentPanel.ResumeLayout(False)
        Me.paymentPanel.PerformLayout()
        Me.topPanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.botPanel.ResumeLayout(False)
        Me.mediPanel.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.abnPanel.ResumeLayout(False)
        Me.abnPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
