Partial Class listForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(listForm))
        Me.letterheadCk.Tag = "Tick to put your letter head on the top of these print outs."
        Me.letterheadCk.Text = "Put Letter Head on &First page."
        Me.letterheadCk.UseVisualStyleBackColor = False
        Me.diffBut.BackColor = System.Drawing.Color.Transparent
        Me.diffBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.diffBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.diffBut.FlatAppearance.BorderSize = 0
        Me.diffBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.diffBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.diffBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.diffBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.diffBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.diffBut.Image = CType(resources.GetObject("diffBut.Image"), System.Drawing.Image)
        Me.diffBut.Location = New System.Drawing.Point(518, 116)
        Me.diffBut.Name = "diffBut"
        Me.diffBut.Size = New System.Drawing.Size(107, 55)
        Me.diffBut.TabIndex = 7
        Me.diffBut.Tag = "Click to print selected parts in a list show stock before the last reset and the "& _ 
    "current stock values."
        Me.diffBut.Text = "Stock Difference"
        Me.diffBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.diffBut.UseVisualStyleBackColor = False
        Me.partprnBut.BackColor = System.Drawing.Color.Transparent
        Me.partprnBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.partprnBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.partprnBut.FlatAppearance.BorderSize = 0
        Me.partprnBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.partprnBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.partprnBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.partprnBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.partprnBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.partprnBut.Image = CType(resources.GetObject("partprnBut.Image"), System.Drawing.Image)
        Me.partprnBut.Location = New System.Drawing.Point(17, 478)
        Me.partprnBut.Name = "partprnBut"
        Me.partprnBut.Size = New System.Drawing.Size(118, 55)
        Me.partprnBut.TabIndex = 11
        Me.partprnBut.Tag = "Click to print 1 selected parts details and picture as per the options to the righ"& _ 
    "t"
        Me.partprnBut.Text = "Print Part Details"
        Me.partprnBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.partprnBut.UseVisualStyleBackColor = False
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.Label29)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(2, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(639, 38)
        Me.Panel3.TabIndex = 48
        Me.PrintPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.PrintPanel.BackgroundImage = CType(resources.GetObject("PrintPanel.BackgroundImage"), System.Drawing.Image)
        Me.PrintPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PrintPanel.Controls.Add(Me.Panel3)
        Me.PrintPanel.Controls.Add(Me.partprnBut)
        Me.PrintPanel.Controls.Add(Me.diffBut)
        Me.PrintPanel.Controls.Add(Me.letterheadCk)
        Me.PrintPanel.Controls.Add(Me.wholesaleCk)
        Me.PrintPanel.Controls.Add(Me.RetailCk)
        Me.PrintPanel.Controls.Add(Me.TradeCk)
        Me.PrintPanel.Controls.Add(Me.bulkCk)
        Me.PrintPanel.Controls.Add(Me.clientbut)
        Me.PrintPanel.Controls.Add(Me.Label32)
        Me.PrintPanel.Controls.Add(Me.Label33)
        Me.PrintPanel.Controls.Add(Me.grafhsalescatBut)
        Me.PrintPanel.Controls.Add(Me.Panel4)
        Me.PrintPanel.Controls.Add(Me.Label30)
        Me.PrintPanel.Controls.Add(Me.salesSpredBut)
        Me.PrintPanel.Controls.Add(Me.PictureBox3)
        Me.PrintPanel.Controls.Add(Me.totvalueBut)
        Me.PrintPanel.Controls.Add(Me.salesAllGraphBut)
        Me.PrintPanel.Controls.Add(Me.StkValueBut)
        Me.PrintPanel.Controls.Add(Me.printlistbut)
        Me.PrintPanel.Controls.Add(Me.PrintNoteBut)
        Me.PrintPanel.Controls.Add(Me.printmarkBut)
        Me.PrintPanel.Controls.Add(Me.orderbut)
        Me.PrintPanel.Controls.Add(Me.exitprintbut)
        Me.PrintPanel.Controls.Add(Me.Label16)
        Me.PrintPanel.Controls.Add(Me.Label26)
        Me.PrintPanel.Controls.Add(Me.Label28)
        Me.PrintPanel.Controls.Add(Me.Label31)
        Me.PrintPanel.Location = New System.Drawing.Point(139, 48)
        Me.PrintPanel.Name = "PrintPanel"
        Me.PrintPanel.Size = New System.Drawing.Size(644, 557)
        Me.PrintPanel.TabIndex = 16
        Me.PrintPanel.Visible = False
        Me.HotKeyPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(173, Byte), Integer))
        Me.HotKeyPanel.BackgroundImage = CType(resources.GetObject("HotKeyPanel.BackgroundImage"), System.Drawing.Image)
        Me.HotKeyPanel.Controls.Add(Me.m4)
        Me.HotKeyPanel.Controls.Add(Me.m3)
        Me.HotKeyPanel.Controls.Add(Me.m2)
        Me.HotKeyPanel.Controls.Add(Me.m1)
        Me.HotKeyPanel.Controls.Add(Me.HotkeyExit)
        Me.HotKeyPanel.Controls.Add(Me.b40)
        Me.HotKeyPanel.Controls.Add(Me.b39)
        Me.HotKeyPanel.Controls.Add(Me.b38)
        Me.HotKeyPanel.Controls.Add(Me.b37)
        Me.HotKeyPanel.Controls.Add(Me.b36)
        Me.HotKeyPanel.Controls.Add(Me.b35)
        Me.HotKeyPanel.Controls.Add(Me.b34)
        Me.HotKeyPanel.Controls.Add(Me.b32)
        Me.HotKeyPanel.Controls.Add(Me.b31)
        Me.HotKeyPanel.Controls.Add(Me.b30)
        Me.HotKeyPanel.Controls.Add(Me.b29)
        Me.HotKeyPanel.Controls.Add(Me.b28)
        Me.HotKeyPanel.Controls.Add(Me.b27)
        Me.HotKeyPanel.Controls.Add(Me.b26)
        Me.HotKeyPanel.Controls.Add(Me.b24)
        Me.HotKeyPanel.Controls.Add(Me.b23)
        Me.HotKeyPanel.Controls.Add(Me.b22)
        Me.HotKeyPanel.Controls.Add(Me.b21)
        Me.HotKeyPanel.Controls.Add(Me.b20)
        Me.HotKeyPanel.Controls.Add(Me.b19)
        Me.HotKeyPanel.Controls.Add(Me.b18)
        Me.HotKeyPanel.Controls.Add(Me.b16)
        Me.HotKeyPanel.Controls.Add(Me.b15)
        Me.HotKeyPanel.Controls.Add(Me.b14)
        Me.HotKeyPanel.Controls.Add(Me.b13)
        Me.HotKeyPanel.Controls.Add(Me.b12)
        Me.HotKeyPanel.Controls.Add(Me.b11)
        Me.HotKeyPanel.Controls.Add(Me.b10)
        Me.HotKeyPanel.Controls.Add(Me.b8)
        Me.HotKeyPanel.Controls.Add(Me.b7)
        Me.HotKeyPanel.Controls.Add(Me.b6)
        Me.HotKeyPanel.Controls.Add(Me.b5)
        Me.HotKeyPanel.Controls.Add(Me.b4)
        Me.HotKeyPanel.Controls.Add(Me.b3)
        Me.HotKeyPanel.Controls.Add(Me.b2)
        Me.HotKeyPanel.Controls.Add(Me.b33)
        Me.HotKeyPanel.Controls.Add(Me.b25)
        Me.HotKeyPanel.Controls.Add(Me.b17)
        Me.HotKeyPanel.Controls.Add(Me.b9)
        Me.HotKeyPanel.Controls.Add(Me.b1)
        Me.HotKeyPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.HotKeyPanel.Location = New System.Drawing.Point(0, 379)
        Me.HotKeyPanel.Name = "HotKeyPanel"
        Me.HotKeyPanel.Size = New System.Drawing.Size(1384, 208)
        Me.HotKeyPanel.TabIndex = 211
        Me.HotKeyPanel.Visible = False
        Me.m4.BackColor = System.Drawing.Color.Transparent
        Me.m4.BackgroundImage = CType(resources.GetObject("m4.BackgroundImage"), System.Drawing.Image)
        Me.m4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.m4.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.m4.FlatAppearance.BorderSize = 0
        Me.m4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.m4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.m4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.m4.Location = New System.Drawing.Point(926, 165)
        Me.m4.Name = "m4"
        Me.m4.Size = New System.Drawing.Size(76, 38)
        Me.m4.TabIndex = 19
        Me.m4.Tag = "4"
        Me.m4.Text = "Exit"
        Me.m4.UseVisualStyleBackColor = False
        Me.m3.BackColor = System.Drawing.Color.Transparent
        Me.m3.BackgroundImage = CType(resources.GetObject("m3.BackgroundImage"), System.Drawing.Image)
        Me.m3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.m3.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.m3.FlatAppearance.BorderSize = 0
        Me.m3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.m3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.m3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.m3.Location = New System.Drawing.Point(926, 125)
        Me.m3.Name = "m3"
        Me.m3.Size = New System.Drawing.Size(76, 38)
        Me.m3.TabIndex = 18
        Me.m3.Tag = "3"
        Me.m3.Text = "Exit"
        Me.m3.UseVisualStyleBackColor = False
        Me.m2.BackColor = System.Drawing.Color.Transparent
        Me.m2.BackgroundImage = CType(resources.GetObject("m2.BackgroundImage"), System.Drawing.Image)
        Me.m2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.m2.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.m2.FlatAppearance.BorderSize = 0
        Me.m2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.m2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.m2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.m2.Location = New System.Drawing.Point(926, 85)
        Me.m2.Name = "m2"
        Me.m2.Size = New System.Drawing.Size(76, 38)
        Me.m2.TabIndex = 17
        Me.m2.Tag = "2"
        Me.m2.Text = "Exit"
        Me.m2.UseVisualStyleBackColor = False
        Me.m1.BackColor = System.Drawing.Color.Transparent
        Me.m1.BackgroundImage = CType(resources.GetObject("m1.BackgroundImage"), System.Drawing.Image)
        Me.m1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.m1.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.m1.FlatAppearance.BorderSize = 0
        Me.m1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.m1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.m1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.m1.Location = New System.Drawing.Point(926, 45)
        Me.m1.Name = "m1"
        Me.m1.Size = New System.Drawing.Size(76, 38)
        Me.m1.TabIndex = 16
        Me.m1.Tag = "1"
        Me.m1.Text = "Exit"
        Me.m1.UseVisualStyleBackColor = False
        Me.HotkeyExit.BackColor = System.Drawing.Color.Transparent
        Me.HotkeyExit.BackgroundImage = CType(resources.GetObject("HotkeyExit.BackgroundImage"), System.Drawing.Image)
        Me.HotkeyExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HotkeyExit.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.HotkeyExit.FlatAppearance.BorderSize = 0
        Me.HotkeyExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HotkeyExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HotkeyExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HotkeyExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HotkeyExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HotkeyExit.Image = CType(resources.GetObject("HotkeyExit.Image"), System.Drawing.Image)
        Me.HotkeyExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.HotkeyExit.Location = New System.Drawing.Point(926, 5)
        Me.HotkeyExit.Name = "HotkeyExit"
        Me.HotkeyExit.Size = New System.Drawing.Size(76, 38)
        Me.HotkeyExit.TabIndex = 15
        Me.HotkeyExit.Text = "Hot" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Keys"
        Me.HotkeyExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.HotkeyExit.UseVisualStyleBackColor = False
        Me.b40.BackColor = System.Drawing.Color.Transparent
        Me.b40.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b40.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b40.FlatAppearance.BorderSize = 2
        Me.b40.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b40.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b40.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b40.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b40.Location = New System.Drawing.Point(811, 165)
        Me.b40.Name = "b40"
        Me.b40.Size = New System.Drawing.Size(112, 38)
        Me.b40.TabIndex = 48
        Me.b40.Tag = "40"
        Me.b40.Text = "Button"
        Me.b40.UseVisualStyleBackColor = False
        Me.b39.BackColor = System.Drawing.Color.Transparent
        Me.b39.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b39.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b39.FlatAppearance.BorderSize = 2
        Me.b39.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b39.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b39.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b39.Location = New System.Drawing.Point(696, 165)
        Me.b39.Name = "b39"
        Me.b39.Size = New System.Drawing.Size(112, 38)
        Me.b39.TabIndex = 47
        Me.b39.Tag = "39"
        Me.b39.Text = "Button"
        Me.b39.UseVisualStyleBackColor = False
        Me.b38.BackColor = System.Drawing.Color.Transparent
        Me.b38.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b38.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b38.FlatAppearance.BorderSize = 2
        Me.b38.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b38.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b38.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b38.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b38.Location = New System.Drawing.Point(581, 165)
        Me.b38.Name = "b38"
        Me.b38.Size = New System.Drawing.Size(112, 38)
        Me.b38.TabIndex = 46
        Me.b38.Tag = "38"
        Me.b38.Text = "Button"
        Me.b38.UseVisualStyleBackColor = False
        Me.b37.BackColor = System.Drawing.Color.Transparent
        Me.b37.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b37.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b37.FlatAppearance.BorderSize = 2
        Me.b37.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b37.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b37.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b37.Location = New System.Drawing.Point(466, 165)
        Me.b37.Name = "b37"
        Me.b37.Size = New System.Drawing.Size(112, 38)
        Me.b37.TabIndex = 45
        Me.b37.Tag = "37"
        Me.b37.Text = "Button"
        Me.b37.UseVisualStyleBackColor = False
        Me.b36.BackColor = System.Drawing.Color.Transparent
        Me.b36.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b36.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b36.FlatAppearance.BorderSize = 2
        Me.b36.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b36.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b36.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b36.Location = New System.Drawing.Point(351, 165)
        Me.b36.Name = "b36"
        Me.b36.Size = New System.Drawing.Size(112, 38)
        Me.b36.TabIndex = 44
        Me.b36.Tag = "36"
        Me.b36.Text = "Button"
        Me.b36.UseVisualStyleBackColor = False
        Me.b35.BackColor = System.Drawing.Color.Transparent
        Me.b35.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b35.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b35.FlatAppearance.BorderSize = 2
        Me.b35.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b35.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b35.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b35.Location = New System.Drawing.Point(236, 165)
        Me.b35.Name = "b35"
        Me.b35.Size = New System.Drawing.Size(112, 38)
        Me.b35.TabIndex = 43
        Me.b35.Tag = "35"
        Me.b35.Text = "Button"
        Me.b35.UseVisualStyleBackColor = False
        Me.b34.BackColor = System.Drawing.Color.Transparent
        Me.b34.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b34.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b34.FlatAppearance.BorderSize = 2
        Me.b34.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b34.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b34.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b34.Location = New System.Drawing.Point(121, 165)
        Me.b34.Name = "b34"
        Me.b34.Size = New System.Drawing.Size(112, 38)
        Me.b34.TabIndex = 42
        Me.b34.Tag = "34"
        Me.b34.Text = "Button"
        Me.b34.UseVisualStyleBackColor = False
        Me.b32.BackColor = System.Drawing.Color.Transparent
        Me.b32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b32.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b32.FlatAppearance.BorderSize = 2
        Me.b32.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b32.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b32.Location = New System.Drawing.Point(811, 125)
        Me.b32.Name = "b32"
        Me.b32.Size = New System.Drawing.Size(112, 38)
        Me.b32.TabIndex = 41
        Me.b32.Tag = "32"
        Me.b32.Text = "Button"
        Me.b32.UseVisualStyleBackColor = False
        Me.b31.BackColor = System.Drawing.Color.Transparent
        Me.b31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b31.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b31.FlatAppearance.BorderSize = 2
        Me.b31.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b31.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b31.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b31.Location = New System.Drawing.Point(696, 125)
        Me.b31.Name = "b31"
        Me.b31.Size = New System.Drawing.Size(112, 38)
        Me.b31.TabIndex = 40
        Me.b31.Tag = "31"
        Me.b31.Text = "Button"
        Me.b31.UseVisualStyleBackColor = False
        Me.b30.BackColor = System.Drawing.Color.Transparent
        Me.b30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b30.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b30.FlatAppearance.BorderSize = 2
        Me.b30.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b30.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b30.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b30.Location = New System.Drawing.Point(581, 125)
        Me.b30.Name = "b30"
        Me.b30.Size = New System.Drawing.Size(112, 38)
        Me.b30.TabIndex = 39
        Me.b30.Tag = "30"
        Me.b30.Text = "Button"
        Me.b30.UseVisualStyleBackColor = False
        Me.b29.BackColor = System.Drawing.Color.Transparent
        Me.b29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b29.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b29.FlatAppearance.BorderSize = 2
        Me.b29.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b29.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b29.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b29.Location = New System.Drawing.Point(466, 125)
        Me.b29.Name = "b29"
        Me.b29.Size = New System.Drawing.Size(112, 38)
        Me.b29.TabIndex = 38
        Me.b29.Tag = "29"
        Me.b29.Text = "Button"
        Me.b29.UseVisualStyleBackColor = False
        Me.b28.BackColor = System.Drawing.Color.Transparent
        Me.b28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b28.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b28.FlatAppearance.BorderSize = 2
        Me.b28.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b28.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b28.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b28.Location = New System.Drawing.Point(351, 125)
        Me.b28.Name = "b28"
        Me.b28.Size = New System.Drawing.Size(112, 38)
        Me.b28.TabIndex = 37
        Me.b28.Tag = "28"
        Me.b28.Text = "Button"
        Me.b28.UseVisualStyleBackColor = False
        Me.b27.BackColor = System.Drawing.Color.Transparent
        Me.b27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b27.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b27.FlatAppearance.BorderSize = 2
        Me.b27.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b27.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b27.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b27.Location = New System.Drawing.Point(236, 125)
        Me.b27.Name = "b27"
        Me.b27.Size = New System.Drawing.Size(112, 38)
        Me.b27.TabIndex = 36
        Me.b27.Tag = "27"
        Me.b27.Text = "Button"
        Me.b27.UseVisualStyleBackColor = False
        Me.b26.BackColor = System.Drawing.Color.Transparent
        Me.b26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b26.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b26.FlatAppearance.BorderSize = 2
        Me.b26.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b26.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b26.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b26.Location = New System.Drawing.Point(121, 125)
        Me.b26.Name = "b26"
        Me.b26.Size = New System.Drawing.Size(112, 38)
        Me.b26.TabIndex = 35
        Me.b26.Tag = "26"
        Me.b26.Text = "Button"
        Me.b26.UseVisualStyleBackColor = False
        Me.b24.BackColor = System.Drawing.Color.Transparent
        Me.b24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b24.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b24.FlatAppearance.BorderSize = 2
        Me.b24.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b24.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b24.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b24.Location = New System.Drawing.Point(811, 85)
        Me.b24.Name = "b24"
        Me.b24.Size = New System.Drawing.Size(112, 38)
        Me.b24.TabIndex = 34
        Me.b24.Tag = "24"
        Me.b24.Text = "Button"
        Me.b24.UseVisualStyleBackColor = False
        Me.b23.BackColor = System.Drawing.Color.Transparent
        Me.b23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b23.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b23.FlatAppearance.BorderSize = 2
        Me.b23.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b23.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b23.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b23.Location = New System.Drawing.Point(696, 85)
        Me.b23.Name = "b23"
        Me.b23.Size = New System.Drawing.Size(112, 38)
        Me.b23.TabIndex = 33
        Me.b23.Tag = "23"
        Me.b23.Text = "Button"
        Me.b23.UseVisualStyleBackColor = False
        Me.b22.BackColor = System.Drawing.Color.Transparent
        Me.b22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b22.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b22.FlatAppearance.BorderSize = 2
        Me.b22.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b22.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b22.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b22.Location = New System.Drawing.Point(581, 85)
        Me.b22.Name = "b22"
        Me.b22.Size = New System.Drawing.Size(112, 38)
        Me.b22.TabIndex = 32
        Me.b22.Tag = "22"
        Me.b22.Text = "Button"
        Me.b22.UseVisualStyleBackColor = False
        Me.b21.BackColor = System.Drawing.Color.Transparent
        Me.b21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b21.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b21.FlatAppearance.BorderSize = 2
        Me.b21.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b21.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b21.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b21.Location = New System.Drawing.Point(466, 85)
        Me.b21.Name = "b21"
        Me.b21.Size = New System.Drawing.Size(112, 38)
        Me.b21.TabIndex = 31
        Me.b21.Tag = "21"
        Me.b21.Text = "Button"
        Me.b21.UseVisualStyleBackColor = False
        Me.b20.BackColor = System.Drawing.Color.Transparent
        Me.b20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b20.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b20.FlatAppearance.BorderSize = 2
        Me.b20.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b20.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b20.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b20.Location = New System.Drawing.Point(351, 85)
        Me.b20.Name = "b20"
        Me.b20.Size = New System.Drawing.Size(112, 38)
        Me.b20.TabIndex = 30
        Me.b20.Tag = "20"
        Me.b20.Text = "Button"
        Me.b20.UseVisualStyleBackColor = False
        Me.b19.BackColor = System.Drawing.Color.Transparent
        Me.b19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b19.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b19.FlatAppearance.BorderSize = 2
        Me.b19.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b19.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b19.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b19.Location = New System.Drawing.Point(236, 85)
        Me.b19.Name = "b19"
        Me.b19.Size = New System.Drawing.Size(112, 38)
        Me.b19.TabIndex = 29
        Me.b19.Tag = "19"
        Me.b19.Text = "Button"
        Me.b19.UseVisualStyleBackColor = False
        Me.b18.BackColor = System.Drawing.Color.Transparent
        Me.b18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b18.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b18.FlatAppearance.BorderSize = 2
        Me.b18.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b18.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b18.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b18.Location = New System.Drawing.Point(121, 85)
        Me.b18.Name = "b18"
        Me.b18.Size = New System.Drawing.Size(112, 38)
        Me.b18.TabIndex = 28
        Me.b18.Tag = "18"
        Me.b18.Text = "Button"
        Me.b18.UseVisualStyleBackColor = False
        Me.b16.BackColor = System.Drawing.Color.Transparent
        Me.b16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b16.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b16.FlatAppearance.BorderSize = 2
        Me.b16.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b16.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b16.Location = New System.Drawing.Point(811, 45)
        Me.b16.Name = "b16"
        Me.b16.Size = New System.Drawing.Size(112, 38)
        Me.b16.TabIndex = 27
        Me.b16.Tag = "16"
        Me.b16.Text = "Button"
        Me.b16.UseVisualStyleBackColor = False
        Me.b15.BackColor = System.Drawing.Color.Transparent
        Me.b15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b15.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b15.FlatAppearance.BorderSize = 2
        Me.b15.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b15.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b15.Location = New System.Drawing.Point(696, 45)
        Me.b15.Name = "b15"
        Me.b15.Size = New System.Drawing.Size(112, 38)
        Me.b15.TabIndex = 26
        Me.b15.Tag = "15"
        Me.b15.Text = "Button"
        Me.b15.UseVisualStyleBackColor = False
        Me.b14.BackColor = System.Drawing.Color.Transparent
        Me.b14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b14.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b14.FlatAppearance.BorderSize = 2
        Me.b14.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b14.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b14.Location = New System.Drawing.Point(581, 45)
        Me.b14.Name = "b14"
        Me.b14.Size = New System.Drawing.Size(112, 38)
        Me.b14.TabIndex = 25
        Me.b14.Tag = "14"
        Me.b14.Text = "Button"
        Me.b14.UseVisualStyleBackColor = False
        Me.b13.BackColor = System.Drawing.Color.Transparent
        Me.b13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b13.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b13.FlatAppearance.BorderSize = 2
        Me.b13.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b13.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b13.Location = New System.Drawing.Point(466, 45)
        Me.b13.Name = "b13"
        Me.b13.Size = New System.Drawing.Size(112, 38)
        Me.b13.TabIndex = 24
        Me.b13.Tag = "13"
        Me.b13.Text = "Button"
        Me.b13.UseVisualStyleBackColor = False
        Me.b12.BackColor = System.Drawing.Color.Transparent
        Me.b12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b12.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b12.FlatAppearance.BorderSize = 2
        Me.b12.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b12.Location = New System.Drawing.Point(351, 45)
        Me.b12.Name = "b12"
        Me.b12.Size = New System.Drawing.Size(112, 38)
        Me.b12.TabIndex = 23
        Me.b12.Tag = "12"
        Me.b12.Text = "Button"
        Me.b12.UseVisualStyleBackColor = False
        Me.b11.BackColor = System.Drawing.Color.Transparent
        Me.b11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b11.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b11.FlatAppearance.BorderSize = 2
        Me.b11.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b11.Location = New System.Drawing.Point(236, 45)
        Me.b11.Name = "b11"
        Me.b11.Size = New System.Drawing.Size(112, 38)
        Me.b11.TabIndex = 22
        Me.b11.Tag = "11"
        Me.b11.Text = "Button"
        Me.b11.UseVisualStyleBackColor = False
        Me.b10.BackColor = System.Drawing.Color.Transparent
        Me.b10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b10.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b10.FlatAppearance.BorderSize = 2
        Me.b10.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b10.Location = New System.Drawing.Point(121, 45)
        Me.b10.Name = "b10"
        Me.b10.Size = New System.Drawing.Size(112, 38)
        Me.b10.TabIndex = 21
        Me.b10.Tag = "10"
        Me.b10.Text = "Button"
        Me.b10.UseVisualStyleBackColor = False
        Me.b8.BackColor = System.Drawing.Color.Transparent
        Me.b8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b8.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b8.FlatAppearance.BorderSize = 2
        Me.b8.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b8.Location = New System.Drawing.Point(811, 5)
        Me.b8.Name = "b8"
        Me.b8.Size = New System.Drawing.Size(112, 38)
        Me.b8.TabIndex = 20
        Me.b8.Tag = "8"
        Me.b8.Text = "Button"
        Me.b8.UseVisualStyleBackColor = False
        Me.b7.BackColor = System.Drawing.Color.Transparent
        Me.b7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b7.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b7.FlatAppearance.BorderSize = 2
        Me.b7.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b7.Location = New System.Drawing.Point(696, 5)
        Me.b7.Name = "b7"
        Me.b7.Size = New System.Drawing.Size(112, 38)
        Me.b7.TabIndex = 14
        Me.b7.Tag = "7"
        Me.b7.Text = "Button"
        Me.b7.UseVisualStyleBackColor = False
        Me.b6.BackColor = System.Drawing.Color.Transparent
        Me.b6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b6.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b6.FlatAppearance.BorderSize = 2
        Me.b6.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b6.Location = New System.Drawing.Point(581, 5)
        Me.b6.Name = "b6"
        Me.b6.Size = New System.Drawing.Size(112, 38)
        Me.b6.TabIndex = 13
        Me.b6.Tag = "6"
        Me.b6.Text = "Button"
        Me.b6.UseVisualStyleBackColor = False
        Me.b5.BackColor = System.Drawing.Color.Transparent
        Me.b5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b5.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b5.FlatAppearance.BorderSize = 2
        Me.b5.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5.Location = New System.Drawing.Point(466, 5)
        Me.b5.Name = "b5"
        Me.b5.Size = New System.Drawing.Size(112, 38)
        Me.b5.TabIndex = 12
        Me.b5.Tag = "5"
        Me.b5.Text = "Button"
        Me.b5.UseVisualStyleBackColor = False
        Me.b4.BackColor = System.Drawing.Color.Transparent
        Me.b4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b4.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b4.FlatAppearance.BorderSize = 2
        Me.b4.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b4.Location = New System.Drawing.Point(351, 5)
        Me.b4.Name = "b4"
        Me.b4.Size = New System.Drawing.Size(112, 38)
        Me.b4.TabIndex = 11
        Me.b4.Tag = "4"
        Me.b4.Text = "Button"
        Me.b4.UseVisualStyleBackColor = False
        Me.b3.BackColor = System.Drawing.Color.Transparent
        Me.b3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b3.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b3.FlatAppearance.BorderSize = 2
        Me.b3.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b3.Location = New System.Drawing.Point(236, 5)
        Me.b3.Name = "b3"
        Me.b3.Size = New System.Drawing.Size(112, 38)
        Me.b3.TabIndex = 10
        Me.b3.Tag = "3"
        Me.b3.Text = "Button"
        Me.b3.UseVisualStyleBackColor = False
        Me.b2.BackColor = System.Drawing.Color.Transparent
        Me.b2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b2.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b2.FlatAppearance.BorderSize = 2
        Me.b2.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b2.Location = New System.Drawing.Point(121, 5)
        Me.b2.Name = "b2"
        Me.b2.Size = New System.Drawing.Size(112, 38)
        Me.b2.TabIndex = 9
        Me.b2.Tag = "2"
        Me.b2.Text = "Button"
        Me.b2.UseVisualStyleBackColor = False
        Me.b33.AccessibleDescription = ""
        Me.b33.BackColor = System.Drawing.Color.Transparent
        Me.b33.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b33.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b33.FlatAppearance.BorderSize = 2
        Me.b33.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b33.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.b33.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b33.Location = New System.Drawing.Point(6, 165)
        Me.b33.Name = "b33"
        Me.b33.Size = New System.Drawing.Size(112, 38)
        Me.b33.TabIndex = 8
        Me.b33.Tag = "33"
        Me.b33.Text = "Button"
        Me.b33.UseVisualStyleBackColor = False
        Me.b25.BackColor = System.Drawing.Color.Transparent
        Me.b25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b25.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b25.FlatAppearance.BorderSize = 2
    End Sub

End Class
