Partial Class listForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(listForm))
        '
        'Label22
        '
        Me.Label22.Size = New System.Drawing.Size(447, 3)
        Me.Label22.TabIndex = 21
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label21.Location = New System.Drawing.Point(0, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(3, 443)
        Me.Label21.TabIndex = 20
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.Location = New System.Drawing.Point(60, 20)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(70, 61)
        Me.PictureBox2.TabIndex = 19
        Me.PictureBox2.TabStop = False
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial Narrow", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label18.Location = New System.Drawing.Point(16, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(153, 96)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "Find Data Box"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'savebut
        '
        Me.savebut.BackColor = System.Drawing.Color.Transparent
        Me.savebut.BackgroundImage = CType(resources.GetObject("savebut.BackgroundImage"), System.Drawing.Image)
        Me.savebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.savebut.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.savebut.FlatAppearance.BorderSize = 0
        Me.savebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.savebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.savebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.savebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.savebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.savebut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.savebut.Location = New System.Drawing.Point(361, 19)
        Me.savebut.Name = "savebut"
        Me.savebut.Size = New System.Drawing.Size(66, 43)
        Me.savebut.TabIndex = 9
        Me.savebut.Tag = "Click to save setting on this panel."
        Me.savebut.Text = "Sa&ve Settings"
        Me.savebut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.savebut.UseVisualStyleBackColor = False
        '
        'findBox
        '
        Me.findBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findBox.Location = New System.Drawing.Point(176, 170)
        Me.findBox.Name = "findBox"
        Me.findBox.Size = New System.Drawing.Size(256, 26)
        Me.findBox.TabIndex = 0
        Me.findBox.Tag = "Enter the text you wish to find."
        '
        'groupCk
        '
        Me.groupCk.BackColor = System.Drawing.Color.Transparent
        Me.groupCk.Checked = True
        Me.groupCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.groupCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.groupCk.Location = New System.Drawing.Point(189, 84)
        Me.groupCk.Name = "groupCk"
        Me.groupCk.Size = New System.Drawing.Size(189, 22)
        Me.groupCk.TabIndex = 7
        Me.groupCk.Tag = "Tick to search in the Group Name field for the Entered Text below."
        Me.groupCk.Text = "Search on &Group Name"
        Me.groupCk.UseVisualStyleBackColor = False
        '
        'catalogCk
        '
        Me.catalogCk.BackColor = System.Drawing.Color.Transparent
        Me.catalogCk.Checked = True
        Me.catalogCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.catalogCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catalogCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.catalogCk.Location = New System.Drawing.Point(189, 62)
        Me.catalogCk.Name = "catalogCk"
        Me.catalogCk.Size = New System.Drawing.Size(189, 22)
        Me.catalogCk.TabIndex = 6
        Me.catalogCk.Tag = "Tick to search in the Catalogue number field for the Entered Text below."
        Me.catalogCk.Text = "Search on Catalogue &Number"
        Me.catalogCk.UseVisualStyleBackColor = False
        '
        'descripCk
        '
        Me.descripCk.BackColor = System.Drawing.Color.Transparent
        Me.descripCk.Checked = True
        Me.descripCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.descripCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.descripCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.descripCk.Location = New System.Drawing.Point(189, 40)
        Me.descripCk.Name = "descripCk"
        Me.descripCk.Size = New System.Drawing.Size(189, 22)
        Me.descripCk.TabIndex = 5
        Me.descripCk.Tag = "Tick to search in the Description field for the Entered Text below."
        Me.descripCk.Text = "Search on &Description"
        Me.descripCk.UseVisualStyleBackColor = False
        '
        'partnumCk
        '
        Me.partnumCk.BackColor = System.Drawing.Color.Transparent
        Me.partnumCk.Checked = True
        Me.partnumCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.partnumCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.partnumCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.partnumCk.Location = New System.Drawing.Point(189, 19)
        Me.partnumCk.Name = "partnumCk"
        Me.partnumCk.Size = New System.Drawing.Size(170, 22)
        Me.partnumCk.TabIndex = 4
        Me.partnumCk.Tag = "Tick to search in the part number field for the Entered Text below."
        Me.partnumCk.Text = "Search on &Part number"
        Me.partnumCk.UseVisualStyleBackColor = False
        '
        'listFindbut
        '
        Me.listFindbut.BackColor = System.Drawing.Color.LightGray
        Me.listFindbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listFindbut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.listFindbut.FlatAppearance.BorderSize = 0
        Me.listFindbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.listFindbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.listFindbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.listFindbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listFindbut.Image = CType(resources.GetObject("listFindbut.Image"), System.Drawing.Image)
        Me.listFindbut.Location = New System.Drawing.Point(171, 370)
        Me.listFindbut.Name = "listFindbut"
        Me.listFindbut.Size = New System.Drawing.Size(107, 55)
        Me.listFindbut.TabIndex = 2
        Me.listFindbut.Tag = "Click to do the find on the list already showing on screen."
        Me.listFindbut.Text = "Find in &List  +"
        Me.listFindbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.listFindbut.UseVisualStyleBackColor = False
        '
        'exitfindbut
        '
        Me.exitfindbut.BackColor = System.Drawing.Color.LightGray
        Me.exitfindbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitfindbut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.exitfindbut.FlatAppearance.BorderSize = 0
        Me.exitfindbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.exitfindbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.exitfindbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitfindbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitfindbut.Image = My.Resources.Resources.EXITicon
        Me.exitfindbut.Location = New System.Drawing.Point(15, 370)
        Me.exitfindbut.Name = "exitfindbut"
        Me.exitfindbut.Size = New System.Drawing.Size(107, 55)
        Me.exitfindbut.TabIndex = 3
        Me.exitfindbut.Tag = "Click to exit the find window."
        Me.exitfindbut.Text = "E&xit"
        Me.exitfindbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitfindbut.UseVisualStyleBackColor = False
        '
        'Findallbut
        '
        Me.Findallbut.BackColor = System.Drawing.Color.LightGray
        Me.Findallbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Findallbut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Findallbut.FlatAppearance.BorderSize = 0
        Me.Findallbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Findallbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Findallbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Findallbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Findallbut.Image = CType(resources.GetObject("Findallbut.Image"), System.Drawing.Image)
        Me.Findallbut.Location = New System.Drawing.Point(325, 370)
        Me.Findallbut.Name = "Findallbut"
        Me.Findallbut.Size = New System.Drawing.Size(107, 55)
        Me.Findallbut.TabIndex = 1
        Me.Findallbut.Tag = "Click to do the find on the Full Stock File."
        Me.Findallbut.Text = "&Find in All  ="
        Me.Findallbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Findallbut.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Location = New System.Drawing.Point(176, 14)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(256, 147)
        Me.Label14.TabIndex = 15
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(15, 170)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(168, 22)
        Me.Label25.TabIndex = 24
        Me.Label25.Text = "Type Text to Find"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.BackOrderCk)
        Me.Panel1.Controls.Add(Me.BuildCk)
        Me.Panel1.Controls.Add(Me.linkCk)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.catbut)
        Me.Panel1.Controls.Add(Me.suppbut)
        Me.Panel1.Controls.Add(Me.suppLabel)
        Me.Panel1.Controls.Add(Me.catLabel)
        Me.Panel1.Controls.Add(Me.catck)
        Me.Panel1.Controls.Add(Me.suppck)
        Me.Panel1.Controls.Add(Me.reordCk)
        Me.Panel1.Location = New System.Drawing.Point(15, 210)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(416, 152)
        Me.Panel1.TabIndex = 27
        '
        'BackOrderCk
        '
        Me.BackOrderCk.AutoSize = True
        Me.BackOrderCk.BackColor = System.Drawing.Color.Transparent
        Me.BackOrderCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackOrderCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BackOrderCk.Location = New System.Drawing.Point(6, 60)
        Me.BackOrderCk.Name = "BackOrderCk"
        Me.BackOrderCk.Size = New System.Drawing.Size(307, 19)
        Me.BackOrderCk.TabIndex = 30
        Me.BackOrderCk.Tag = "Tick to show parts that need to be  Back Orders only with the search text."
        Me.BackOrderCk.Text = "Tick to show parts that need to be Back &Orders Only."
        Me.BackOrderCk.UseVisualStyleBackColor = False
        '
        'BuildCk
        '
        Me.BuildCk.BackColor = System.Drawing.Color.Transparent
        Me.BuildCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuildCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BuildCk.Location = New System.Drawing.Point(6, 124)
        Me.BuildCk.Name = "BuildCk"
        Me.BuildCk.Size = New System.Drawing.Size(336, 22)
        Me.BuildCk.TabIndex = 29
        Me.BuildCk.Tag = "Tick to show parts with a Build list only with the search text."
        Me.BuildCk.Text = "Tick to show parts which have a &Build list only."
        Me.BuildCk.UseVisualStyleBackColor = False
        '
        'linkCk
        '
        Me.linkCk.AutoSize = True
        Me.linkCk.BackColor = System.Drawing.Color.Transparent
        Me.linkCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.linkCk.Location = New System.Drawing.Point(6, 102)
        Me.linkCk.Name = "linkCk"
        Me.linkCk.Size = New System.Drawing.Size(409, 19)
        Me.linkCk.TabIndex = 28
        Me.linkCk.Tag = "Tick to show parts which are linked to &Another parts only with the search text. " & _
    "Also searchs text in the linked field."
        Me.linkCk.Text = "Tick to show parts which link to &Another part or find number in link field."
        Me.linkCk.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(14, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 13)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "or"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(11, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(2, 16)
        Me.Label10.TabIndex = 26
        '
        'catbut
        '
        Me.catbut.BackColor = System.Drawing.Color.Transparent
        Me.catbut.BackgroundImage = CType(resources.GetObject("catbut.BackgroundImage"), System.Drawing.Image)
        Me.catbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.catbut.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.catbut.FlatAppearance.BorderSize = 0
        Me.catbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.catbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.catbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.catbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catbut.Location = New System.Drawing.Point(87, 34)
        Me.catbut.Name = "catbut"
        Me.catbut.Size = New System.Drawing.Size(74, 24)
        Me.catbut.TabIndex = 1
        Me.catbut.Tag = "Click to list Categories to select one."
        Me.catbut.Text = "&Category"
        Me.catbut.UseVisualStyleBackColor = False
        '
        'suppbut
        '
        Me.suppbut.BackColor = System.Drawing.Color.Transparent
        Me.suppbut.BackgroundImage = CType(resources.GetObject("suppbut.BackgroundImage"), System.Drawing.Image)
        Me.suppbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.suppbut.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.suppbut.FlatAppearance.BorderSize = 0
        Me.suppbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.suppbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.suppbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.suppbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suppbut.Location = New System.Drawing.Point(87, 6)
        Me.suppbut.Name = "suppbut"
        Me.suppbut.Size = New System.Drawing.Size(74, 24)
        Me.suppbut.TabIndex = 0
        Me.suppbut.Tag = "Click to list Suppliers to select one. "
        Me.suppbut.Text = "&Supplier"
        Me.suppbut.UseVisualStyleBackColor = False
        '
        'suppLabel
        '
        Me.suppLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.suppLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suppLabel.Location = New System.Drawing.Point(159, 6)
        Me.suppLabel.Name = "suppLabel"
        Me.suppLabel.Padding = New System.Windows.Forms.Padding(10, 0, 0, 4)
        Me.suppLabel.Size = New System.Drawing.Size(240, 23)
        Me.suppLabel.TabIndex = 11
        Me.suppLabel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'catLabel
        '
        Me.catLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.catLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catLabel.Location = New System.Drawing.Point(159, 34)
        Me.catLabel.Name = "catLabel"
        Me.catLabel.Padding = New System.Windows.Forms.Padding(10, 0, 0, 4)
        Me.catLabel.Size = New System.Drawing.Size(240, 23)
        Me.catLabel.TabIndex = 12
        Me.catLabel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'catck
        '
        Me.catck.BackColor = System.Drawing.Color.Transparent
        Me.catck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.catck.Location = New System.Drawing.Point(6, 36)
        Me.catck.Name = "catck"
        Me.catck.Size = New System.Drawing.Size(98, 22)
        Me.catck.TabIndex = 4
        Me.catck.Tag = "Tick to only search on part by Category."
        Me.catck.Text = "Searc&h by"
        Me.catck.UseVisualStyleBackColor = False
        '
        'suppck
        '
        Me.suppck.BackColor = System.Drawing.Color.Transparent
        Me.suppck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suppck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.suppck.Location = New System.Drawing.Point(6, 7)
        Me.suppck.Name = "suppck"
        Me.suppck.Size = New System.Drawing.Size(88, 23)
        Me.suppck.TabIndex = 3
        Me.suppck.Tag = "Tick to only search on part by Supplier."
        Me.suppck.Text = "S&earch by"
        Me.suppck.UseVisualStyleBackColor = False
        '
        'reordCk
        '
        Me.reordCk.BackColor = System.Drawing.Color.Transparent
        Me.reordCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reordCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.reordCk.Location = New System.Drawing.Point(6, 82)
        Me.reordCk.Name = "reordCk"
        Me.reordCk.Size = New System.Drawing.Size(415, 19)
        Me.reordCk.TabIndex = 2
        Me.reordCk.Tag = "Tick to show parts that need to be Re-Ordered only with the search text  and other" & _
    " options selected. See also main stock file setups as they also apply. "
        Me.reordCk.Text = "Tick to show parts needing to be &Re-Ordered only. (see also file setups)"
        Me.reordCk.UseVisualStyleBackColor = False
        '
        'totalPanel
        '
        Me.totalPanel.AutoScroll = True
        Me.totalPanel.AutoScrollMargin = New System.Drawing.Size(5, 0)
        Me.totalPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.totalPanel.BackgroundImage = CType(resources.GetObject("totalPanel.BackgroundImage"), System.Drawing.Image)
        Me.totalPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.totalPanel.Controls.Add(Me.qutstockbut)
        Me.totalPanel.Controls.Add(Me.DepLabel)
        Me.totalPanel.Controls.Add(Me.DepthLabel)
        Me.totalPanel.Controls.Add(Me.WidLabel)
        Me.totalPanel.Controls.Add(Me.WidthLabel)
        Me.totalPanel.Controls.Add(Me.Label37)
        Me.totalPanel.Controls.Add(Me.HeightLabel)
        Me.totalPanel.Controls.Add(Me.Label27)
        Me.totalPanel.Controls.Add(Me.WeightLabel)
        Me.totalPanel.Controls.Add(Me.Label35)
        Me.totalPanel.Controls.Add(Me.bkorderLabel)
        Me.totalPanel.Controls.Add(Me.Label11)
        Me.totalPanel.Controls.Add(Me.retailLabel)
        Me.totalPanel.Controls.Add(Me.TaxCk)
        Me.totalPanel.Controls.Add(Me.messageLabel)
        Me.totalPanel.Controls.Add(Me.Label20)
        Me.totalPanel.Controls.Add(Me.ReorderLabel)
        Me.totalPanel.Controls.Add(Me.messbut)
        Me.totalPanel.Controls.Add(Me.Label17)
        Me.totalPanel.Controls.Add(Me.NormLabel)
        Me.totalPanel.Controls.Add(Me.Label15)
        Me.totalPanel.Controls.Add(Me.OrderLabel)
        Me.totalPanel.Controls.Add(Me.Label13)
        Me.totalPanel.Controls.Add(Me.PackLabel)
        Me.totalPanel.Controls.Add(Me.taxLabel)
        Me.totalPanel.Controls.Add(Me.Label9)
        Me.totalPanel.Controls.Add(Me.tradeLabel)
        Me.totalPanel.Controls.Add(Me.Label7)
        Me.totalPanel.Controls.Add(Me.Label6)
        Me.totalPanel.Controls.Add(Me.Label5)
        Me.totalPanel.Controls.Add(Me.wsaleLabel)
        Me.totalPanel.Controls.Add(Me.costLabel)
        Me.totalPanel.Controls.Add(Me.bulkLabel)
        Me.totalPanel.Controls.Add(Me.Label1)
        Me.totalPanel.Controls.Add(Me.BuyLabel)
        Me.totalPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.totalPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalPanel.Location = New System.Drawing.Point(0, 317)
        Me.totalPanel.Name = "totalPanel"
        Me.totalPanel.Size = New System.Drawing.Size(1384, 62)
        Me.totalPanel.TabIndex = 3
        '
        'qutstockbut
        '
        Me.qutstockbut.BackColor = System.Drawing.Color.Transparent
        Me.qutstockbut.BackgroundImage = My.Resources.Resources.butbutg5
        Me.qutstockbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.qutstockbut.FlatAppearance.BorderSize = 0
        Me.qutstockbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.qutstockbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.qutstockbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.qutstockbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qutstockbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.qutstockbut.Location = New System.Drawing.Point(758, 6)
        Me.qutstockbut.Name = "qutstockbut"
        Me.qutstockbut.Size = New System.Drawing.Size(58, 36)
        Me.qutstockbut.TabIndex = 51
        Me.qutstockbut.Tag = "Click to change Stock amounts for selected items."
        Me.qutstockbut.Text = "Change Stock "
        Me.qutstockbut.UseCompatibleTextRendering = True
        Me.qutstockbut.UseVisualStyleBackColor = False
        '
        'DepLabel
        '
        Me.DepLabel.BackColor = System.Drawing.Color.Transparent
        Me.DepLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DepLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DepLabel.Location = New System.Drawing.Point(1317, 3)
        Me.DepLabel.Name = "DepLabel"
        Me.DepLabel.Size = New System.Drawing.Size(56, 17)
        Me.DepLabel.TabIndex = 50
        Me.DepLabel.Text = "Depth"
        Me.DepLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DepthLabel
        '
        Me.DepthLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.DepthLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DepthLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DepthLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DepthLabel.Location = New System.Drawing.Point(1317, 22)
        Me.DepthLabel.Name = "DepthLabel"
        Me.DepthLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.DepthLabel.Size = New System.Drawing.Size(56, 17)
        Me.DepthLabel.TabIndex = 49
        Me.DepthLabel.Tag = "Click to change Depth on selected Parts"
        Me.DepthLabel.Text = "000000"
        Me.DepthLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'WidLabel
        '
        Me.WidLabel.BackColor = System.Drawing.Color.Transparent
        Me.WidLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WidLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.WidLabel.Location = New System.Drawing.Point(1255, 3)
        Me.WidLabel.Name = "WidLabel"
        Me.WidLabel.Size = New System.Drawing.Size(56, 17)
        Me.WidLabel.TabIndex = 33
        Me.WidLabel.Text = "Width"
        Me.WidLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WidthLabel
        '
        Me.WidthLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.WidthLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.WidthLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WidthLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.WidthLabel.Location = New System.Drawing.Point(1255, 22)
        Me.WidthLabel.Name = "WidthLabel"
        Me.WidthLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.WidthLabel.Size = New System.Drawing.Size(56, 17)
        Me.WidthLabel.TabIndex = 32
        Me.WidthLabel.Tag = "Click to change Width on selected Parts"
        Me.WidthLabel.Text = "000000"
        Me.WidthLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(1193, 3)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(56, 17)
        Me.Label37.TabIndex = 31
        Me.Label37.Text = "Height"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HeightLabel
        '
        Me.HeightLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.HeightLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.HeightLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeightLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.HeightLabel.Location = New System.Drawing.Point(1193, 22)
        Me.HeightLabel.Name = "HeightLabel"
        Me.HeightLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.HeightLabel.Size = New System.Drawing.Size(56, 17)
        Me.HeightLabel.TabIndex = 30
        Me.HeightLabel.Tag = "Click to change item Height  on selected Parts"
        Me.HeightLabel.Text = "000000"
        Me.HeightLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(1131, 3)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(56, 17)
        Me.Label27.TabIndex = 29
        Me.Label27.Text = "Weight"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WeightLabel
        '
        Me.WeightLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.WeightLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.WeightLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WeightLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.WeightLabel.Location = New System.Drawing.Point(1131, 22)
        Me.WeightLabel.Name = "WeightLabel"
        Me.WeightLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.WeightLabel.Size = New System.Drawing.Size(56, 17)
        Me.WeightLabel.TabIndex = 28
        Me.WeightLabel.Tag = "Click to change Weight amount on selected Parts"
        Me.WeightLabel.Text = "000000"
        Me.WeightLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(1069, 3)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(56, 17)
        Me.Label35.TabIndex = 25
        Me.Label35.Text = "Bk Order"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bkorderLabel
        '
        Me.bkorderLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.bkorderLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.bkorderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bkorderLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bkorderLabel.Location = New System.Drawing.Point(1069, 22)
        Me.bkorderLabel.Name = "bkorderLabel"
        Me.bkorderLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.bkorderLabel.Size = New System.Drawing.Size(56, 17)
        Me.bkorderLabel.TabIndex = 24
        Me.bkorderLabel.Tag = "Click to change Back ordered amount on selected Parts"
        Me.bkorderLabel.Text = "000000"
        Me.bkorderLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(627, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 17)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Retail"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'retailLabel
        '
        Me.retailLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.retailLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.retailLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.retailLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.retailLabel.Location = New System.Drawing.Point(612, 22)
        Me.retailLabel.Name = "retailLabel"
        Me.retailLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.retailLabel.Size = New System.Drawing.Size(90, 17)
        Me.retailLabel.TabIndex = 22
        Me.retailLabel.Tag = "Click to change Price on selected Parts"
        Me.retailLabel.Text = "0000000.00"
        Me.retailLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TaxCk
        '
        Me.TaxCk.AutoSize = True
        Me.TaxCk.BackColor = System.Drawing.Color.Transparent
        Me.TaxCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxCk.ForeColor = System.Drawing.Color.Red
        Me.TaxCk.Location = New System.Drawing.Point(702, 3)
        Me.TaxCk.Name = "TaxCk"
        Me.TaxCk.Size = New System.Drawing.Size(60, 19)
        Me.TaxCk.TabIndex = 0
        Me.TaxCk.Tag = "Tick to show prices in red as ex-tax."
        Me.TaxCk.Text = "Ex&Tax"
        Me.TaxCk.UseVisualStyleBackColor = False
        '
        'messageLabel
        '
        Me.messageLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.messageLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.messageLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.messageLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.messageLabel.Location = New System.Drawing.Point(56, 6)
        Me.messageLabel.Name = "messageLabel"
        Me.messageLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.messageLabel.Size = New System.Drawing.Size(69, 33)
        Me.messageLabel.TabIndex = 20
        Me.messageLabel.Tag = "Click box to change Note on all select will ave the same Note!"
        Me.messageLabel.Text = "Message Box"
        Me.messageLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(1004, 3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(62, 17)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "Re-Order"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReorderLabel
        '
        Me.ReorderLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.ReorderLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ReorderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReorderLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ReorderLabel.Location = New System.Drawing.Point(1007, 22)
        Me.ReorderLabel.Name = "ReorderLabel"
        Me.ReorderLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ReorderLabel.Size = New System.Drawing.Size(56, 17)
        Me.ReorderLabel.TabIndex = 18
        Me.ReorderLabel.Tag = "Click to change Re-order amount on selected Parts"
        Me.ReorderLabel.Text = "000000"
        Me.ReorderLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'messbut
        '
        Me.messbut.BackColor = System.Drawing.Color.Transparent
        Me.messbut.BackgroundImage = My.Resources.Resources.butbutg5
        Me.messbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.messbut.FlatAppearance.BorderSize = 0
        Me.messbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.messbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.messbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.messbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.messbut.Location = New System.Drawing.Point(11, 6)
        Me.messbut.Name = "messbut"
        Me.messbut.Size = New System.Drawing.Size(44, 36)
        Me.messbut.TabIndex = 16
        Me.messbut.Tag = "Click to hide prices by making the note box bigger."
        Me.messbut.Text = "&Note <-->"
        Me.messbut.UseCompatibleTextRendering = True
        Me.messbut.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(945, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 17)
        Me.Label17.TabIndex = 15
        Me.Label17.Text = "Normally "
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NormLabel
        '
        Me.NormLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.NormLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.NormLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NormLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NormLabel.Location = New System.Drawing.Point(945, 22)
        Me.NormLabel.Name = "NormLabel"
        Me.NormLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.NormLabel.Size = New System.Drawing.Size(56, 17)
        Me.NormLabel.TabIndex = 14
        Me.NormLabel.Tag = "Click to change Normally held stock on selected Parts"
        Me.NormLabel.Text = "000000"
        Me.NormLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(879, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 17)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "On Order"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OrderLabel
        '
        Me.OrderLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.OrderLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.OrderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrderLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OrderLabel.Location = New System.Drawing.Point(883, 22)
        Me.OrderLabel.Name = "OrderLabel"
        Me.OrderLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.OrderLabel.Size = New System.Drawing.Size(56, 17)
        Me.OrderLabel.TabIndex = 12
        Me.OrderLabel.Tag = "Amount of stock on order.  If * and red then some of these items are on back orde" & _
    "r and need to go out on an Invoice.  Click to change amount. "
        Me.OrderLabel.Text = "000000"
        Me.OrderLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(821, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 17)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "Per Pack"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PackLabel
        '
        Me.PackLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.PackLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PackLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PackLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PackLabel.Location = New System.Drawing.Point(821, 22)
        Me.PackLabel.Name = "PackLabel"
        Me.PackLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.PackLabel.Size = New System.Drawing.Size(56, 17)
        Me.PackLabel.TabIndex = 10
        Me.PackLabel.Tag = "Click to change Pack on selected Parts"
        Me.PackLabel.Text = "000000"
        Me.PackLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'taxLabel
        '
        Me.taxLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.taxLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.taxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taxLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.taxLabel.Location = New System.Drawing.Point(708, 22)
        Me.taxLabel.Name = "taxLabel"
        Me.taxLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.taxLabel.Size = New System.Drawing.Size(44, 17)
        Me.taxLabel.TabIndex = 8
        Me.taxLabel.Tag = "Click to change Price on selected Parts"
        Me.taxLabel.Text = "00.0"
        Me.taxLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(516, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 17)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Trade"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tradeLabel
        '
        Me.tradeLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.tradeLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tradeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tradeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tradeLabel.Location = New System.Drawing.Point(516, 22)
        Me.tradeLabel.Name = "tradeLabel"
        Me.tradeLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.tradeLabel.Size = New System.Drawing.Size(90, 17)
        Me.tradeLabel.TabIndex = 6
        Me.tradeLabel.Tag = "Click to change Price on selected Parts"
        Me.tradeLabel.Text = "0000000.00"
        Me.tradeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(228, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 17)
        Me.Label7.TabIndex = 5
        Me.Label7.Tag = ""
        Me.Label7.Text = "Cost Price"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(324, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 17)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Wholesale"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(420, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 17)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Bulk"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wsaleLabel
        '
        Me.wsaleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.wsaleLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.wsaleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wsaleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.wsaleLabel.Location = New System.Drawing.Point(324, 22)
        Me.wsaleLabel.Name = "wsaleLabel"
        Me.wsaleLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.wsaleLabel.Size = New System.Drawing.Size(90, 17)
        Me.wsaleLabel.TabIndex = 2
        Me.wsaleLabel.Tag = "Click to change Price on selected Parts"
        Me.wsaleLabel.Text = "0000000.00"
        Me.wsaleLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'costLabel
        '
        Me.costLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.costLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.costLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.costLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.costLabel.Location = New System.Drawing.Point(228, 22)
        Me.costLabel.Name = "costLabel"
        Me.costLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.costLabel.Size = New System.Drawing.Size(90, 17)
        Me.costLabel.TabIndex = 1
        Me.costLabel.Tag = "Click to change Price on selected Parts"
        Me.costLabel.Text = "0000000.00"
        Me.costLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'bulkLabel
        '
        Me.bulkLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.bulkLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.bulkLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bulkLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bulkLabel.Location = New System.Drawing.Point(420, 22)
        Me.bulkLabel.Name = "bulkLabel"
        Me.bulkLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.bulkLabel.Size = New System.Drawing.Size(90, 17)
        Me.bulkLabel.TabIndex = 0
        Me.bulkLabel.Tag = "Click to change Price on selected Parts"
        Me.bulkLabel.Text = "0000000.00"
        Me.bulkLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(131, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 17)
        Me.Label1.TabIndex = 27
        Me.Label1.Tag = ""
        Me.Label1.Text = "Buy Price"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BuyLabel
        '
        Me.BuyLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BuyLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BuyLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuyLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BuyLabel.Location = New System.Drawing.Point(131, 22)
        Me.BuyLabel.Name = "BuyLabel"
        Me.BuyLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.BuyLabel.Size = New System.Drawing.Size(90, 17)
        Me.BuyLabel.TabIndex = 26
        Me.BuyLabel.Tag = "Click to change Price on selected Parts"
        Me.BuyLabel.Text = "0000000.00"
        Me.BuyLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'toppanel
        '
        Me.toppanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.toppanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.toppanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.toppanel.Controls.Add(Me.viewPicCk)
        Me.toppanel.Controls.Add(Me.topbutpanel)
        Me.toppanel.Controls.Add(Me.toplabel)
        Me.toppanel.Controls.Add(Me.findLabel)
        Me.toppanel.Controls.Add(Me.CountLabel)
        Me.toppanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toppanel.Location = New System.Drawing.Point(0, 0)
        Me.toppanel.Name = "toppanel"
        Me.toppanel.Size = New System.Drawing.Size(1384, 42)
        Me.toppanel.TabIndex = 0
        '
        'viewPicCk
        '
        Me.viewPicCk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.viewPicCk.BackColor = System.Drawing.Color.Transparent
        Me.viewPicCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.viewPicCk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.viewPicCk.ForeColor = System.Drawing.Color.Indigo
    End Sub

End Class
