Namespace Point
Partial Class setupform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(setupform))
        '
        'EditLockCk
        '
        Me.EditLockCk.Location = New System.Drawing.Point(414, 398)
        Me.EditLockCk.Name = "EditLockCk"
        Me.EditLockCk.Size = New System.Drawing.Size(424, 19)
        Me.EditLockCk.TabIndex = 41
        Me.EditLockCk.Tag = "Tick this option to ""POS Change Pin"" Lock Editing Lines on Invoice.  Only if a Pin" &
    " is used."
        Me.EditLockCk.Text = "Tick this option to Lock Editing Lines on Invoice with the POS Change Pin."
        Me.EditLockCk.UseVisualStyleBackColor = False
        '
        'DisLockCk
        '
        Me.DisLockCk.AutoSize = True
        Me.DisLockCk.BackColor = System.Drawing.Color.Transparent
        Me.DisLockCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisLockCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DisLockCk.Location = New System.Drawing.Point(414, 373)
        Me.DisLockCk.Name = "DisLockCk"
        Me.DisLockCk.Size = New System.Drawing.Size(346, 19)
        Me.DisLockCk.TabIndex = 40
        Me.DisLockCk.Tag = "Tick this option to ""POS Change Pin"" Lock Discounts. only if a Pin is used."
        Me.DisLockCk.Text = "Tick this option to Lock Discounts with the POS Change Pin"
        Me.DisLockCk.UseVisualStyleBackColor = False
        '
        'priceLockCk
        '
        Me.priceLockCk.AutoSize = True
        Me.priceLockCk.BackColor = System.Drawing.Color.Transparent
        Me.priceLockCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.priceLockCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.priceLockCk.Location = New System.Drawing.Point(414, 348)
        Me.priceLockCk.Name = "priceLockCk"
        Me.priceLockCk.Size = New System.Drawing.Size(373, 19)
        Me.priceLockCk.TabIndex = 39
        Me.priceLockCk.Tag = "Tick this option to POS Change Pin Lock Price changes.  Only if a Pin is used."
        Me.priceLockCk.Text = "Tick this option to  Lock Price changes with the POS Change Pin"
        Me.priceLockCk.UseVisualStyleBackColor = False
        '
        'AddAndPhCk
        '
        Me.AddAndPhCk.AutoSize = True
        Me.AddAndPhCk.BackColor = System.Drawing.Color.Transparent
        Me.AddAndPhCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddAndPhCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AddAndPhCk.Location = New System.Drawing.Point(28, 349)
        Me.AddAndPhCk.Name = "AddAndPhCk"
        Me.AddAndPhCk.Size = New System.Drawing.Size(358, 19)
        Me.AddAndPhCk.TabIndex = 14
        Me.AddAndPhCk.Tag = "Tick to enshore Address and Phone No. details are entered on Account and Labys Sa" &
    "les "
        Me.AddAndPhCk.Text = "Account Sales and Laybys must have Address and Phone No."
        Me.AddAndPhCk.UseVisualStyleBackColor = False
        '
        'custPreBox
        '
        Me.custPreBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.custPreBox.Location = New System.Drawing.Point(30, 512)
        Me.custPreBox.MaxLength = 5
        Me.custPreBox.Name = "custPreBox"
        Me.custPreBox.Size = New System.Drawing.Size(48, 21)
        Me.custPreBox.TabIndex = 23
        Me.custPreBox.Tag = "Enter  a code to put in front of customer scan card to select accounts by barcod" &
    "e scan.  "
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(86, 508)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(280, 30)
        Me.Label40.TabIndex = 301
        Me.Label40.Tag = "Enter up to Four Letters on start of a barcode so system knows its a account car" &
    "ds . "
        Me.Label40.Text = " Barcode Pre Code for Barcoding Customer Cards " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "when Scanning customer" &
    "s account cards."
        '
        'OrderOnlyUnpaidCk
        '
        Me.OrderOnlyUnpaidCk.AutoSize = True
        Me.OrderOnlyUnpaidCk.BackColor = System.Drawing.Color.Transparent
        Me.OrderOnlyUnpaidCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrderOnlyUnpaidCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OrderOnlyUnpaidCk.Location = New System.Drawing.Point(284, 250)
        Me.OrderOnlyUnpaidCk.Name = "OrderOnlyUnpaidCk"
        Me.OrderOnlyUnpaidCk.Size = New System.Drawing.Size(94, 19)
        Me.OrderOnlyUnpaidCk.TabIndex = 10
        Me.OrderOnlyUnpaidCk.Tag = "Tick to ask for the order number only if sale was not paid."
        Me.OrderOnlyUnpaidCk.Text = "Unpaid only."
        Me.OrderOnlyUnpaidCk.UseVisualStyleBackColor = False
        '
        'ArchLockCk
        '
        Me.ArchLockCk.AutoSize = True
        Me.ArchLockCk.BackColor = System.Drawing.Color.Transparent
        Me.ArchLockCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArchLockCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ArchLockCk.Location = New System.Drawing.Point(414, 297)
        Me.ArchLockCk.Name = "ArchLockCk"
        Me.ArchLockCk.Size = New System.Drawing.Size(348, 19)
        Me.ArchLockCk.TabIndex = 37
        Me.ArchLockCk.Tag = "Tick this option to ""ARCHIVE Change Pin"" to Lock Archives of sales. Only works " &
    "if a Pin is set."
        Me.ArchLockCk.Text = "Tick this option to Lock  Archives with the POS Archives Pin ."
        Me.ArchLockCk.UseVisualStyleBackColor = False
        '
        'showCostCk
        '
        Me.showCostCk.AutoSize = True
        Me.showCostCk.BackColor = System.Drawing.Color.Transparent
        Me.showCostCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.showCostCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.showCostCk.Location = New System.Drawing.Point(28, 299)
        Me.showCostCk.Name = "showCostCk"
        Me.showCostCk.Size = New System.Drawing.Size(349, 19)
        Me.showCostCk.TabIndex = 12
        Me.showCostCk.Tag = "Tick to show Date / Cost Price when entering sell price  and maximun Discount on " &
    "input Dialogs."
        Me.showCostCk.Text = "Show Cost Price and Maximun Discounts on input Dialogs. "
        Me.showCostCk.UseVisualStyleBackColor = False
        '
        'term7daysCk
        '
        Me.term7daysCk.AutoSize = True
        Me.term7daysCk.BackColor = System.Drawing.Color.Transparent
        Me.term7daysCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.term7daysCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.term7daysCk.Location = New System.Drawing.Point(28, 324)
        Me.term7daysCk.Name = "term7daysCk"
        Me.term7daysCk.Size = New System.Drawing.Size(287, 19)
        Me.term7daysCk.TabIndex = 13
        Me.term7daysCk.Tag = "Tick to have only Accounts with Terms greater than 7 Days to put goods on account" &
    " , the rest must pay."
        Me.term7daysCk.Text = "Accounts must have Terms greater than 7 Days ."
        Me.term7daysCk.UseVisualStyleBackColor = False
        '
        'LastInvNoBox
        '
        Me.LastInvNoBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastInvNoBox.Location = New System.Drawing.Point(174, 466)
        Me.LastInvNoBox.MaxLength = 10
        Me.LastInvNoBox.Name = "LastInvNoBox"
        Me.LastInvNoBox.Size = New System.Drawing.Size(207, 24)
        Me.LastInvNoBox.TabIndex = 22
        Me.LastInvNoBox.Tag = "Enter the Invoice number for the cash sales to start from."
        Me.LastInvNoBox.Visible = False
        '
        'lastInvNoBut
        '
        Me.lastInvNoBut.BackColor = System.Drawing.Color.Transparent
        Me.lastInvNoBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.lastInvNoBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lastInvNoBut.FlatAppearance.BorderSize = 0
        Me.lastInvNoBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lastInvNoBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.lastInvNoBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lastInvNoBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastInvNoBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lastInvNoBut.Image = CType(resources.GetObject("lastInvNoBut.Image"), System.Drawing.Image)
        Me.lastInvNoBut.Location = New System.Drawing.Point(28, 454)
        Me.lastInvNoBut.Name = "lastInvNoBut"
        Me.lastInvNoBut.Size = New System.Drawing.Size(145, 46)
        Me.lastInvNoBut.TabIndex = 21
        Me.lastInvNoBut.Tag = "Click to change the last Invoice Number for cash sales only."
        Me.lastInvNoBut.Text = " Change last" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   Invoice Number"
        Me.lastInvNoBut.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.lastInvNoBut.UseVisualStyleBackColor = False
        '
        'askChequeCk
        '
        Me.askChequeCk.AutoSize = True
        Me.askChequeCk.BackColor = System.Drawing.Color.Transparent
        Me.askChequeCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.askChequeCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.askChequeCk.Location = New System.Drawing.Point(28, 274)
        Me.askChequeCk.Name = "askChequeCk"
        Me.askChequeCk.Size = New System.Drawing.Size(285, 19)
        Me.askChequeCk.TabIndex = 11
        Me.askChequeCk.Tag = "Tick to Ask for Cheque Number when finalising Invoice."
        Me.askChequeCk.Text = "Ask for Cheque Number when finalising Invoice."
        Me.askChequeCk.UseVisualStyleBackColor = False
        '
        'OrderCk
        '
        Me.OrderCk.AutoSize = True
        Me.OrderCk.BackColor = System.Drawing.Color.Transparent
        Me.OrderCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrderCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OrderCk.Location = New System.Drawing.Point(28, 249)
        Me.OrderCk.Name = "OrderCk"
        Me.OrderCk.Size = New System.Drawing.Size(263, 19)
        Me.OrderCk.TabIndex = 9
        Me.OrderCk.Tag = "Tick to Ask for Order Number when finalising Invoice."
        Me.OrderCk.Text = "Ask for Order Number when finalising Sale. "
        Me.OrderCk.UseVisualStyleBackColor = False
        '
        'bookDnBut
        '
        Me.bookDnBut.BackColor = System.Drawing.Color.Transparent
        Me.bookDnBut.BackgroundImage = CType(resources.GetObject("bookDnBut.BackgroundImage"), System.Drawing.Image)
        Me.bookDnBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bookDnBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bookDnBut.FlatAppearance.BorderSize = 0
        Me.bookDnBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.bookDnBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.bookDnBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bookDnBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bookDnBut.Location = New System.Drawing.Point(142, 24)
        Me.bookDnBut.Name = "bookDnBut"
        Me.bookDnBut.Size = New System.Drawing.Size(46, 42)
        Me.bookDnBut.TabIndex = 287
        Me.bookDnBut.Tag = "Click to go Down 1 Invoice Book"
        Me.bookDnBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bookDnBut.UseVisualStyleBackColor = False
        '
        'BookUpbut
        '
        Me.BookUpbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.BookUpbut.BackgroundImage = CType(resources.GetObject("BookUpbut.BackgroundImage"), System.Drawing.Image)
        Me.BookUpbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BookUpbut.FlatAppearance.BorderSize = 0
        Me.BookUpbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.BookUpbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.BookUpbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BookUpbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BookUpbut.Location = New System.Drawing.Point(28, 24)
        Me.BookUpbut.Name = "BookUpbut"
        Me.BookUpbut.Size = New System.Drawing.Size(46, 42)
        Me.BookUpbut.TabIndex = 288
        Me.BookUpbut.Tag = "Click to go Up 1 Invoice Book"
        Me.BookUpbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BookUpbut.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Transparent
        Me.Button11.Enabled = False
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Location = New System.Drawing.Point(394, 278)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(503, 183)
        Me.Button11.TabIndex = 284
        Me.Button11.UseVisualStyleBackColor = False
        '
        'PointsBox
        '
        Me.PointsBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PointsBox.Location = New System.Drawing.Point(518, 188)
        Me.PointsBox.MaxLength = 1
        Me.PointsBox.Name = "PointsBox"
        Me.PointsBox.Size = New System.Drawing.Size(32, 21)
        Me.PointsBox.TabIndex = 30
        Me.PointsBox.Tag = "Enter the number of Point per Dollar as a Default Minimum for all Invoice Lines."
        '
        'defaultTaxBox
        '
        Me.defaultTaxBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.defaultTaxBox.Location = New System.Drawing.Point(235, 96)
        Me.defaultTaxBox.MaxLength = 4
        Me.defaultTaxBox.Name = "defaultTaxBox"
        Me.defaultTaxBox.Size = New System.Drawing.Size(41, 21)
        Me.defaultTaxBox.TabIndex = 3
        Me.defaultTaxBox.Tag = "Enter the Tax rate eg:  10   "
        Me.defaultTaxBox.Text = "10"
        Me.defaultTaxBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SoundCk
        '
        Me.SoundCk.AutoSize = True
        Me.SoundCk.BackColor = System.Drawing.Color.Transparent
        Me.SoundCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoundCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SoundCk.Location = New System.Drawing.Point(28, 173)
        Me.SoundCk.Name = "SoundCk"
        Me.SoundCk.Size = New System.Drawing.Size(111, 19)
        Me.SoundCk.TabIndex = 6
        Me.SoundCk.Tag = "Tick to Turn Sounds Off."
        Me.SoundCk.Text = "Turn Sound Off."
        Me.SoundCk.UseVisualStyleBackColor = False
        '
        'loadLastBut
        '
        Me.loadLastBut.BackColor = System.Drawing.Color.Transparent
        Me.loadLastBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.loadLastBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.loadLastBut.FlatAppearance.BorderSize = 0
        Me.loadLastBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.loadLastBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.loadLastBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.loadLastBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loadLastBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.loadLastBut.Image = CType(resources.GetObject("loadLastBut.Image"), System.Drawing.Image)
        Me.loadLastBut.Location = New System.Drawing.Point(456, 472)
        Me.loadLastBut.Name = "loadLastBut"
        Me.loadLastBut.Size = New System.Drawing.Size(100, 70)
        Me.loadLastBut.TabIndex = 46
        Me.loadLastBut.Tag = "Click to Load the last saved settings. "
        Me.loadLastBut.Text = "Load Last Saved Settings"
        Me.loadLastBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.loadLastBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.loadLastBut.UseVisualStyleBackColor = False
        '
        'PrintSetBut
        '
        Me.PrintSetBut.BackColor = System.Drawing.Color.Transparent
        Me.PrintSetBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PrintSetBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.PrintSetBut.FlatAppearance.BorderSize = 0
        Me.PrintSetBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.PrintSetBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.PrintSetBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrintSetBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintSetBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PrintSetBut.Image = CType(resources.GetObject("PrintSetBut.Image"), System.Drawing.Image)
        Me.PrintSetBut.Location = New System.Drawing.Point(682, 472)
        Me.PrintSetBut.Name = "PrintSetBut"
        Me.PrintSetBut.Size = New System.Drawing.Size(100, 70)
        Me.PrintSetBut.TabIndex = 44
        Me.PrintSetBut.Tag = "Click to Select the printer and it's setting."
        Me.PrintSetBut.Text = "Pri&nter Setup"
        Me.PrintSetBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PrintSetBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PrintSetBut.UseVisualStyleBackColor = False
        '
        'okBut
        '
        Me.okBut.BackColor = System.Drawing.Color.Transparent
        Me.okBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.okBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.okBut.FlatAppearance.BorderSize = 0
        Me.okBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.okBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.okBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.okBut.Image = CType(resources.GetObject("okBut.Image"), System.Drawing.Image)
        Me.okBut.Location = New System.Drawing.Point(795, 472)
        Me.okBut.Name = "okBut"
        Me.okBut.Size = New System.Drawing.Size(100, 70)
        Me.okBut.TabIndex = 43
        Me.okBut.Tag = "Click to return to main screen and save. "
        Me.okBut.Text = "&Save Return"
        Me.okBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.okBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.okBut.UseVisualStyleBackColor = False
        '
        'lettHeadBut
        '
        Me.lettHeadBut.BackColor = System.Drawing.Color.Transparent
        Me.lettHeadBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.lettHeadBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lettHeadBut.FlatAppearance.BorderSize = 0
        Me.lettHeadBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lettHeadBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.lettHeadBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lettHeadBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lettHeadBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lettHeadBut.Image = CType(resources.GetObject("lettHeadBut.Image"), System.Drawing.Image)
        Me.lettHeadBut.Location = New System.Drawing.Point(569, 472)
        Me.lettHeadBut.Name = "lettHeadBut"
        Me.lettHeadBut.Size = New System.Drawing.Size(100, 70)
        Me.lettHeadBut.TabIndex = 45
        Me.lettHeadBut.Tag = "Click to show  and edit your letter head."
        Me.lettHeadBut.Text = "Letter Head"
        Me.lettHeadBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lettHeadBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.lettHeadBut.UseVisualStyleBackColor = False
        '
        'AutoTaxRateCk
        '
        Me.AutoTaxRateCk.AutoSize = True
        Me.AutoTaxRateCk.BackColor = System.Drawing.Color.Transparent
        Me.AutoTaxRateCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoTaxRateCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AutoTaxRateCk.Location = New System.Drawing.Point(28, 98)
        Me.AutoTaxRateCk.Name = "AutoTaxRateCk"
        Me.AutoTaxRateCk.Size = New System.Drawing.Size(350, 19)
        Me.AutoTaxRateCk.TabIndex = 2
        Me.AutoTaxRateCk.Tag = "Tick to Automatically put Tax rate in Tax column if a Rate is not typed in, You m" &
    "ust enter 0 for No GST. "
        Me.AutoTaxRateCk.Text = "Automatically put Default Tax rate                  in Tax column.   "
        Me.AutoTaxRateCk.UseVisualStyleBackColor = False
        '
        'InvBookBox
        '
        Me.InvBookBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InvBookBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvBookBox.Location = New System.Drawing.Point(85, 27)
        Me.InvBookBox.MaxLength = 1
        Me.InvBookBox.Name = "InvBookBox"
        Me.InvBookBox.Size = New System.Drawing.Size(46, 35)
        Me.InvBookBox.TabIndex = 0
        Me.InvBookBox.Tag = "Cick to enter a invoice book Prefix ."
        Me.InvBookBox.Text = "A"
        Me.InvBookBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FourDecCk
        '
        Me.FourDecCk.AutoSize = True
        Me.FourDecCk.BackColor = System.Drawing.Color.Transparent
        Me.FourDecCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourDecCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FourDecCk.Location = New System.Drawing.Point(28, 148)
        Me.FourDecCk.Name = "FourDecCk"
        Me.FourDecCk.Size = New System.Drawing.Size(293, 19)
        Me.FourDecCk.TabIndex = 5
        Me.FourDecCk.Tag = "Tick to Total ExTax Amounts to 4 decimal places .  Always Tick with G.S.T.)"
        Me.FourDecCk.Text = "Total ExTax to 4 decimal places (Tick with G.S.T.)"
        Me.FourDecCk.UseVisualStyleBackColor = False
        '
        'FiveCentCk
        '
        Me.FiveCentCk.AutoSize = True
        Me.FiveCentCk.BackColor = System.Drawing.Color.Transparent
        Me.FiveCentCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FiveCentCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FiveCentCk.Location = New System.Drawing.Point(28, 123)
        Me.FiveCentCk.Name = "FiveCentCk"
        Me.FiveCentCk.Size = New System.Drawing.Size(247, 19)
        Me.FiveCentCk.TabIndex = 4
        Me.FiveCentCk.Tag = "Tick to Round the total of the Invoice to 5 cents."
        Me.FiveCentCk.Text = "Round total to 5 cents (Cash Sales Only)."
        Me.FiveCentCk.UseVisualStyleBackColor = False
        '
        'GstCk
        '
        Me.GstCk.AutoSize = True
        Me.GstCk.BackColor = System.Drawing.Color.Transparent
        Me.GstCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GstCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GstCk.Location = New System.Drawing.Point(28, 73)
        Me.GstCk.Name = "GstCk"
        Me.GstCk.Size = New System.Drawing.Size(359, 19)
        Me.GstCk.TabIndex = 1
        Me.GstCk.Tag = "Tick to use G.S.T = Tax on sell Price OR Untick for Sales Tax = Tax on Buy Price"
        Me.GstCk.Text = "G.S.Tax =  Tax on sell Price   OR   Untick for Tax on Buy Price."
        Me.GstCk.UseVisualStyleBackColor = False
        '
        'LaybuyBox
        '
        Me.LaybuyBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaybuyBox.Location = New System.Drawing.Point(486, 105)
        Me.LaybuyBox.MaxLength = 60
        Me.LaybuyBox.Name = "LaybuyBox"
        Me.LaybuyBox.Size = New System.Drawing.Size(411, 21)
        Me.LaybuyBox.TabIndex = 27
        Me.LaybuyBox.Tag = "Enter a message you would like to print on your Layby's only"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(390, 108)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(87, 15)
        Me.Label41.TabIndex = 109
        Me.Label41.Text = "Lay by Notpaid"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(194, 30)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(168, 30)
        Me.Label38.TabIndex = 106
        Me.Label38.Text = "Save Account Invoices and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Layby's to the Book Selected. "
        '
        'PaidBox
        '
        Me.PaidBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaidBox.Location = New System.Drawing.Point(486, 131)
        Me.PaidBox.MaxLength = 60
        Me.PaidBox.Name = "PaidBox"
        Me.PaidBox.Size = New System.Drawing.Size(411, 21)
        Me.PaidBox.TabIndex = 28
        Me.PaidBox.Tag = "Enter a message you would like to print on your Paid Invoices only."
        '
        'notpaidBox
        '
        Me.notpaidBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.notpaidBox.Location = New System.Drawing.Point(486, 79)
        Me.notpaidBox.MaxLength = 60
        Me.notpaidBox.Name = "notpaidBox"
        Me.notpaidBox.Size = New System.Drawing.Size(411, 21)
        Me.notpaidBox.TabIndex = 26
        Me.notpaidBox.Tag = "Enter a message you would like to print on your not paid only Invoices ."
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(390, 134)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(83, 15)
        Me.Label34.TabIndex = 98
        Me.Label34.Text = "Paid / Receipt"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(390, 82)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(91, 15)
        Me.Label35.TabIndex = 97
        Me.Label35.Text = "Invoice Notpaid"
        '
        'noteBox2
        '
        Me.noteBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noteBox2.Location = New System.Drawing.Point(486, 53)
        Me.noteBox2.MaxLength = 60
        Me.noteBox2.Name = "noteBox2"
        Me.noteBox2.Size = New System.Drawing.Size(411, 21)
        Me.noteBox2.TabIndex = 25
        Me.noteBox2.Tag = "Enter a 2nd message you would like to print on your invoice."
        '
        'noteBox1
        '
        Me.noteBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noteBox1.Location = New System.Drawing.Point(486, 27)
        Me.noteBox1.MaxLength = 60
        Me.noteBox1.Name = "noteBox1"
        Me.noteBox1.Size = New System.Drawing.Size(411, 21)
        Me.noteBox1.TabIndex = 24
        Me.noteBox1.Tag = "Enter any message you would like to print on your invoice."
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(391, 56)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(90, 15)
        Me.Label27.TabIndex = 94
        Me.Label27.Text = "Message No 2."
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(390, 30)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(90, 15)
        Me.Label26.TabIndex = 93
        Me.Label26.Text = "Message No 1."
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(377, 2)
        Me.Label7.TabIndex = 24
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(556, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(375, 2)
        Me.Label6.TabIndex = 23
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(2, 570)
        Me.Label5.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Location = New System.Drawing.Point(922, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(2, 570)
        Me.Label4.TabIndex = 21
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label3.Location = New System.Drawing.Point(0, 570)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(924, 2)
        Me.Label3.TabIndex = 20
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(390, 191)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(414, 15)
        Me.Label48.TabIndex = 29
        Me.Label48.Tag = "Enter the number of Point per Dollar as a Default Minimum for all Invoice Lines. "
        Me.Label48.Text = "Points Per Dollar 1-9                  this is also the Default Minimum for all lines."
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label91.Location = New System.Drawing.Point(741, 232)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(119, 15)
        Me.Label91.TabIndex = 317
        Me.Label91.Text = "Price Start              To"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label90.Location = New System.Drawing.Point(560, 232)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(141, 15)
        Me.Label90.TabIndex = 314
        Me.Label90.Text = "Part No. Start              To  "
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label88.Location = New System.Drawing.Point(390, 232)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(127, 15)
        Me.Label88.TabIndex = 31
        Me.Label88.Text = "Scales Barcode Prefix"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label92.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label92.Location = New System.Drawing.Point(737, 251)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(164, 13)
        Me.Label92.TabIndex = 319
        Me.Label92.Text = "Preset 2 decemal places on price "
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label93.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label93.Location = New System.Drawing.Point(642, 215)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(226, 13)
        Me.Label93.TabIndex = 320
        Me.Label93.Text = "Input Number Location of character in barcode "
        '
        'TotalPanel
        '
        Me.TotalPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.TotalPanel.BackgroundImage = CType(resources.GetObject("TotalPanel.BackgroundImage"), System.Drawing.Image)
        Me.TotalPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TotalPanel.Controls.Add(Me.AlwaysPrintActCk)
        Me.TotalPanel.Controls.Add(Me.smallreceiptCk)
        Me.TotalPanel.Controls.Add(Me.Button8)
        Me.TotalPanel.Controls.Add(Me.Button9)
        Me.TotalPanel.Controls.Add(Me.Button10)
        Me.TotalPanel.Controls.Add(Me.Panel3)
        Me.TotalPanel.Controls.Add(Me.PoleItemCk)
        Me.TotalPanel.Controls.Add(Me.PoleTestBut)
        Me.TotalPanel.Controls.Add(Me.PrintCk)
        Me.TotalPanel.Controls.Add(Me.PoleMessBox)
        Me.TotalPanel.Controls.Add(Me.Label45)
        Me.TotalPanel.Controls.Add(Me.poleOnCk)
        Me.TotalPanel.Controls.Add(Me.PolePortCombo)
        Me.TotalPanel.Controls.Add(Me.PoleRateCombo)
        Me.TotalPanel.Controls.Add(Me.Label43)
        Me.TotalPanel.Controls.Add(Me.Label44)
        Me.TotalPanel.Controls.Add(Me.DrawStopCk)
        Me.TotalPanel.Controls.Add(Me.chrBox)
        Me.TotalPanel.Controls.Add(Me.pictureBox)
        Me.TotalPanel.Controls.Add(Me.Label31)
        Me.TotalPanel.Controls.Add(Me.linesBox)
        Me.TotalPanel.Controls.Add(Me.TestDrawBut)
        Me.TotalPanel.Controls.Add(Me.testdocbut)
        Me.TotalPanel.Controls.Add(Me.Label32)
        Me.TotalPanel.Controls.Add(Me.Panel2)
        Me.TotalPanel.Controls.Add(Me.Panel1)
        Me.TotalPanel.Controls.Add(Me.CuterCk)
        Me.TotalPanel.Controls.Add(Me.Label33)
        Me.TotalPanel.Controls.Add(Me.CashDrawCK)
        Me.TotalPanel.Controls.Add(Me.DrawPort)
        Me.TotalPanel.Controls.Add(Me.DBaudRate)
        Me.TotalPanel.Controls.Add(Me.Label36)
        Me.TotalPanel.Controls.Add(Me.cdBaudRLabel)
        Me.TotalPanel.Controls.Add(Me.DocketPrnCk)
        Me.TotalPanel.Controls.Add(Me.PComport)
        Me.TotalPanel.Controls.Add(Me.PBaudRate)
        Me.TotalPanel.Controls.Add(Me.Label39)
        Me.TotalPanel.Controls.Add(Me.pbaudrLabel)
        Me.TotalPanel.Controls.Add(Me.Label42)
        Me.TotalPanel.Controls.Add(Me.ExittotBut)
        Me.TotalPanel.Controls.Add(Me.Label17)
        Me.TotalPanel.Controls.Add(Me.Label14)
        Me.TotalPanel.Controls.Add(Me.Label15)
        Me.TotalPanel.Controls.Add(Me.Label12)
        Me.TotalPanel.Controls.Add(Me.Label13)
        Me.TotalPanel.Controls.Add(Me.Label30)
        Me.TotalPanel.Controls.Add(Me.Button1)
        Me.TotalPanel.Controls.Add(Me.Button2)
        Me.TotalPanel.Controls.Add(Me.Label46)
        Me.TotalPanel.Controls.Add(Me.Button3)
        Me.TotalPanel.Location = New System.Drawing.Point(5, 195)
        Me.TotalPanel.Name = "TotalPanel"
        Me.TotalPanel.Size = New System.Drawing.Size(924, 565)
        Me.TotalPanel.TabIndex = 13
        Me.TotalPanel.Tag = "Sample Software  0400000000    info@sample-software.example"
        '
        'AlwaysPrintActCk
        '
        Me.AlwaysPrintActCk.AutoSize = True
        Me.AlwaysPrintActCk.BackColor = System.Drawing.Color.Transparent
        Me.AlwaysPrintActCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AlwaysPrintActCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AlwaysPrintActCk.Location = New System.Drawing.Point(36, 69)
        Me.AlwaysPrintActCk.Name = "AlwaysPrintActCk"
        Me.AlwaysPrintActCk.Size = New System.Drawing.Size(187, 19)
        Me.AlwaysPrintActCk.TabIndex = 296
        Me.AlwaysPrintActCk.Tag = "Tick to Always Print Invoice when finalising the Invoice."
        Me.AlwaysPrintActCk.Text = "Always Print Account Invoices."
        Me.AlwaysPrintActCk.UseVisualStyleBackColor = False
        '
        'smallreceiptCk
        '
        Me.smallreceiptCk.BackColor = System.Drawing.Color.Transparent
        Me.smallreceiptCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.smallreceiptCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.smallreceiptCk.Location = New System.Drawing.Point(36, 208)
        Me.smallreceiptCk.Name = "smallreceiptCk"
        Me.smallreceiptCk.Size = New System.Drawing.Size(699, 21)
        Me.smallreceiptCk.TabIndex = 6
        Me.smallreceiptCk.Tag = "Tick to stop items from printing on the docket printout."
        Me.smallreceiptCk.Text = "When Paying an old Invoice and using the docket printer,  show payment only on pr" &
    "intout.  ( Using less paper )."
        Me.smallreceiptCk.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Transparent
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(465, 470)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(100, 70)
        Me.Button8.TabIndex = 295
        Me.Button8.Tag = "Click to Load the last saved settings,  "
        Me.Button8.Text = "Load Last Saved Settings"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Transparent
        Me.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(690, 470)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(100, 70)
        Me.Button9.TabIndex = 293
        Me.Button9.Tag = "Click to Select the printer and it's setting."
        Me.Button9.Text = "Pri&nter Setup"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Transparent
        Me.Button10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.Location = New System.Drawing.Point(577, 470)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(100, 70)
        Me.Button10.TabIndex = 294
        Me.Button10.Tag = "Click to show  and edit your letter head."
        Me.Button10.Text = "Letter Head"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.poleCD5520Ck)
        Me.Panel3.Controls.Add(Me.poleEpsonCk)
        Me.Panel3.Location = New System.Drawing.Point(508, 392)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(147, 24)
        Me.Panel3.TabIndex = 291
        '
        'poleCD5520Ck
        '
        Me.poleCD5520Ck.AutoSize = True
        Me.poleCD5520Ck.Checked = True
        Me.poleCD5520Ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.poleCD5520Ck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.poleCD5520Ck.Location = New System.Drawing.Point(73, 1)
        Me.poleCD5520Ck.Name = "poleCD5520Ck"
        Me.poleCD5520Ck.Size = New System.Drawing.Size(70, 19)
        Me.poleCD5520Ck.TabIndex = 1
        Me.poleCD5520Ck.TabStop = True
        Me.poleCD5520Ck.Tag = "Select one of the two brands of display pole to set type."
        Me.poleCD5520Ck.Text = "CD5520"
        Me.poleCD5520Ck.UseVisualStyleBackColor = True
        '
        'poleEpsonCk
        '
        Me.poleEpsonCk.AutoSize = True
        Me.poleEpsonCk.Checked = True
        Me.poleEpsonCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.poleEpsonCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.poleEpsonCk.Location = New System.Drawing.Point(5, 1)
        Me.poleEpsonCk.Name = "poleEpsonCk"
        Me.poleEpsonCk.Size = New System.Drawing.Size(60, 19)
        Me.poleEpsonCk.TabIndex = 0
        Me.poleEpsonCk.TabStop = True
        Me.poleEpsonCk.Tag = "Select one of the two brands of display pole to set type."
        Me.poleEpsonCk.Text = "Epson"
        Me.poleEpsonCk.UseVisualStyleBackColor = True
        '
        'PoleItemCk
        '
        Me.PoleItemCk.BackColor = System.Drawing.Color.Transparent
        Me.PoleItemCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PoleItemCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PoleItemCk.Location = New System.Drawing.Point(419, 366)
        Me.PoleItemCk.Name = "PoleItemCk"
        Me.PoleItemCk.Size = New System.Drawing.Size(281, 21)
        Me.PoleItemCk.TabIndex = 22
        Me.PoleItemCk.Tag = "Tick to show Items prices on the Display Pole"
        Me.PoleItemCk.Text = "Tick to show Items prices on the Display Pole."
        Me.PoleItemCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PoleItemCk.UseVisualStyleBackColor = False
        '
        'PoleTestBut
        '
        Me.PoleTestBut.BackColor = System.Drawing.Color.Transparent
        Me.PoleTestBut.BackgroundImage = CType(resources.GetObject("PoleTestBut.BackgroundImage"), System.Drawing.Image)
        Me.PoleTestBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PoleTestBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.PoleTestBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.PoleTestBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.PoleTestBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PoleTestBut.ForeColor = System.Drawing.Color.Black
        Me.PoleTestBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PoleTestBut.Location = New System.Drawing.Point(706, 367)
        Me.PoleTestBut.Name = "PoleTestBut"
        Me.PoleTestBut.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.PoleTestBut.Size = New System.Drawing.Size(172, 79)
        Me.PoleTestBut.TabIndex = 24
        Me.PoleTestBut.Tag = "Click to save setups and test the Display Pole works."
        Me.PoleTestBut.Text = "                     &Test        " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Display Pole"
        Me.PoleTestBut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PoleTestBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.PoleTestBut.UseVisualStyleBackColor = False
        '
        'PrintCk
        '
        Me.PrintCk.AutoSize = True
        Me.PrintCk.BackColor = System.Drawing.Color.Transparent
        Me.PrintCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PrintCk.Location = New System.Drawing.Point(36, 48)
        Me.PrintCk.Name = "PrintCk"
        Me.PrintCk.Size = New System.Drawing.Size(220, 19)
        Me.PrintCk.TabIndex = 1
        Me.PrintCk.Tag = "Tick to Always Print Invoice when finalising the Invoice."
        Me.PrintCk.Text = "Always Print Invoice when finalising."
        Me.PrintCk.UseVisualStyleBackColor = False
        '
        'PoleMessBox
        '
        Me.PoleMessBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PoleMessBox.Location = New System.Drawing.Point(273, 426)
        Me.PoleMessBox.MaxLength = 52
        Me.PoleMessBox.Name = "PoleMessBox"
        Me.PoleMessBox.Size = New System.Drawing.Size(414, 21)
        Me.PoleMessBox.TabIndex = 21
        Me.PoleMessBox.Tag = "Enter the message to show on the display pole."
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(36, 429)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(239, 21)
        Me.Label45.TabIndex = 287
        Me.Label45.Text = "Type Message to display on Display Pole. "
        '
        'poleOnCk
        '
        Me.poleOnCk.AutoSize = True
        Me.poleOnCk.BackColor = System.Drawing.Color.Transparent
        Me.poleOnCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.poleOnCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.poleOnCk.Location = New System.Drawing.Point(37, 375)
        Me.poleOnCk.Name = "poleOnCk"
        Me.poleOnCk.Size = New System.Drawing.Size(135, 19)
        Me.poleOnCk.TabIndex = 18
        Me.poleOnCk.Tag = "Tick this option if you have a Display Pole."
        Me.poleOnCk.Text = "Use Display Pole"
        Me.poleOnCk.UseVisualStyleBackColor = False
        '
        'PolePortCombo
        '
        Me.PolePortCombo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PolePortCombo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PolePortCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PolePortCombo.FormattingEnabled = True
        Me.PolePortCombo.Items.AddRange(New Object() {"COM1", "COM2", "COM3", "COM4", "COM5", "COM6"})
        Me.PolePortCombo.Location = New System.Drawing.Point(274, 363)
        Me.PolePortCombo.Name = "PolePortCombo"
        Me.PolePortCombo.Size = New System.Drawing.Size(124, 23)
        Me.PolePortCombo.TabIndex = 19
        Me.PolePortCombo.Tag = "Select the port the draw is connected too."
        Me.PolePortCombo.Text = "COM2"
        '
        'PoleRateCombo
        '
        Me.PoleRateCombo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PoleRateCombo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PoleRateCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PoleRateCombo.FormattingEnabled = True
        Me.PoleRateCombo.Items.AddRange(New Object() {"4800", "9600", "19200", "38400"})
        Me.PoleRateCombo.Location = New System.Drawing.Point(274, 394)
        Me.PoleRateCombo.Name = "PoleRateCombo"
        Me.PoleRateCombo.Size = New System.Drawing.Size(124, 23)
        Me.PoleRateCombo.TabIndex = 20
        Me.PoleRateCombo.Tag = "Select the baud rate if using a com port."
        Me.PoleRateCombo.Text = "9600"
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(202, 366)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(73, 21)
        Me.Label43.TabIndex = 285
        Me.Label43.Text = "Port Name"
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(202, 397)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(102, 21)
        Me.Label44.TabIndex = 284
        Me.Label44.Text = "Baud Rate"
        '
        'DrawStopCk
        '
        Me.DrawStopCk.BackColor = System.Drawing.Color.Transparent
        Me.DrawStopCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DrawStopCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DrawStopCk.Location = New System.Drawing.Point(450, 277)
        Me.DrawStopCk.Name = "DrawStopCk"
        Me.DrawStopCk.Size = New System.Drawing.Size(181, 39)
        Me.DrawStopCk.TabIndex = 16
        Me.DrawStopCk.Tag = "Tick if to stop cash draw from opening on card sales"
        Me.DrawStopCk.Text = "Tick to Stop cash draw from opening on card Sales."
        Me.DrawStopCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DrawStopCk.UseVisualStyleBackColor = False
        '
        'chrBox
        '
        Me.chrBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.chrBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chrBox.Location = New System.Drawing.Point(36, 180)
        Me.chrBox.MaxLength = 2
        Me.chrBox.Name = "chrBox"
        Me.chrBox.Size = New System.Drawing.Size(29, 21)
        Me.chrBox.TabIndex = 5
        Me.chrBox.Tag = "If not sure set Characters to 40 or 35 or 33"
        Me.chrBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pictureBox
        '
        Me.pictureBox.FormattingEnabled = True
        Me.pictureBox.Items.AddRange(New Object() {"NONE", "Full", "2/3", "1/2", "1/3", "1/4"})
        Me.pictureBox.Location = New System.Drawing.Point(488, 182)
        Me.pictureBox.Name = "pictureBox"
        Me.pictureBox.Size = New System.Drawing.Size(58, 21)
        Me.pictureBox.TabIndex = 10
        Me.pictureBox.Tag = "Select the size of the Picture to Print. Note only work with Windows driver. "
        Me.pictureBox.Text = "NONE"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(288, 183)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(194, 21)
        Me.Label31.TabIndex = 272
        Me.Label31.Text = "Line to feed paper at end of Print."
        '
        'linesBox
        '
        Me.linesBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.linesBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linesBox.Location = New System.Drawing.Point(256, 180)
        Me.linesBox.MaxLength = 2
        Me.linesBox.Name = "linesBox"
        Me.linesBox.Size = New System.Drawing.Size(29, 21)
        Me.linesBox.TabIndex = 8
        Me.linesBox.Tag = "Enter the number of line to feed at the end of the docket."
        Me.linesBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TestDrawBut
        '
        Me.TestDrawBut.BackColor = System.Drawing.Color.Transparent
        Me.TestDrawBut.BackgroundImage = CType(resources.GetObject("TestDrawBut.BackgroundImage"), System.Drawing.Image)
        Me.TestDrawBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TestDrawBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.TestDrawBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.TestDrawBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.TestDrawBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TestDrawBut.ForeColor = System.Drawing.Color.Black
        Me.TestDrawBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TestDrawBut.Location = New System.Drawing.Point(706, 256)
        Me.TestDrawBut.Name = "TestDrawBut"
        Me.TestDrawBut.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.TestDrawBut.Size = New System.Drawing.Size(172, 79)
        Me.TestDrawBut.TabIndex = 17
        Me.TestDrawBut.Tag = "Click to save setups and test the cash draw works."
        Me.TestDrawBut.Text = "                   Test         " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Cash Draw  "
        Me.TestDrawBut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TestDrawBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TestDrawBut.UseVisualStyleBackColor = False
        '
        'testdocbut
        '
        Me.testdocbut.BackColor = System.Drawing.Color.Transparent
        Me.testdocbut.BackgroundImage = CType(resources.GetObject("testdocbut.BackgroundImage"), System.Drawing.Image)
        Me.testdocbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.testdocbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.testdocbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.testdocbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.testdocbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.testdocbut.ForeColor = System.Drawing.Color.Black
        Me.testdocbut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.testdocbut.Location = New System.Drawing.Point(706, 61)
        Me.testdocbut.Name = "testdocbut"
        Me.testdocbut.Size = New System.Drawing.Size(172, 79)
        Me.testdocbut.TabIndex = 11
    End Sub

End Class
End Namespace
