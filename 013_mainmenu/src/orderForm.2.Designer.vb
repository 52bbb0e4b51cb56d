Partial Class orderForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(orderForm))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.nameBox = New System.Windows.Forms.TextBox()
        Me.AddressBox = New System.Windows.Forms.TextBox()
        Me.CityBox = New System.Windows.Forms.TextBox()
        Me.PhoneBox = New System.Windows.Forms.TextBox()
        Me.EmailBox = New System.Windows.Forms.TextBox()
        Me.purchasePanel = New System.Windows.Forms.Panel()
        Me.contactbox = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.OtherQut = New System.Windows.Forms.TextBox()
        Me.OtherPrice = New System.Windows.Forms.TextBox()
        Me.OtherDes = New System.Windows.Forms.TextBox()
        Me.ccBut = New System.Windows.Forms.Button()
        Me.ddbut = New System.Windows.Forms.Button()
        Me.Totalbox = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Price19 = New System.Windows.Forms.Label()
        Me.Qty19 = New System.Windows.Forms.TextBox()
        Me.product19 = New System.Windows.Forms.Label()
        Me.Price18 = New System.Windows.Forms.Label()
        Me.Qty18 = New System.Windows.Forms.TextBox()
        Me.product18 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Price17 = New System.Windows.Forms.Label()
        Me.Qty17 = New System.Windows.Forms.TextBox()
        Me.product17 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Price16 = New System.Windows.Forms.Label()
        Me.Qty16 = New System.Windows.Forms.TextBox()
        Me.product16 = New System.Windows.Forms.Label()
        Me.Price15 = New System.Windows.Forms.Label()
        Me.Qty15 = New System.Windows.Forms.TextBox()
        Me.product15 = New System.Windows.Forms.Label()
        Me.Price14 = New System.Windows.Forms.Label()
        Me.Qty14 = New System.Windows.Forms.TextBox()
        Me.product14 = New System.Windows.Forms.Label()
        Me.Price13 = New System.Windows.Forms.Label()
        Me.Qty13 = New System.Windows.Forms.TextBox()
        Me.product13 = New System.Windows.Forms.Label()
        Me.Price4 = New System.Windows.Forms.Label()
        Me.Qty4 = New System.Windows.Forms.TextBox()
        Me.product4 = New System.Windows.Forms.Label()
        Me.Price6 = New System.Windows.Forms.Label()
        Me.Qty6 = New System.Windows.Forms.TextBox()
        Me.product6 = New System.Windows.Forms.Label()
        Me.Price5 = New System.Windows.Forms.Label()
        Me.Qty5 = New System.Windows.Forms.TextBox()
        Me.product5 = New System.Windows.Forms.Label()
        Me.Price12 = New System.Windows.Forms.Label()
        Me.Qty12 = New System.Windows.Forms.TextBox()
        Me.product12 = New System.Windows.Forms.Label()
        Me.Price11 = New System.Windows.Forms.Label()
        Me.Qty11 = New System.Windows.Forms.TextBox()
        Me.product11 = New System.Windows.Forms.Label()
        Me.Price10 = New System.Windows.Forms.Label()
        Me.Qty10 = New System.Windows.Forms.TextBox()
        Me.product10 = New System.Windows.Forms.Label()
        Me.Price9 = New System.Windows.Forms.Label()
        Me.Qty9 = New System.Windows.Forms.TextBox()
        Me.product9 = New System.Windows.Forms.Label()
        Me.Price8 = New System.Windows.Forms.Label()
        Me.Qty8 = New System.Windows.Forms.TextBox()
        Me.product8 = New System.Windows.Forms.Label()
        Me.Price7 = New System.Windows.Forms.Label()
        Me.Qty7 = New System.Windows.Forms.TextBox()
        Me.product7 = New System.Windows.Forms.Label()
        Me.Price3 = New System.Windows.Forms.Label()
        Me.Qty3 = New System.Windows.Forms.TextBox()
        Me.product3 = New System.Windows.Forms.Label()
        Me.Price2 = New System.Windows.Forms.Label()
        Me.Qty2 = New System.Windows.Forms.TextBox()
        Me.product2 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Price1 = New System.Windows.Forms.Label()
        Me.Qty1 = New System.Windows.Forms.TextBox()
        Me.product1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.PayPanel = New System.Windows.Forms.Panel()
        Me.DDPanel = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.receiptbox = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.dateBox = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.emlBut = New System.Windows.Forms.Button()
        Me.printbut = New System.Windows.Forms.Button()
        Me.PrtEmlbut = New System.Windows.Forms.Button()
        Me.abortBut = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.yearBox = New System.Windows.Forms.TextBox()
        Me.monBox = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ccBox4 = New System.Windows.Forms.TextBox()
        Me.ccBox3 = New System.Windows.Forms.TextBox()
        Me.ccBox2 = New System.Windows.Forms.TextBox()
        Me.ccBox1 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TopPanel = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.HelpBut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.HelpBox = New System.Windows.Forms.Label()
        Me.snbox = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.verLabel = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.purchasePanel.SuspendLayout()
        Me.PayPanel.SuspendLayout()
        Me.DDPanel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(9, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 22)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Company/Surname"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(9, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 22)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Street Address"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(9, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 22)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "City & Post code"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.UseMnemonic = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(9, 139)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 22)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Email Address"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(6, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(133, 22)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Phone & Mobile"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.UseMnemonic = False
        '
        'nameBox
        '
        Me.nameBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nameBox.ForeColor = System.Drawing.Color.Black
        Me.nameBox.Location = New System.Drawing.Point(143, 10)
        Me.nameBox.Name = "nameBox"
        Me.nameBox.Size = New System.Drawing.Size(476, 22)
        Me.nameBox.TabIndex = 0
        Me.nameBox.Tag = "Type in details as per Label.  Box must be filled in ! "
        '
        'AddressBox
        '
        Me.AddressBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressBox.ForeColor = System.Drawing.Color.Black
        Me.AddressBox.Location = New System.Drawing.Point(143, 36)
        Me.AddressBox.Name = "AddressBox"
        Me.AddressBox.Size = New System.Drawing.Size(476, 22)
        Me.AddressBox.TabIndex = 1
        Me.AddressBox.Tag = "Type in details as per Label. Box must be filled in ! "
        '
        'CityBox
        '
        Me.CityBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CityBox.ForeColor = System.Drawing.Color.Black
        Me.CityBox.Location = New System.Drawing.Point(143, 62)
        Me.CityBox.Name = "CityBox"
        Me.CityBox.Size = New System.Drawing.Size(476, 22)
        Me.CityBox.TabIndex = 2
        Me.CityBox.Tag = "Type in details as per Label. Box must be filled in ! "
        '
        'PhoneBox
        '
        Me.PhoneBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhoneBox.ForeColor = System.Drawing.Color.Black
        Me.PhoneBox.Location = New System.Drawing.Point(142, 113)
        Me.PhoneBox.Name = "PhoneBox"
        Me.PhoneBox.Size = New System.Drawing.Size(476, 22)
        Me.PhoneBox.TabIndex = 4
        Me.PhoneBox.Tag = "Type in details as per Label. Box must be filled in ! "
        '
        'EmailBox
        '
        Me.EmailBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailBox.ForeColor = System.Drawing.Color.Black
        Me.EmailBox.Location = New System.Drawing.Point(142, 139)
        Me.EmailBox.Name = "EmailBox"
        Me.EmailBox.Size = New System.Drawing.Size(476, 22)
        Me.EmailBox.TabIndex = 5
        Me.EmailBox.Tag = "Type in details as per Label. Box must be filled in ! "
        '
        'purchasePanel
        '
        Me.purchasePanel.AutoSize = True
        Me.purchasePanel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.purchasePanel.Controls.Add(Me.contactbox)
        Me.purchasePanel.Controls.Add(Me.Label25)
        Me.purchasePanel.Controls.Add(Me.OtherQut)
        Me.purchasePanel.Controls.Add(Me.OtherPrice)
        Me.purchasePanel.Controls.Add(Me.OtherDes)
        Me.purchasePanel.Controls.Add(Me.ccBut)
        Me.purchasePanel.Controls.Add(Me.ddbut)
        Me.purchasePanel.Controls.Add(Me.Totalbox)
        Me.purchasePanel.Controls.Add(Me.Label15)
        Me.purchasePanel.Controls.Add(Me.Price19)
        Me.purchasePanel.Controls.Add(Me.Qty19)
        Me.purchasePanel.Controls.Add(Me.product19)
        Me.purchasePanel.Controls.Add(Me.Price18)
        Me.purchasePanel.Controls.Add(Me.Qty18)
        Me.purchasePanel.Controls.Add(Me.product18)
        Me.purchasePanel.Controls.Add(Me.Label49)
        Me.purchasePanel.Controls.Add(Me.Label50)
        Me.purchasePanel.Controls.Add(Me.Price17)
        Me.purchasePanel.Controls.Add(Me.Qty17)
        Me.purchasePanel.Controls.Add(Me.product17)
        Me.purchasePanel.Controls.Add(Me.Label8)
        Me.purchasePanel.Controls.Add(Me.Label46)
        Me.purchasePanel.Controls.Add(Me.Label44)
        Me.purchasePanel.Controls.Add(Me.Price16)
        Me.purchasePanel.Controls.Add(Me.Qty16)
        Me.purchasePanel.Controls.Add(Me.product16)
        Me.purchasePanel.Controls.Add(Me.Price15)
        Me.purchasePanel.Controls.Add(Me.Qty15)
        Me.purchasePanel.Controls.Add(Me.product15)
        Me.purchasePanel.Controls.Add(Me.Price14)
        Me.purchasePanel.Controls.Add(Me.Qty14)
        Me.purchasePanel.Controls.Add(Me.product14)
        Me.purchasePanel.Controls.Add(Me.Price13)
        Me.purchasePanel.Controls.Add(Me.Qty13)
        Me.purchasePanel.Controls.Add(Me.product13)
        Me.purchasePanel.Controls.Add(Me.Price4)
        Me.purchasePanel.Controls.Add(Me.Qty4)
        Me.purchasePanel.Controls.Add(Me.product4)
        Me.purchasePanel.Controls.Add(Me.Price6)
        Me.purchasePanel.Controls.Add(Me.Qty6)
        Me.purchasePanel.Controls.Add(Me.product6)
        Me.purchasePanel.Controls.Add(Me.Price5)
        Me.purchasePanel.Controls.Add(Me.Qty5)
        Me.purchasePanel.Controls.Add(Me.product5)
        Me.purchasePanel.Controls.Add(Me.Price12)
        Me.purchasePanel.Controls.Add(Me.Qty12)
        Me.purchasePanel.Controls.Add(Me.product12)
        Me.purchasePanel.Controls.Add(Me.Price11)
        Me.purchasePanel.Controls.Add(Me.Qty11)
        Me.purchasePanel.Controls.Add(Me.product11)
        Me.purchasePanel.Controls.Add(Me.Price10)
        Me.purchasePanel.Controls.Add(Me.Qty10)
        Me.purchasePanel.Controls.Add(Me.product10)
        Me.purchasePanel.Controls.Add(Me.Price9)
        Me.purchasePanel.Controls.Add(Me.Qty9)
        Me.purchasePanel.Controls.Add(Me.product9)
        Me.purchasePanel.Controls.Add(Me.Price8)
        Me.purchasePanel.Controls.Add(Me.Qty8)
        Me.purchasePanel.Controls.Add(Me.product8)
        Me.purchasePanel.Controls.Add(Me.Price7)
        Me.purchasePanel.Controls.Add(Me.Qty7)
        Me.purchasePanel.Controls.Add(Me.product7)
        Me.purchasePanel.Controls.Add(Me.Price3)
        Me.purchasePanel.Controls.Add(Me.Qty3)
        Me.purchasePanel.Controls.Add(Me.product3)
        Me.purchasePanel.Controls.Add(Me.Price2)
        Me.purchasePanel.Controls.Add(Me.Qty2)
        Me.purchasePanel.Controls.Add(Me.product2)
        Me.purchasePanel.Controls.Add(Me.Label12)
        Me.purchasePanel.Controls.Add(Me.Label11)
        Me.purchasePanel.Controls.Add(Me.Price1)
        Me.purchasePanel.Controls.Add(Me.Qty1)
        Me.purchasePanel.Controls.Add(Me.CityBox)
        Me.purchasePanel.Controls.Add(Me.EmailBox)
        Me.purchasePanel.Controls.Add(Me.Label2)
        Me.purchasePanel.Controls.Add(Me.PhoneBox)
        Me.purchasePanel.Controls.Add(Me.Label3)
        Me.purchasePanel.Controls.Add(Me.Label4)
        Me.purchasePanel.Controls.Add(Me.AddressBox)
        Me.purchasePanel.Controls.Add(Me.Label6)
        Me.purchasePanel.Controls.Add(Me.Label5)
        Me.purchasePanel.Controls.Add(Me.nameBox)
        Me.purchasePanel.Controls.Add(Me.Label9)
        Me.purchasePanel.Controls.Add(Me.Label24)
        Me.purchasePanel.Controls.Add(Me.Label27)
        Me.purchasePanel.Controls.Add(Me.Label28)
        Me.purchasePanel.Controls.Add(Me.Label26)
        Me.purchasePanel.Controls.Add(Me.Label45)
        Me.purchasePanel.Controls.Add(Me.product1)
        Me.purchasePanel.Location = New System.Drawing.Point(0, 64)
        Me.purchasePanel.Name = "purchasePanel"
        Me.purchasePanel.Size = New System.Drawing.Size(847, 581)
        Me.purchasePanel.TabIndex = 66
        '
        'contactbox
        '
        Me.contactbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contactbox.ForeColor = System.Drawing.Color.Black
        Me.contactbox.Location = New System.Drawing.Point(143, 87)
        Me.contactbox.Name = "contactbox"
        Me.contactbox.Size = New System.Drawing.Size(476, 22)
        Me.contactbox.TabIndex = 3
        Me.contactbox.Tag = "Type in details as per Label. Box must be filled in ! "
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Navy
        Me.Label25.Location = New System.Drawing.Point(10, 87)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(128, 22)
        Me.Label25.TabIndex = 144
        Me.Label25.Text = "Contact Name "
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OtherQut
        '
        Me.OtherQut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OtherQut.ForeColor = System.Drawing.Color.Black
        Me.OtherQut.Location = New System.Drawing.Point(366, 528)
        Me.OtherQut.Name = "OtherQut"
        Me.OtherQut.Size = New System.Drawing.Size(46, 22)
        Me.OtherQut.TabIndex = 18
        Me.OtherQut.Tag = "Type in Quantity to Purchase."
        '
        'OtherPrice
        '
        Me.OtherPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OtherPrice.ForeColor = System.Drawing.Color.Black
        Me.OtherPrice.Location = New System.Drawing.Point(311, 528)
        Me.OtherPrice.MaxLength = 6
        Me.OtherPrice.Name = "OtherPrice"
        Me.OtherPrice.Size = New System.Drawing.Size(46, 22)
        Me.OtherPrice.TabIndex = 17
        '
        'OtherDes
        '
        Me.OtherDes.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OtherDes.ForeColor = System.Drawing.Color.Black
        Me.OtherDes.Location = New System.Drawing.Point(44, 528)
        Me.OtherDes.Name = "OtherDes"
        Me.OtherDes.Size = New System.Drawing.Size(252, 21)
        Me.OtherDes.TabIndex = 16
        Me.OtherDes.Text = "OTHER"
        '
        'ccBut
        '
        Me.ccBut.BackColor = System.Drawing.Color.Transparent
        Me.ccBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ccBut.FlatAppearance.BorderColor = System.Drawing.Color.CornflowerBlue
        Me.ccBut.FlatAppearance.BorderSize = 0
        Me.ccBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.ccBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.ccBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ccBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ccBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ccBut.Image = CType(resources.GetObject("ccBut.Image"), System.Drawing.Image)
        Me.ccBut.Location = New System.Drawing.Point(641, 36)
        Me.ccBut.Name = "ccBut"
        Me.ccBut.Size = New System.Drawing.Size(96, 95)
        Me.ccBut.TabIndex = 28
        Me.ccBut.Tag = "Click to Pay by Credit Card."
        Me.ccBut.Text = "Purchase by Credit Card"
        Me.ccBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ccBut.UseCompatibleTextRendering = True
        Me.ccBut.UseVisualStyleBackColor = False
        '
        'ddbut
        '
        Me.ddbut.BackColor = System.Drawing.Color.Transparent
        Me.ddbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ddbut.FlatAppearance.BorderColor = System.Drawing.Color.CornflowerBlue
        Me.ddbut.FlatAppearance.BorderSize = 0
        Me.ddbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.ddbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.ddbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ddbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ddbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ddbut.Image = CType(resources.GetObject("ddbut.Image"), System.Drawing.Image)
        Me.ddbut.Location = New System.Drawing.Point(748, 36)
        Me.ddbut.Name = "ddbut"
        Me.ddbut.Size = New System.Drawing.Size(96, 95)
        Me.ddbut.TabIndex = 29
        Me.ddbut.Tag = "Click to Pay by Direct Deposit"
        Me.ddbut.Text = "Purchase by Direct Deposit"
        Me.ddbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ddbut.UseCompatibleTextRendering = True
        Me.ddbut.UseVisualStyleBackColor = False
        '
        'Totalbox
        '
        Me.Totalbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Totalbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Totalbox.Location = New System.Drawing.Point(707, 522)
        Me.Totalbox.Name = "Totalbox"
        Me.Totalbox.Size = New System.Drawing.Size(124, 29)
        Me.Totalbox.TabIndex = 135
        Me.Totalbox.Text = "$0"
        Me.Totalbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Buxton Sketch", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(556, 523)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(170, 22)
        Me.Label15.TabIndex = 134
        Me.Label15.Text = "Total inc GST"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Price19
        '
        Me.Price19.BackColor = System.Drawing.Color.Transparent
        Me.Price19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price19.ForeColor = System.Drawing.Color.Navy
        Me.Price19.Location = New System.Drawing.Point(729, 481)
        Me.Price19.Name = "Price19"
        Me.Price19.Size = New System.Drawing.Size(43, 22)
        Me.Price19.TabIndex = 133
        Me.Price19.Tag = "75"
        Me.Price19.Text = "$75"
        Me.Price19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Qty19
        '
        Me.Qty19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qty19.ForeColor = System.Drawing.Color.Black
        Me.Qty19.Location = New System.Drawing.Point(787, 481)
        Me.Qty19.Name = "Qty19"
        Me.Qty19.Size = New System.Drawing.Size(46, 22)
        Me.Qty19.TabIndex = 27
        Me.Qty19.Tag = "Type in Quantity to Purchase."
        '
        'product19
        '
        Me.product19.BackColor = System.Drawing.Color.Transparent
        Me.product19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.product19.ForeColor = System.Drawing.Color.Navy
        Me.product19.Location = New System.Drawing.Point(452, 481)
        Me.product19.Name = "product19"
        Me.product19.Size = New System.Drawing.Size(252, 22)
        Me.product19.TabIndex = 131
        Me.product19.Text = "Pre Printed Forms [ Standard ] per Reem"
        Me.product19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Price18
        '
        Me.Price18.BackColor = System.Drawing.Color.Transparent
        Me.Price18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price18.ForeColor = System.Drawing.Color.Navy
        Me.Price18.Location = New System.Drawing.Point(729, 454)
        Me.Price18.Name = "Price18"
        Me.Price18.Size = New System.Drawing.Size(43, 22)
        Me.Price18.TabIndex = 130
        Me.Price18.Tag = "75"
        Me.Price18.Text = "$75"
        Me.Price18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Qty18
        '
        Me.Qty18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qty18.ForeColor = System.Drawing.Color.Black
        Me.Qty18.Location = New System.Drawing.Point(787, 454)
        Me.Qty18.Name = "Qty18"
        Me.Qty18.Size = New System.Drawing.Size(46, 22)
        Me.Qty18.TabIndex = 26
        Me.Qty18.Tag = "Type in Quantity to Purchase."
        '
        'product18
        '
        Me.product18.BackColor = System.Drawing.Color.Transparent
        Me.product18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.product18.ForeColor = System.Drawing.Color.Navy
        Me.product18.Location = New System.Drawing.Point(452, 454)
        Me.product18.Name = "product18"
        Me.product18.Size = New System.Drawing.Size(275, 22)
        Me.product18.TabIndex = 128
        Me.product18.Text = "Pre Printed Forms with [ Tear Off ] per Reem"
        Me.product18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(715, 296)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(112, 19)
        Me.Label49.TabIndex = 127
        Me.Label49.Text = "Price inc.   Qty."
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Buxton Sketch", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(444, 294)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(207, 26)
        Me.Label50.TabIndex = 126
        Me.Label50.Text = "POS Hardware & Paper"
        Me.Label50.UseMnemonic = False
        '
        'Price17
        '
        Me.Price17.BackColor = System.Drawing.Color.Transparent
        Me.Price17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price17.ForeColor = System.Drawing.Color.Navy
        Me.Price17.Location = New System.Drawing.Point(729, 427)
        Me.Price17.Name = "Price17"
        Me.Price17.Size = New System.Drawing.Size(43, 22)
        Me.Price17.TabIndex = 125
        Me.Price17.Tag = "250"
        Me.Price17.Text = "$250"
        Me.Price17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Qty17
        '
        Me.Qty17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qty17.ForeColor = System.Drawing.Color.Black
        Me.Qty17.Location = New System.Drawing.Point(787, 427)
        Me.Qty17.Name = "Qty17"
        Me.Qty17.Size = New System.Drawing.Size(46, 22)
        Me.Qty17.TabIndex = 25
        Me.Qty17.Tag = "Type in Quantity to Purchase."
        '
        'product17
        '
        Me.product17.BackColor = System.Drawing.Color.Transparent
        Me.product17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.product17.ForeColor = System.Drawing.Color.Navy
        Me.product17.Location = New System.Drawing.Point(452, 427)
        Me.product17.Name = "product17"
        Me.product17.Size = New System.Drawing.Size(252, 22)
        Me.product17.TabIndex = 123
        Me.product17.Text = "Customer Pole Display 2 Line"
        Me.product17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(715, 171)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 19)
        Me.Label8.TabIndex = 122
        Me.Label8.Text = "Price inc.   Qty."
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Buxton Sketch", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(443, 169)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(263, 26)
        Me.Label46.TabIndex = 121
        Me.Label46.Text = "Updates & Support Renewals"
        Me.Label46.UseMnemonic = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(294, 342)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(112, 19)
        Me.Label44.TabIndex = 120
        Me.Label44.Text = "Price inc.   Qty."
        '
        'Price16
        '
        Me.Price16.BackColor = System.Drawing.Color.Transparent
        Me.Price16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price16.ForeColor = System.Drawing.Color.Navy
        Me.Price16.Location = New System.Drawing.Point(729, 400)
        Me.Price16.Name = "Price16"
        Me.Price16.Size = New System.Drawing.Size(43, 22)
        Me.Price16.TabIndex = 118
        Me.Price16.Tag = "125"
        Me.Price16.Text = "$125"
        Me.Price16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Qty16
        '
        Me.Qty16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qty16.ForeColor = System.Drawing.Color.Black
        Me.Qty16.Location = New System.Drawing.Point(787, 400)
        Me.Qty16.Name = "Qty16"
        Me.Qty16.Size = New System.Drawing.Size(46, 22)
        Me.Qty16.TabIndex = 24
        Me.Qty16.Tag = "Type in Quantity to Purchase."
        '
        'product16
        '
        Me.product16.BackColor = System.Drawing.Color.Transparent
        Me.product16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.product16.ForeColor = System.Drawing.Color.Navy
        Me.product16.Location = New System.Drawing.Point(452, 400)
        Me.product16.Name = "product16"
        Me.product16.Size = New System.Drawing.Size(252, 22)
        Me.product16.TabIndex = 116
        Me.product16.Text = "Cash Drawer"
        Me.product16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Price15
        '
        Me.Price15.BackColor = System.Drawing.Color.Transparent
        Me.Price15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price15.ForeColor = System.Drawing.Color.Navy
        Me.Price15.Location = New System.Drawing.Point(729, 373)
        Me.Price15.Name = "Price15"
        Me.Price15.Size = New System.Drawing.Size(43, 22)
        Me.Price15.TabIndex = 115
        Me.Price15.Tag = "400"
        Me.Price15.Text = "$400"
        Me.Price15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Qty15
        '
        Me.Qty15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qty15.ForeColor = System.Drawing.Color.Black
        Me.Qty15.Location = New System.Drawing.Point(787, 373)
        Me.Qty15.Name = "Qty15"
        Me.Qty15.Size = New System.Drawing.Size(46, 22)
        Me.Qty15.TabIndex = 23
        Me.Qty15.Tag = "Type in Quantity to Purchase."
        '
        'product15
        '
        Me.product15.BackColor = System.Drawing.Color.Transparent
        Me.product15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.product15.ForeColor = System.Drawing.Color.Navy
        Me.product15.Location = New System.Drawing.Point(452, 373)
        Me.product15.Name = "product15"
        Me.product15.Size = New System.Drawing.Size(252, 22)
        Me.product15.TabIndex = 113
        Me.product15.Text = "Datalogic Quickscan Wire Less Barcode Scanner"
        Me.product15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Price14
        '
        Me.Price14.BackColor = System.Drawing.Color.Transparent
        Me.Price14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price14.ForeColor = System.Drawing.Color.Navy
        Me.Price14.Location = New System.Drawing.Point(729, 346)
        Me.Price14.Name = "Price14"
        Me.Price14.Size = New System.Drawing.Size(43, 22)
        Me.Price14.TabIndex = 112
        Me.Price14.Tag = "200"
        Me.Price14.Text = "$200"
        Me.Price14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Qty14
        '
        Me.Qty14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qty14.ForeColor = System.Drawing.Color.Black
        Me.Qty14.Location = New System.Drawing.Point(787, 346)
        Me.Qty14.Name = "Qty14"
        Me.Qty14.Size = New System.Drawing.Size(46, 22)
        Me.Qty14.TabIndex = 22
        Me.Qty14.Tag = "Type in Quantity to Purchase."
        '
        'product14
        '
        Me.product14.BackColor = System.Drawing.Color.Transparent
        Me.product14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.product14.ForeColor = System.Drawing.Color.Navy
        Me.product14.Location = New System.Drawing.Point(452, 346)
        Me.product14.Name = "product14"
        Me.product14.Size = New System.Drawing.Size(252, 22)
        Me.product14.TabIndex = 110
        Me.product14.Text = "LS2208 Barcode Scanner Laser With Stand."
        Me.product14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Price13
        '
        Me.Price13.BackColor = System.Drawing.Color.Transparent
        Me.Price13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price13.ForeColor = System.Drawing.Color.Navy
        Me.Price13.Location = New System.Drawing.Point(729, 319)
        Me.Price13.Name = "Price13"
        Me.Price13.Size = New System.Drawing.Size(43, 22)
        Me.Price13.TabIndex = 109
        Me.Price13.Tag = "330"
        Me.Price13.Text = "$330"
        Me.Price13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Qty13
        '
        Me.Qty13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qty13.ForeColor = System.Drawing.Color.Black
        Me.Qty13.Location = New System.Drawing.Point(787, 319)
        Me.Qty13.Name = "Qty13"
        Me.Qty13.Size = New System.Drawing.Size(46, 22)
        Me.Qty13.TabIndex = 21
        Me.Qty13.Tag = "Type in Quantity to Purchase."
        '
        'product13
        '
        Me.product13.BackColor = System.Drawing.Color.Transparent
        Me.product13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.product13.ForeColor = System.Drawing.Color.Navy
        Me.product13.Location = New System.Drawing.Point(452, 319)
        Me.product13.Name = "product13"
        Me.product13.Size = New System.Drawing.Size(252, 22)
        Me.product13.TabIndex = 107
        Me.product13.Text = "Docket Printer Epson TM -T82"
        Me.product13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Price4
        '
        Me.Price4.BackColor = System.Drawing.Color.Transparent
        Me.Price4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price4.ForeColor = System.Drawing.Color.Navy
        Me.Price4.Location = New System.Drawing.Point(729, 225)
        Me.Price4.Name = "Price4"
        Me.Price4.Size = New System.Drawing.Size(43, 22)
        Me.Price4.TabIndex = 106
        Me.Price4.Tag = "380"
        Me.Price4.Text = "$380"
        Me.Price4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Qty4
        '
        Me.Qty4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qty4.ForeColor = System.Drawing.Color.Black
        Me.Qty4.Location = New System.Drawing.Point(787, 225)
        Me.Qty4.Name = "Qty4"
        Me.Qty4.Size = New System.Drawing.Size(46, 22)
        Me.Qty4.TabIndex = 9
        Me.Qty4.Tag = "Type in Quantity to Purchase."
        '
        'product4
        '
        Me.product4.BackColor = System.Drawing.Color.Transparent
        Me.product4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.product4.ForeColor = System.Drawing.Color.Navy
        Me.product4.Location = New System.Drawing.Point(448, 219)
        Me.product4.Name = "product4"
        Me.product4.Size = New System.Drawing.Size(252, 38)
        Me.product4.TabIndex = 104
        Me.product4.Text = "Earlier versions pay full price to Update & Own Outright to latest version"
        Me.product4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.product4.UseMnemonic = False
        '
        'Price6
        '
        Me.Price6.BackColor = System.Drawing.Color.Transparent
        Me.Price6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price6.ForeColor = System.Drawing.Color.Navy
        Me.Price6.Location = New System.Drawing.Point(729, 262)
        Me.Price6.Name = "Price6"
        Me.Price6.Size = New System.Drawing.Size(43, 22)
        Me.Price6.TabIndex = 103
        Me.Price6.Tag = "252"
        Me.Price6.Text = "$252"
        Me.Price6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Qty6
        '
        Me.Qty6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qty6.ForeColor = System.Drawing.Color.Black
        Me.Qty6.Location = New System.Drawing.Point(787, 262)
        Me.Qty6.Name = "Qty6"
        Me.Qty6.Size = New System.Drawing.Size(46, 22)
        Me.Qty6.TabIndex = 20
        Me.Qty6.Tag = "Type in Quantity to Purchase."
        '
        'product6
        '
        Me.product6.BackColor = System.Drawing.Color.Transparent
        Me.product6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.product6.ForeColor = System.Drawing.Color.Navy
        Me.product6.Location = New System.Drawing.Point(449, 262)
        Me.product6.Name = "product6"
        Me.product6.Size = New System.Drawing.Size(252, 22)
        Me.product6.TabIndex = 101
        Me.product6.Text = "Upgrade & Support Renewal  per annum"
        Me.product6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.product6.UseMnemonic = False
        '
        'Price5
        '
        Me.Price5.BackColor = System.Drawing.Color.Transparent
        Me.Price5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price5.ForeColor = System.Drawing.Color.Navy
        Me.Price5.Location = New System.Drawing.Point(729, 194)
        Me.Price5.Name = "Price5"
        Me.Price5.Size = New System.Drawing.Size(43, 22)
        Me.Price5.TabIndex = 100
        Me.Price5.Tag = "300"
        Me.Price5.Text = "$300"
        Me.Price5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Qty5
        '
        Me.Qty5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qty5.ForeColor = System.Drawing.Color.Black
        Me.Qty5.Location = New System.Drawing.Point(787, 194)
        Me.Qty5.Name = "Qty5"
        Me.Qty5.Size = New System.Drawing.Size(46, 22)
        Me.Qty5.TabIndex = 19
        Me.Qty5.Tag = "Type in Quantity to Purchase."
        '
        'product5
        '
        Me.product5.BackColor = System.Drawing.Color.Transparent
        Me.product5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.product5.ForeColor = System.Drawing.Color.Navy
        Me.product5.Location = New System.Drawing.Point(449, 194)
        Me.product5.Name = "product5"
        Me.product5.Size = New System.Drawing.Size(302, 22)
        Me.product5.TabIndex = 98
        Me.product5.Text = "Update ver 26> to latest version & Own Outright."
        Me.product5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.product5.UseMnemonic = False
        '
        'Price12
        '
        Me.Price12.BackColor = System.Drawing.Color.Transparent
        Me.Price12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price12.ForeColor = System.Drawing.Color.Navy
        Me.Price12.Location = New System.Drawing.Point(308, 501)
        Me.Price12.Name = "Price12"
        Me.Price12.Size = New System.Drawing.Size(43, 22)
        Me.Price12.TabIndex = 97
        Me.Price12.Tag = "200"
        Me.Price12.Text = "$200"
        Me.Price12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Qty12
        '
        Me.Qty12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qty12.ForeColor = System.Drawing.Color.Black
        Me.Qty12.Location = New System.Drawing.Point(366, 501)
        Me.Qty12.Name = "Qty12"
        Me.Qty12.Size = New System.Drawing.Size(46, 22)
        Me.Qty12.TabIndex = 15
        Me.Qty12.Tag = "Type in Quantity to Purchase."
        '
        'product12
        '
        Me.product12.BackColor = System.Drawing.Color.Transparent
        Me.product12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.product12.ForeColor = System.Drawing.Color.Navy
        Me.product12.Location = New System.Drawing.Point(41, 501)
        Me.product12.Name = "product12"
        Me.product12.Size = New System.Drawing.Size(252, 22)
        Me.product12.TabIndex = 95
        Me.product12.Text = "MOBILE INVOICING for multiple units"
        Me.product12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Price11
        '
        Me.Price11.BackColor = System.Drawing.Color.Transparent
        Me.Price11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price11.ForeColor = System.Drawing.Color.Navy
        Me.Price11.Location = New System.Drawing.Point(308, 474)
        Me.Price11.Name = "Price11"
        Me.Price11.Size = New System.Drawing.Size(43, 22)
        Me.Price11.TabIndex = 94
        Me.Price11.Tag = "275"
        Me.Price11.Text = "$275"
        Me.Price11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Qty11
        '
        Me.Qty11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qty11.ForeColor = System.Drawing.Color.Black
        Me.Qty11.Location = New System.Drawing.Point(366, 474)
        Me.Qty11.Name = "Qty11"
        Me.Qty11.Size = New System.Drawing.Size(46, 22)
        Me.Qty11.TabIndex = 14
        Me.Qty11.Tag = "Type in Quantity to Purchase."
        '
        'product11
        '
        Me.product11.BackColor = System.Drawing.Color.Transparent
        Me.product11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.product11.ForeColor = System.Drawing.Color.Navy
        Me.product11.Location = New System.Drawing.Point(41, 474)
        Me.product11.Name = "product11"
        Me.product11.Size = New System.Drawing.Size(252, 22)
        Me.product11.TabIndex = 92
        Me.product11.Text = "MOBILE INVOICING for 1 unit licence"
        Me.product11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Price10
        '
        Me.Price10.BackColor = System.Drawing.Color.Transparent
        Me.Price10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price10.ForeColor = System.Drawing.Color.Navy
        Me.Price10.Location = New System.Drawing.Point(308, 447)
        Me.Price10.Name = "Price10"
        Me.Price10.Size = New System.Drawing.Size(43, 22)
        Me.Price10.TabIndex = 91
        Me.Price10.Tag = "200"
        Me.Price10.Text = "$200"
        Me.Price10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Qty10
        '
        Me.Qty10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qty10.ForeColor = System.Drawing.Color.Black
        Me.Qty10.Location = New System.Drawing.Point(366, 447)
        Me.Qty10.Name = "Qty10"
        Me.Qty10.Size = New System.Drawing.Size(46, 22)
        Me.Qty10.TabIndex = 13
        Me.Qty10.Tag = "Type in Quantity to Purchase."
        '
        'product10
        '
        Me.product10.BackColor = System.Drawing.Color.Transparent
        Me.product10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.product10.ForeColor = System.Drawing.Color.Navy
        Me.product10.Location = New System.Drawing.Point(41, 447)
        Me.product10.Name = "product10"
        Me.product10.Size = New System.Drawing.Size(252, 22)
        Me.product10.TabIndex = 89
        Me.product10.Text = "PAYROLL {if your on a support package}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.product10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Price9
        '
        Me.Price9.BackColor = System.Drawing.Color.Transparent
        Me.Price9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price9.ForeColor = System.Drawing.Color.Navy
        Me.Price9.Location = New System.Drawing.Point(308, 420)
        Me.Price9.Name = "Price9"
        Me.Price9.Size = New System.Drawing.Size(43, 22)
        Me.Price9.TabIndex = 88
        Me.Price9.Tag = "275"
        Me.Price9.Text = "$275"
        Me.Price9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Qty9
        '
        Me.Qty9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qty9.ForeColor = System.Drawing.Color.Black
        Me.Qty9.Location = New System.Drawing.Point(366, 420)
        Me.Qty9.Name = "Qty9"
        Me.Qty9.Size = New System.Drawing.Size(46, 22)
        Me.Qty9.TabIndex = 12
        Me.Qty9.Tag = "Type in Quantity to Purchase."
        '
        'product9
        '
        Me.product9.BackColor = System.Drawing.Color.Transparent
        Me.product9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.product9.ForeColor = System.Drawing.Color.Navy
        Me.product9.Location = New System.Drawing.Point(41, 420)
        Me.product9.Name = "product9"
        Me.product9.Size = New System.Drawing.Size(252, 22)
        Me.product9.TabIndex = 86
        Me.product9.Text = "PAYROLL ADD ON "
        Me.product9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Price8
        '
        Me.Price8.BackColor = System.Drawing.Color.Transparent
        Me.Price8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price8.ForeColor = System.Drawing.Color.Navy
        Me.Price8.Location = New System.Drawing.Point(308, 393)
        Me.Price8.Name = "Price8"
        Me.Price8.Size = New System.Drawing.Size(43, 22)
        Me.Price8.TabIndex = 85
        Me.Price8.Tag = "275"
        Me.Price8.Text = "$275"
        Me.Price8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Qty8
        '
        Me.Qty8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qty8.ForeColor = System.Drawing.Color.Black
        Me.Qty8.Location = New System.Drawing.Point(366, 393)
        Me.Qty8.Name = "Qty8"
        Me.Qty8.Size = New System.Drawing.Size(46, 22)
        Me.Qty8.TabIndex = 11
        Me.Qty8.Tag = "Type in Quantity to Purchase."
        '
        'product8
        '
        Me.product8.BackColor = System.Drawing.Color.Transparent
        Me.product8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.product8.ForeColor = System.Drawing.Color.Navy
        Me.product8.Location = New System.Drawing.Point(41, 393)
        Me.product8.Name = "product8"
        Me.product8.Size = New System.Drawing.Size(252, 22)
        Me.product8.TabIndex = 83
        Me.product8.Text = "POINT OF SALE  up to 2 till per module"
        Me.product8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Price7
        '
        Me.Price7.BackColor = System.Drawing.Color.Transparent
        Me.Price7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price7.ForeColor = System.Drawing.Color.Navy
        Me.Price7.Location = New System.Drawing.Point(308, 366)
        Me.Price7.Name = "Price7"
        Me.Price7.Size = New System.Drawing.Size(43, 22)
        Me.Price7.TabIndex = 82
        Me.Price7.Tag = "275"
        Me.Price7.Text = "$275"
        Me.Price7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Qty7
        '
        Me.Qty7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qty7.ForeColor = System.Drawing.Color.Black
        Me.Qty7.Location = New System.Drawing.Point(366, 366)
        Me.Qty7.Name = "Qty7"
        Me.Qty7.Size = New System.Drawing.Size(46, 22)
        Me.Qty7.TabIndex = 10
        Me.Qty7.Tag = "Type in Quantity to Purchase."
        '
        'product7
        '
        Me.product7.BackColor = System.Drawing.Color.Transparent
        Me.product7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.product7.ForeColor = System.Drawing.Color.Navy
        Me.product7.Location = New System.Drawing.Point(41, 366)
        Me.product7.Name = "product7"
        Me.product7.Size = New System.Drawing.Size(252, 22)
        Me.product7.TabIndex = 80
        Me.product7.Text = "NETWORK LICENCE up to 5 machines "
        Me.product7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Price3
        '
        Me.Price3.BackColor = System.Drawing.Color.Transparent
        Me.Price3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price3.ForeColor = System.Drawing.Color.Navy
        Me.Price3.Location = New System.Drawing.Point(308, 300)
        Me.Price3.Name = "Price3"
        Me.Price3.Size = New System.Drawing.Size(43, 22)
        Me.Price3.TabIndex = 79
        Me.Price3.Tag = "550"
        Me.Price3.Text = "$550"
        Me.Price3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Qty3
        '
        Me.Qty3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qty3.ForeColor = System.Drawing.Color.Black
        Me.Qty3.Location = New System.Drawing.Point(366, 300)
        Me.Qty3.Name = "Qty3"
        Me.Qty3.Size = New System.Drawing.Size(46, 22)
        Me.Qty3.TabIndex = 8
        Me.Qty3.Tag = "Type in Quantity to Purchase."
        '
        'product3
        '
        Me.product3.BackColor = System.Drawing.Color.Transparent
        Me.product3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.product3.ForeColor = System.Drawing.Color.Navy
        Me.product3.Location = New System.Drawing.Point(41, 292)
        Me.product3.Name = "product3"
        Me.product3.Size = New System.Drawing.Size(239, 38)
        Me.product3.TabIndex = 77
        Me.product3.Text = "Both own Software outright and get Support and Updates for 12 months"
        Me.product3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Price2
        '
        Me.Price2.BackColor = System.Drawing.Color.Transparent
        Me.Price2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price2.ForeColor = System.Drawing.Color.Navy
        Me.Price2.Location = New System.Drawing.Point(308, 204)
        Me.Price2.Name = "Price2"
        Me.Price2.Size = New System.Drawing.Size(43, 22)
        Me.Price2.TabIndex = 76
        Me.Price2.Tag = "252"
        Me.Price2.Text = "$252"
        Me.Price2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Qty2
        '
        Me.Qty2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qty2.ForeColor = System.Drawing.Color.Black
        Me.Qty2.Location = New System.Drawing.Point(366, 204)
        Me.Qty2.Name = "Qty2"
        Me.Qty2.Size = New System.Drawing.Size(46, 22)
        Me.Qty2.TabIndex = 7
        Me.Qty2.Tag = "Type in Quantity to Purchase."
        '
        'product2
        '
        Me.product2.BackColor = System.Drawing.Color.Transparent
        Me.product2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.product2.ForeColor = System.Drawing.Color.Navy
        Me.product2.Location = New System.Drawing.Point(41, 197)
        Me.product2.Name = "product2"
        Me.product2.Size = New System.Drawing.Size(274, 35)
        Me.product2.TabIndex = 74
        Me.product2.Text = "Software & Support on Plan $21 Per Month paid annually (add on modules not included" & _
    ")."
        Me.product2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.product2.UseMnemonic = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(294, 174)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(112, 19)
        Me.Label12.TabIndex = 73
        Me.Label12.Text = "Price inc.   Qty."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Buxton Sketch", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(27, 169)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(229, 26)
        Me.Label11.TabIndex = 72
        Me.Label11.Text = " Bizz Wizz Main Software"
        '
        'Price1
        '
        Me.Price1.BackColor = System.Drawing.Color.Transparent
        Me.Price1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price1.ForeColor = System.Drawing.Color.Navy
        Me.Price1.Location = New System.Drawing.Point(311, 252)
        Me.Price1.Name = "Price1"
        Me.Price1.Size = New System.Drawing.Size(40, 22)
        Me.Price1.TabIndex = 71
        Me.Price1.Tag = "380"
        Me.Price1.Text = "$380"
        Me.Price1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Qty1
        '
        Me.Qty1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qty1.ForeColor = System.Drawing.Color.Black
        Me.Qty1.Location = New System.Drawing.Point(366, 252)
        Me.Qty1.Name = "Qty1"
        Me.Qty1.Size = New System.Drawing.Size(46, 22)
        Me.Qty1.TabIndex = 6
        Me.Qty1.Tag = "Type in Quantity to Purchase."
        '
        'product1
        '
        Me.product1.BackColor = System.Drawing.Color.Transparent
        Me.product1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.product1.ForeColor = System.Drawing.Color.Navy
        Me.product1.Location = New System.Drawing.Point(41, 252)
        Me.product1.Name = "product1"
        Me.product1.Size = New System.Drawing.Size(295, 22)
        Me.product1.TabIndex = 69
        Me.product1.Text = "Main software owned outright (Latest Version)"
        Me.product1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(302, 528)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 22)
        Me.Label9.TabIndex = 141
        Me.Label9.Tag = ""
        Me.Label9.Text = "$"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(32, 523)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(416, 58)
        Me.Label24.TabIndex = 142
        Me.Label24.Text = "*" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "*  NOTE : IF Paying an Invoice put the number in the [Other] box above.  "
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Buxton Sketch", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(33, 233)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(27, 19)
        Me.Label27.TabIndex = 145
        Me.Label27.Text = "OR"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Buxton Sketch", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(33, 274)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(27, 19)
        Me.Label28.TabIndex = 146
        Me.Label28.Text = "OR"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(171, 346)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(119, 15)
        Me.Label26.TabIndex = 121
        Me.Label26.Text = "1 time purchase ever"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Buxton Sketch", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(30, 340)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(145, 26)
        Me.Label45.TabIndex = 119
        Me.Label45.Text = "Add on Modules"
        '
        'PayPanel
        '
        Me.PayPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PayPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PayPanel.Controls.Add(Me.DDPanel)
        Me.PayPanel.Controls.Add(Me.emlBut)
        Me.PayPanel.Controls.Add(Me.printbut)
        Me.PayPanel.Controls.Add(Me.PrtEmlbut)
        Me.PayPanel.Controls.Add(Me.abortBut)
        Me.PayPanel.Controls.Add(Me.Label14)
        Me.PayPanel.Controls.Add(Me.yearBox)
        Me.PayPanel.Controls.Add(Me.monBox)
        Me.PayPanel.Controls.Add(Me.Label13)
        Me.PayPanel.Controls.Add(Me.PictureBox1)
        Me.PayPanel.Controls.Add(Me.Label10)
        Me.PayPanel.Controls.Add(Me.ccBox4)
        Me.PayPanel.Controls.Add(Me.ccBox3)
        Me.PayPanel.Controls.Add(Me.ccBox2)
        Me.PayPanel.Controls.Add(Me.ccBox1)
        Me.PayPanel.Controls.Add(Me.Label16)
        Me.PayPanel.Controls.Add(Me.Label23)
        Me.PayPanel.Location = New System.Drawing.Point(463, 74)
        Me.PayPanel.Name = "PayPanel"
        Me.PayPanel.Size = New System.Drawing.Size(427, 389)
        Me.PayPanel.TabIndex = 0
        Me.PayPanel.Visible = False
        '
        'DDPanel
        '
        Me.DDPanel.Controls.Add(Me.Label19)
        Me.DDPanel.Controls.Add(Me.receiptbox)
        Me.DDPanel.Controls.Add(Me.Label18)
        Me.DDPanel.Controls.Add(Me.Label17)
        Me.DDPanel.Controls.Add(Me.Label22)
        Me.DDPanel.Controls.Add(Me.dateBox)
        Me.DDPanel.Controls.Add(Me.Label21)
        Me.DDPanel.Location = New System.Drawing.Point(384, 16)
        Me.DDPanel.Name = "DDPanel"
        Me.DDPanel.Size = New System.Drawing.Size(398, 242)
        Me.DDPanel.TabIndex = 0
        Me.DDPanel.Visible = False
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(23, 37)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(373, 130)
        Me.Label19.TabIndex = 140
        Me.Label19.Text = "Please make all Direct Deposits to:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "EXAMPLE HOLDINGS SOFTWARE AC" & _
    "COUNT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "National Austrailia Bank" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "BSB  = 00" & _
    "0 - 000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ACT = 00000 0000"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'receiptbox
        '
        Me.receiptbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.receiptbox.ForeColor = System.Drawing.Color.Black
        Me.receiptbox.Location = New System.Drawing.Point(47, 201)
        Me.receiptbox.Name = "receiptbox"
        Me.receiptbox.Size = New System.Drawing.Size(177, 22)
        Me.receiptbox.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Navy
        Me.Label18.Location = New System.Drawing.Point(62, 176)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(301, 22)
        Me.Label18.TabIndex = 121
        Me.Label18.Text = "Please Enter your receipt Number from the Bank."
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(107, 12)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(222, 24)
        Me.Label17.TabIndex = 120
        Me.Label17.Text = "Direct Deposit Payments"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Navy
        Me.Label22.Location = New System.Drawing.Point(18, 201)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(30, 22)
        Me.Label22.TabIndex = 143
        Me.Label22.Tag = ""
        Me.Label22.Text = "No."
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dateBox
        '
        Me.dateBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateBox.ForeColor = System.Drawing.Color.Black
        Me.dateBox.Location = New System.Drawing.Point(294, 202)
        Me.dateBox.Name = "dateBox"
        Me.dateBox.Size = New System.Drawing.Size(101, 22)
        Me.dateBox.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Navy
        Me.Label21.Location = New System.Drawing.Point(248, 201)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(43, 22)
        Me.Label21.TabIndex = 142
        Me.Label21.Tag = ""
        Me.Label21.Text = "Date"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'emlBut
        '
        Me.emlBut.BackColor = System.Drawing.Color.Transparent
        Me.emlBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.emlBut.FlatAppearance.BorderColor = System.Drawing.Color.CornflowerBlue
        Me.emlBut.FlatAppearance.BorderSize = 0
        Me.emlBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.emlBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.emlBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.emlBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emlBut.ForeColor = System.Drawing.Color.Navy
        Me.emlBut.Image = CType(resources.GetObject("emlBut.Image"), System.Drawing.Image)
        Me.emlBut.Location = New System.Drawing.Point(114, 264)
        Me.emlBut.Name = "emlBut"
        Me.emlBut.Size = New System.Drawing.Size(95, 66)
        Me.emlBut.TabIndex = 156
        Me.emlBut.Tag = "Click to Email order"
        Me.emlBut.Text = "&Email Only"
        Me.emlBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.emlBut.UseCompatibleTextRendering = True
        Me.emlBut.UseVisualStyleBackColor = False
        '
        'printbut
        '
        Me.printbut.BackColor = System.Drawing.Color.Transparent
        Me.printbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.printbut.FlatAppearance.BorderColor = System.Drawing.Color.CornflowerBlue
        Me.printbut.FlatAppearance.BorderSize = 0
        Me.printbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.printbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.printbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printbut.ForeColor = System.Drawing.Color.Navy
        Me.printbut.Image = CType(resources.GetObject("printbut.Image"), System.Drawing.Image)
        Me.printbut.Location = New System.Drawing.Point(314, 264)
        Me.printbut.Name = "printbut"
        Me.printbut.Size = New System.Drawing.Size(95, 66)
        Me.printbut.TabIndex = 154
        Me.printbut.Tag = "Click to Print OR Email From the pop up menu."
        Me.printbut.Text = "&Print Only"
        Me.printbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printbut.UseCompatibleTextRendering = True
        Me.printbut.UseVisualStyleBackColor = False
        '
        'PrtEmlbut
        '
        Me.PrtEmlbut.BackColor = System.Drawing.Color.Transparent
        Me.PrtEmlbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PrtEmlbut.FlatAppearance.BorderColor = System.Drawing.Color.CornflowerBlue
        Me.PrtEmlbut.FlatAppearance.BorderSize = 0
        Me.PrtEmlbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.PrtEmlbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.PrtEmlbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrtEmlbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrtEmlbut.ForeColor = System.Drawing.Color.Navy
        Me.PrtEmlbut.Image = CType(resources.GetObject("PrtEmlbut.Image"), System.Drawing.Image)
        Me.PrtEmlbut.Location = New System.Drawing.Point(214, 264)
        Me.PrtEmlbut.Name = "PrtEmlbut"
        Me.PrtEmlbut.Size = New System.Drawing.Size(95, 66)
        Me.PrtEmlbut.TabIndex = 153
        Me.PrtEmlbut.Tag = "Click to Print and Email"
        Me.PrtEmlbut.Text = "&Both Email and Print"
        Me.PrtEmlbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PrtEmlbut.UseCompatibleTextRendering = True
        Me.PrtEmlbut.UseVisualStyleBackColor = False
        '
        'abortBut
        '
        Me.abortBut.BackColor = System.Drawing.Color.Transparent
        Me.abortBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.abortBut.FlatAppearance.BorderColor = System.Drawing.Color.CornflowerBlue
        Me.abortBut.FlatAppearance.BorderSize = 0
        Me.abortBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.abortBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.abortBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.abortBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abortBut.ForeColor = System.Drawing.Color.Navy
        Me.abortBut.Image = CType(resources.GetObject("abortBut.Image"), System.Drawing.Image)
        Me.abortBut.Location = New System.Drawing.Point(14, 264)
        Me.abortBut.Name = "abortBut"
        Me.abortBut.Size = New System.Drawing.Size(95, 66)
        Me.abortBut.TabIndex = 152
        Me.abortBut.Tag = "Click to Abort Purchase."
        Me.abortBut.Text = "&Abort"
        Me.abortBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.abortBut.UseCompatibleTextRendering = True
        Me.abortBut.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Navy
        Me.Label14.Location = New System.Drawing.Point(166, 185)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(121, 22)
        Me.Label14.TabIndex = 150
        Me.Label14.Text = "Month           Year"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'yearBox
        '
        Me.yearBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yearBox.ForeColor = System.Drawing.Color.Black
        Me.yearBox.Location = New System.Drawing.Point(219, 210)
        Me.yearBox.Name = "yearBox"
        Me.yearBox.Size = New System.Drawing.Size(68, 22)
        Me.yearBox.TabIndex = 5
        '
        'monBox
        '
        Me.monBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.monBox.ForeColor = System.Drawing.Color.Black
        Me.monBox.Location = New System.Drawing.Point(166, 210)
        Me.monBox.Name = "monBox"
        Me.monBox.Size = New System.Drawing.Size(41, 22)
        Me.monBox.TabIndex = 4
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Navy
        Me.Label13.Location = New System.Drawing.Point(49, 209)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(121, 22)
        Me.Label13.TabIndex = 147
        Me.Label13.Text = "Enter Expiry Date"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(135, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(158, 60)
        Me.PictureBox1.TabIndex = 146
        Me.PictureBox1.TabStop = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(45, 123)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(219, 22)
        Me.Label10.TabIndex = 145
        Me.Label10.Text = "Enter your Credit Card Number"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ccBox4
        '
        Me.ccBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ccBox4.ForeColor = System.Drawing.Color.Black
        Me.ccBox4.Location = New System.Drawing.Point(295, 146)
        Me.ccBox4.MaxLength = 4
        Me.ccBox4.Name = "ccBox4"
        Me.ccBox4.Size = New System.Drawing.Size(68, 26)
        Me.ccBox4.TabIndex = 3
        '
        'ccBox3
        '
        Me.ccBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ccBox3.ForeColor = System.Drawing.Color.Black
        Me.ccBox3.Location = New System.Drawing.Point(219, 146)
        Me.ccBox3.MaxLength = 4
        Me.ccBox3.Name = "ccBox3"
        Me.ccBox3.Size = New System.Drawing.Size(68, 26)
        Me.ccBox3.TabIndex = 2
        '
        'ccBox2
        '
        Me.ccBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ccBox2.ForeColor = System.Drawing.Color.Black
        Me.ccBox2.Location = New System.Drawing.Point(143, 146)
        Me.ccBox2.MaxLength = 4
        Me.ccBox2.Name = "ccBox2"
        Me.ccBox2.Size = New System.Drawing.Size(68, 26)
        Me.ccBox2.TabIndex = 1
        '
        'ccBox1
        '
        Me.ccBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ccBox1.ForeColor = System.Drawing.Color.Black
        Me.ccBox1.Location = New System.Drawing.Point(66, 146)
        Me.ccBox1.MaxLength = 4
        Me.ccBox1.Name = "ccBox1"
        Me.ccBox1.Size = New System.Drawing.Size(68, 26)
        Me.ccBox1.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label16.Location = New System.Drawing.Point(-1, 83)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(428, 52)
        Me.Label16.TabIndex = 151
        Me.Label16.Text = "NOTE: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Credit Card Number will be encrypted before sending! "
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Crimson
        Me.Label23.Location = New System.Drawing.Point(20, 335)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(395, 52)
        Me.Label23.TabIndex = 157
        Me.Label23.Text = "NOTE:   Email will work even if not set up. Bizz Wizz will auto set" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                 if email fails to send.  J" & _
    "ust press send again to resend. "
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TopPanel
        '
        Me.TopPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TopPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.TopPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TopPanel.Controls.Add(Me.Panel2)
        Me.TopPanel.Controls.Add(Me.Label7)
        Me.TopPanel.Controls.Add(Me.topbutpanel)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(854, 56)
        Me.TopPanel.TabIndex = 12
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel2.Location = New System.Drawing.Point(6, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(82, 72)
        Me.Panel2.TabIndex = 60
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Buxton Sketch", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Indigo
        Me.Label7.Location = New System.Drawing.Point(238, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(348, 28)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Bizz Wizz Purchase Form "
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.LightGray
        Me.topbutpanel.Controls.Add(Me.HelpBut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Location = New System.Drawing.Point(790, 14)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(56, 28)
        Me.topbutpanel.TabIndex = 57
        '
        'HelpBut
        '
        Me.HelpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HelpBut.BackgroundImage = CType(resources.GetObject("HelpBut.BackgroundImage"), System.Drawing.Image)
        Me.HelpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HelpBut.Cursor = System.Windows.Forms.Cursors.Help
        Me.HelpBut.Dock = System.Windows.Forms.DockStyle.Left
        Me.HelpBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.HelpBut.FlatAppearance.BorderSize = 0
        Me.HelpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.HelpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HelpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HelpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpBut.ForeColor = System.Drawing.Color.White
        Me.HelpBut.Location = New System.Drawing.Point(0, 0)
        Me.HelpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.HelpBut.Name = "HelpBut"
        Me.HelpBut.Size = New System.Drawing.Size(28, 28)
        Me.HelpBut.TabIndex = 21
        Me.HelpBut.TabStop = False
        Me.HelpBut.Tag = "Click to Show the Bizz Wizz Help Pages ."
        Me.HelpBut.UseVisualStyleBackColor = False
        '
        'texitbut
        '
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = CType(resources.GetObject("texitbut.BackgroundImage"), System.Drawing.Image)
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.Dock = System.Windows.Forms.DockStyle.Right
        Me.texitbut.FlatAppearance.BorderColor = System.Drawing.Color.White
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
        Me.texitbut.TabIndex = 19
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to Close the Bizz Wizz Unlock."
        Me.texitbut.Text = "      X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel3.BackgroundImage = My.Resources.Resources.butbarB3
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.HelpBox)
        Me.Panel3.Controls.Add(Me.snbox)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.verLabel)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 623)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(854, 34)
        Me.Panel3.TabIndex = 13
        '
        'HelpBox
        '
        Me.HelpBox.BackColor = System.Drawing.Color.Transparent
        Me.HelpBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HelpBox.Location = New System.Drawing.Point(13, 9)
        Me.HelpBox.Name = "HelpBox"
        Me.HelpBox.Size = New System.Drawing.Size(375, 18)
        Me.HelpBox.TabIndex = 0
        Me.HelpBox.Text = " "
        Me.HelpBox.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'snbox
        '
        Me.snbox.BackColor = System.Drawing.Color.Transparent
        Me.snbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.snbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.snbox.Location = New System.Drawing.Point(487, 7)
        Me.snbox.Name = "snbox"
        Me.snbox.Size = New System.Drawing.Size(214, 22)
        Me.snbox.TabIndex = 1
        Me.snbox.Text = "S/N ="
        Me.snbox.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Indigo
        Me.Label1.Location = New System.Drawing.Point(398, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 16)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Serial Number "
        '
        'verLabel
        '
        Me.verLabel.BackColor = System.Drawing.Color.Transparent
        Me.verLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.verLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.verLabel.Location = New System.Drawing.Point(766, 7)
        Me.verLabel.Name = "verLabel"
        Me.verLabel.Size = New System.Drawing.Size(84, 22)
        Me.verLabel.TabIndex = 8
        Me.verLabel.Text = "00.00.0"
        Me.verLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Indigo
        Me.Label20.Location = New System.Drawing.Point(713, 11)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(56, 16)
        Me.Label20.TabIndex = 59
        Me.Label20.Text = " Version "
        '
        'orderForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(854, 657)
        Me.ControlBox = False
        Me.Controls.Add(Me.PayPanel)
        Me.Controls.Add(Me.purchasePanel)
        Me.Controls.Add(Me.TopPanel)
        Me.Controls.Add(Me.Panel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(870, 696)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(870, 696)
        Me.Name = "orderForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "orderForm"
        Me.purchasePanel.ResumeLayout(False)
        Me.purchasePanel.PerformLayout()
        Me.PayPanel.ResumeLayout(False)
        Me.PayPanel.PerformLayout()
        Me.DDPanel.ResumeLayout(False)
        Me.DDPanel.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopPanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
