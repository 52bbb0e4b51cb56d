Partial Class inputform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(inputform))
        Me.namebox = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.catnamelabel = New System.Windows.Forms.Label
        Me.catnumlabel = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.desbox = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.invbox = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.ordbox = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.invdaybox = New System.Windows.Forms.TextBox
        Me.banklabel = New System.Windows.Forms.Label
        Me.bankbox = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cqhbox = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.amtbox = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.taxbox = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.personbox = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.invyearbox = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.daybox = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.MonthBox = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.YearBox = New System.Windows.Forms.TextBox
        Me.personlabel = New System.Windows.Forms.Label
        Me.TaxLabel = New System.Windows.Forms.Label
        Me.lastlabel = New System.Windows.Forms.Label
        Me.mainpanel = New System.Windows.Forms.Panel
        Me.pZeroBut = New System.Windows.Forms.Button
        Me.tZeroBut = New System.Windows.Forms.Button
        Me.pCalcBut = New System.Windows.Forms.Button
        Me.tCalcBut = New System.Windows.Forms.Button
        Me.termsLabel = New System.Windows.Forms.Label
        Me.TermsBox = New System.Windows.Forms.TextBox
        Me.accrualLabel = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.payoneBut = New System.Windows.Forms.Button
        Me.notePanel = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.PartPayLabel = New System.Windows.Forms.Label
        Me.invmonthbox = New System.Windows.Forms.TextBox
        Me.Paybut = New System.Windows.Forms.Button
        Me.morebut = New System.Windows.Forms.Button
        Me.repeatBox = New System.Windows.Forms.TextBox
        Me.autoddCk = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.banklist = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.okbut = New System.Windows.Forms.Button
        Me.exitinbut = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.chHelpbox = New System.Windows.Forms.Label
        Me.catbut = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CopyBox = New System.Windows.Forms.TextBox
        Me.printCk = New System.Windows.Forms.CheckBox
        Me.setupbut = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.abaPanel = New System.Windows.Forms.Panel
        Me.refBox = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.bsbNoBox = New System.Windows.Forms.TextBox
        Me.acctBox = New System.Windows.Forms.TextBox
        Me.AcctLabel = New System.Windows.Forms.Label
        Me.bsbNoLabel = New System.Windows.Forms.Label
        Me.ABAck = New System.Windows.Forms.CheckBox
        Me.bsbnameBox = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.CardPanel = New System.Windows.Forms.Panel
        Me.cardck = New System.Windows.Forms.CheckBox
        Me.topPanel = New System.Windows.Forms.Panel
        Me.topbutpanel = New System.Windows.Forms.Panel
        Me.helpBut = New System.Windows.Forms.Button
        Me.tmaxbut = New System.Windows.Forms.Button
        Me.texitbut = New System.Windows.Forms.Button
        Me.Tminbut = New System.Windows.Forms.Button
        Me.topLabel = New System.Windows.Forms.Label
        Me.botPanel = New System.Windows.Forms.Panel
        Me.helpbox = New System.Windows.Forms.Label
        Me.mainpanel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.notePanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.abaPanel.SuspendLayout()
        Me.CardPanel.SuspendLayout()
        Me.topPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.botPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'namebox
        '
        Me.namebox.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.namebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.namebox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.namebox.Location = New System.Drawing.Point(133, 55)
        Me.namebox.MaxLength = 30
        Me.namebox.Name = "namebox"
        Me.namebox.Size = New System.Drawing.Size(352, 22)
        Me.namebox.TabIndex = 19
        Me.namebox.Tag = "Supplier name or  details"
        Me.namebox.Text = " "
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(13, 55)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Size = New System.Drawing.Size(115, 22)
        Me.Label1.TabIndex = 2
        Me.Label1.Tag = "Name or details of this transaction"
        Me.Label1.Text = "Name or Detail"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(13, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(472, 39)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = " Category "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'catnamelabel
        '
        Me.catnamelabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.catnamelabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.catnamelabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catnamelabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.catnamelabel.Location = New System.Drawing.Point(135, 18)
        Me.catnamelabel.Name = "catnamelabel"
        Me.catnamelabel.Size = New System.Drawing.Size(344, 23)
        Me.catnamelabel.TabIndex = 18
        Me.catnamelabel.Tag = "Category name and BAS codes for this transaction   "
        Me.catnamelabel.Text = " "
        Me.catnamelabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'catnumlabel
        '
        Me.catnumlabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.catnumlabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.catnumlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catnumlabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.catnumlabel.Location = New System.Drawing.Point(90, 18)
        Me.catnumlabel.Name = "catnumlabel"
        Me.catnumlabel.Size = New System.Drawing.Size(39, 23)
        Me.catnumlabel.TabIndex = 17
        Me.catnumlabel.Tag = "Category number"
        Me.catnumlabel.Text = " "
        Me.catnumlabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(13, 83)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Size = New System.Drawing.Size(115, 22)
        Me.Label7.TabIndex = 11
        Me.Label7.Tag = "Description of transaction"
        Me.Label7.Text = "Description"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'desbox
        '
        Me.desbox.BackColor = System.Drawing.Color.White
        Me.desbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.desbox.Location = New System.Drawing.Point(133, 83)
        Me.desbox.MaxLength = 30
        Me.desbox.Name = "desbox"
        Me.desbox.Size = New System.Drawing.Size(352, 22)
        Me.desbox.TabIndex = 0
        Me.desbox.Tag = "Description of the transaction in 25 letters"
        Me.desbox.Text = " "
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(13, 139)
        Me.Label8.Margin = New System.Windows.Forms.Padding(3)
        Me.Label8.Name = "Label8"
        Me.Label8.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.Label8.Size = New System.Drawing.Size(115, 22)
        Me.Label8.TabIndex = 13
        Me.Label8.Tag = "Invoice number"
        Me.Label8.Text = "Invoice Number"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'invbox
        '
        Me.invbox.BackColor = System.Drawing.Color.White
        Me.invbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invbox.Location = New System.Drawing.Point(133, 139)
        Me.invbox.MaxLength = 12
        Me.invbox.Name = "invbox"
        Me.invbox.Size = New System.Drawing.Size(92, 22)
        Me.invbox.TabIndex = 4
        Me.invbox.Tag = "Invoice number of Bill"
        Me.invbox.Text = " "
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(13, 167)
        Me.Label9.Margin = New System.Windows.Forms.Padding(3)
        Me.Label9.Name = "Label9"
        Me.Label9.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Size = New System.Drawing.Size(115, 22)
        Me.Label9.TabIndex = 15
        Me.Label9.Tag = "Order number"
        Me.Label9.Text = "Order Number"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ordbox
        '
        Me.ordbox.BackColor = System.Drawing.Color.White
        Me.ordbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ordbox.Location = New System.Drawing.Point(133, 167)
        Me.ordbox.MaxLength = 12
        Me.ordbox.Name = "ordbox"
        Me.ordbox.Size = New System.Drawing.Size(92, 22)
        Me.ordbox.TabIndex = 5
        Me.ordbox.Tag = "Order number if required"
        Me.ordbox.Text = " "
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(262, 111)
        Me.Label10.Margin = New System.Windows.Forms.Padding(3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 22)
        Me.Label10.TabIndex = 17
        Me.Label10.Tag = "Month"
        Me.Label10.Text = " Month"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'invdaybox
        '
        Me.invdaybox.BackColor = System.Drawing.Color.White
        Me.invdaybox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invdaybox.Location = New System.Drawing.Point(133, 111)
        Me.invdaybox.MaxLength = 2
        Me.invdaybox.Name = "invdaybox"
        Me.invdaybox.Size = New System.Drawing.Size(39, 22)
        Me.invdaybox.TabIndex = 1
        Me.invdaybox.Tag = "This is the day of the month the Bill was received. "
        Me.invdaybox.Text = "00"
        Me.invdaybox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'banklabel
        '
        Me.banklabel.BackColor = System.Drawing.Color.Transparent
        Me.banklabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.banklabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.banklabel.Location = New System.Drawing.Point(13, 363)
        Me.banklabel.Margin = New System.Windows.Forms.Padding(3)
        Me.banklabel.Name = "banklabel"
        Me.banklabel.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.banklabel.Size = New System.Drawing.Size(115, 22)
        Me.banklabel.TabIndex = 19
        Me.banklabel.Tag = "Bank account number"
        Me.banklabel.Text = "Bank Account"
        Me.banklabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bankbox
        '
        Me.bankbox.BackColor = System.Drawing.Color.White
        Me.bankbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bankbox.Location = New System.Drawing.Point(133, 363)
        Me.bankbox.MaxLength = 4
        Me.bankbox.Name = "bankbox"
        Me.bankbox.Size = New System.Drawing.Size(31, 22)
        Me.bankbox.TabIndex = 12
        Me.bankbox.Tag = "Bank number must be between 1 and 40"
        Me.bankbox.Text = " "
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(13, 391)
        Me.Label12.Margin = New System.Windows.Forms.Padding(3)
        Me.Label12.Name = "Label12"
        Me.Label12.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label12.Size = New System.Drawing.Size(115, 22)
        Me.Label12.TabIndex = 21
        Me.Label12.Tag = "Cheque number"
        Me.Label12.Text = "Cheque Number"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cqhbox
        '
        Me.cqhbox.BackColor = System.Drawing.Color.White
        Me.cqhbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cqhbox.Location = New System.Drawing.Point(133, 391)
        Me.cqhbox.MaxLength = 10
        Me.cqhbox.Name = "cqhbox"
        Me.cqhbox.Size = New System.Drawing.Size(92, 22)
        Me.cqhbox.TabIndex = 13
        Me.cqhbox.Tag = "Cheque number of the transaction"
        Me.cqhbox.Text = " "
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(13, 195)
        Me.Label13.Margin = New System.Windows.Forms.Padding(3)
        Me.Label13.Name = "Label13"
        Me.Label13.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Size = New System.Drawing.Size(115, 22)
        Me.Label13.TabIndex = 23
        Me.Label13.Tag = "Full amount"
        Me.Label13.Text = "Full Amount  $"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'amtbox
        '
        Me.amtbox.BackColor = System.Drawing.Color.White
        Me.amtbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.amtbox.Location = New System.Drawing.Point(133, 195)
        Me.amtbox.MaxLength = 12
        Me.amtbox.Name = "amtbox"
        Me.amtbox.Size = New System.Drawing.Size(92, 22)
        Me.amtbox.TabIndex = 6
        Me.amtbox.Tag = "The full transaction amount.  Do not type in dollar signs."
        Me.amtbox.Text = " "
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(13, 223)
        Me.Label14.Margin = New System.Windows.Forms.Padding(3)
        Me.Label14.Name = "Label14"
        Me.Label14.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label14.Size = New System.Drawing.Size(115, 22)
        Me.Label14.TabIndex = 25
        Me.Label14.Tag = "Tax Amount"
        Me.Label14.Text = "Tax Amount $"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'taxbox
        '
        Me.taxbox.BackColor = System.Drawing.Color.White
        Me.taxbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taxbox.Location = New System.Drawing.Point(133, 223)
        Me.taxbox.MaxLength = 10
        Me.taxbox.Name = "taxbox"
        Me.taxbox.Size = New System.Drawing.Size(92, 22)
        Me.taxbox.TabIndex = 7
        Me.taxbox.Tag = "The Tax Amount.  Do not type dollar signs."
        Me.taxbox.Text = " "
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(13, 251)
        Me.Label15.Margin = New System.Windows.Forms.Padding(3)
        Me.Label15.Name = "Label15"
        Me.Label15.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Size = New System.Drawing.Size(115, 22)
        Me.Label15.TabIndex = 27
        Me.Label15.Tag = "Personal amount"
        Me.Label15.Text = "Personal Amt. $"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'personbox
        '
        Me.personbox.BackColor = System.Drawing.Color.White
        Me.personbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.personbox.Location = New System.Drawing.Point(133, 251)
        Me.personbox.MaxLength = 12
        Me.personbox.Name = "personbox"
        Me.personbox.Size = New System.Drawing.Size(92, 22)
        Me.personbox.TabIndex = 8
        Me.personbox.Tag = "The amount that is a non-claimable business expense"
        Me.personbox.Text = " "
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(13, 111)
        Me.Label17.Name = "Label17"
        Me.Label17.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label17.Size = New System.Drawing.Size(115, 22)
        Me.Label17.TabIndex = 31
        Me.Label17.Tag = "Invoice creation date"
        Me.Label17.Text = "Invoice Date"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'invyearbox
        '
        Me.invyearbox.BackColor = System.Drawing.Color.White
        Me.invyearbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invyearbox.Location = New System.Drawing.Point(326, 111)
        Me.invyearbox.MaxLength = 4
        Me.invyearbox.Name = "invyearbox"
        Me.invyearbox.Size = New System.Drawing.Size(63, 22)
        Me.invyearbox.TabIndex = 3
        Me.invyearbox.Tag = "This is the Year the Bill was received. "
        Me.invyearbox.Text = "0000 "
        Me.invyearbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(13, 419)
        Me.Label18.Margin = New System.Windows.Forms.Padding(3)
        Me.Label18.Name = "Label18"
        Me.Label18.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Size = New System.Drawing.Size(115, 22)
        Me.Label18.TabIndex = 33
        Me.Label18.Tag = "Paid on Day"
        Me.Label18.Text = "Paid on Day"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'daybox
        '
        Me.daybox.BackColor = System.Drawing.Color.White
        Me.daybox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.daybox.Location = New System.Drawing.Point(133, 419)
        Me.daybox.MaxLength = 2
        Me.daybox.Name = "daybox"
        Me.daybox.Size = New System.Drawing.Size(32, 22)
        Me.daybox.TabIndex = 15
        Me.daybox.Tag = "Day the Bill was paid.  MUST BE ENTERED."
        Me.daybox.Text = " "
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(13, 447)
        Me.Label19.Margin = New System.Windows.Forms.Padding(3)
        Me.Label19.Name = "Label19"
        Me.Label19.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label19.Size = New System.Drawing.Size(115, 22)
        Me.Label19.TabIndex = 35
        Me.Label19.Tag = "Paid in Month "
        Me.Label19.Text = "Paid in Month "
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MonthBox
        '
        Me.MonthBox.BackColor = System.Drawing.Color.White
        Me.MonthBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MonthBox.Location = New System.Drawing.Point(133, 447)
        Me.MonthBox.MaxLength = 2
        Me.MonthBox.Name = "MonthBox"
        Me.MonthBox.Size = New System.Drawing.Size(32, 22)
        Me.MonthBox.TabIndex = 16
        Me.MonthBox.Tag = "Month the Bill was paid.   MUST BE ENTERED.."
        Me.MonthBox.Text = " "
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(13, 475)
        Me.Label20.Margin = New System.Windows.Forms.Padding(3)
        Me.Label20.Name = "Label20"
        Me.Label20.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label20.Size = New System.Drawing.Size(115, 22)
        Me.Label20.TabIndex = 37
        Me.Label20.Tag = "Paid in Year YYYY"
        Me.Label20.Text = "Paid in Year "
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'YearBox
        '
        Me.YearBox.BackColor = System.Drawing.Color.White
        Me.YearBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YearBox.Location = New System.Drawing.Point(133, 475)
        Me.YearBox.MaxLength = 4
        Me.YearBox.Name = "YearBox"
        Me.YearBox.Size = New System.Drawing.Size(62, 22)
        Me.YearBox.TabIndex = 17
        Me.YearBox.Tag = "Year the Bill was paid.   MUST BE ENTERED."
        Me.YearBox.Text = " "
        '
        'personlabel
        '
        Me.personlabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.personlabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.personlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.personlabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.personlabel.Location = New System.Drawing.Point(309, 251)
        Me.personlabel.Name = "personlabel"
        Me.personlabel.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.personlabel.Size = New System.Drawing.Size(176, 22)
        Me.personlabel.TabIndex = 48
        Me.personlabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TaxLabel
        '
        Me.TaxLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.TaxLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TaxLabel.Location = New System.Drawing.Point(309, 223)
        Me.TaxLabel.Name = "TaxLabel"
        Me.TaxLabel.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.TaxLabel.Size = New System.Drawing.Size(176, 22)
        Me.TaxLabel.TabIndex = 49
        Me.TaxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lastlabel
        '
        Me.lastlabel.BackColor = System.Drawing.Color.Transparent
        Me.lastlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastlabel.ForeColor = System.Drawing.Color.Green
        Me.lastlabel.Location = New System.Drawing.Point(13, 0)
        Me.lastlabel.Name = "lastlabel"
        Me.lastlabel.Size = New System.Drawing.Size(601, 23)
        Me.lastlabel.TabIndex = 0
        Me.lastlabel.Text = "DO BELOW IF PAYING NOW!  Sends Transaction to LEDGER."
        Me.lastlabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mainpanel
        '
        Me.mainpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.mainpanel.BackgroundImage = CType(resources.GetObject("mainpanel.BackgroundImage"), System.Drawing.Image)
        Me.mainpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mainpanel.Controls.Add(Me.pZeroBut)
        Me.mainpanel.Controls.Add(Me.tZeroBut)
        Me.mainpanel.Controls.Add(Me.pCalcBut)
        Me.mainpanel.Controls.Add(Me.tCalcBut)
        Me.mainpanel.Controls.Add(Me.termsLabel)
        Me.mainpanel.Controls.Add(Me.TermsBox)
        Me.mainpanel.Controls.Add(Me.accrualLabel)
        Me.mainpanel.Controls.Add(Me.Panel2)
        Me.mainpanel.Controls.Add(Me.payoneBut)
        Me.mainpanel.Controls.Add(Me.notePanel)
        Me.mainpanel.Controls.Add(Me.PartPayLabel)
        Me.mainpanel.Controls.Add(Me.invmonthbox)
        Me.mainpanel.Controls.Add(Me.Paybut)
        Me.mainpanel.Controls.Add(Me.morebut)
        Me.mainpanel.Controls.Add(Me.repeatBox)
        Me.mainpanel.Controls.Add(Me.autoddCk)
        Me.mainpanel.Controls.Add(Me.invdaybox)
        Me.mainpanel.Controls.Add(Me.Label5)
        Me.mainpanel.Controls.Add(Me.banklist)
        Me.mainpanel.Controls.Add(Me.invyearbox)
        Me.mainpanel.Controls.Add(Me.Label2)
        Me.mainpanel.Controls.Add(Me.Label24)
        Me.mainpanel.Controls.Add(Me.TaxLabel)
        Me.mainpanel.Controls.Add(Me.personlabel)
        Me.mainpanel.Controls.Add(Me.okbut)
        Me.mainpanel.Controls.Add(Me.Label20)
        Me.mainpanel.Controls.Add(Me.YearBox)
        Me.mainpanel.Controls.Add(Me.Label19)
        Me.mainpanel.Controls.Add(Me.MonthBox)
        Me.mainpanel.Controls.Add(Me.Label18)
        Me.mainpanel.Controls.Add(Me.daybox)
        Me.mainpanel.Controls.Add(Me.Label15)
        Me.mainpanel.Controls.Add(Me.personbox)
        Me.mainpanel.Controls.Add(Me.Label14)
        Me.mainpanel.Controls.Add(Me.taxbox)
        Me.mainpanel.Controls.Add(Me.Label13)
        Me.mainpanel.Controls.Add(Me.amtbox)
        Me.mainpanel.Controls.Add(Me.Label12)
        Me.mainpanel.Controls.Add(Me.cqhbox)
        Me.mainpanel.Controls.Add(Me.banklabel)
        Me.mainpanel.Controls.Add(Me.bankbox)
        Me.mainpanel.Controls.Add(Me.Label10)
        Me.mainpanel.Controls.Add(Me.Label9)
        Me.mainpanel.Controls.Add(Me.ordbox)
        Me.mainpanel.Controls.Add(Me.Label8)
        Me.mainpanel.Controls.Add(Me.invbox)
        Me.mainpanel.Controls.Add(Me.Label7)
        Me.mainpanel.Controls.Add(Me.desbox)
        Me.mainpanel.Controls.Add(Me.catnumlabel)
        Me.mainpanel.Controls.Add(Me.catnamelabel)
        Me.mainpanel.Controls.Add(Me.Label4)
        Me.mainpanel.Controls.Add(Me.Label1)
        Me.mainpanel.Controls.Add(Me.namebox)
        Me.mainpanel.Controls.Add(Me.exitinbut)
        Me.mainpanel.Controls.Add(Me.Label17)
        Me.mainpanel.Controls.Add(Me.Label6)
        Me.mainpanel.Controls.Add(Me.Label3)
        Me.mainpanel.Controls.Add(Me.chHelpbox)
        Me.mainpanel.Controls.Add(Me.catbut)
        Me.mainpanel.Controls.Add(Me.Panel1)
        Me.mainpanel.Controls.Add(Me.abaPanel)
        Me.mainpanel.Controls.Add(Me.CardPanel)
        Me.mainpanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mainpanel.Location = New System.Drawing.Point(0, 42)
        Me.mainpanel.Name = "mainpanel"
        Me.mainpanel.Size = New System.Drawing.Size(629, 528)
        Me.mainpanel.TabIndex = 0
        '
        'pZeroBut
        '
        Me.pZeroBut.Location = New System.Drawing.Point(267, 251)
        Me.pZeroBut.Name = "pZeroBut"
        Me.pZeroBut.Size = New System.Drawing.Size(39, 24)
        Me.pZeroBut.TabIndex = 83
        Me.pZeroBut.Tag = "Sets Personal to Zero."
        Me.pZeroBut.Text = "Zero"
        Me.pZeroBut.UseVisualStyleBackColor = True
        '
        'tZeroBut
        '
        Me.tZeroBut.Location = New System.Drawing.Point(267, 221)
        Me.tZeroBut.Name = "tZeroBut"
        Me.tZeroBut.Size = New System.Drawing.Size(39, 24)
        Me.tZeroBut.TabIndex = 82
        Me.tZeroBut.Tag = "Sets Tax to Zero."
        Me.tZeroBut.Text = "Zero"
        Me.tZeroBut.UseVisualStyleBackColor = True
        '
        'pCalcBut
        '
        Me.pCalcBut.Location = New System.Drawing.Point(228, 251)
        Me.pCalcBut.Name = "pCalcBut"
        Me.pCalcBut.Size = New System.Drawing.Size(39, 24)
        Me.pCalcBut.TabIndex = 81
        Me.pCalcBut.Tag = "Calculates Personal as per the default rate."
        Me.pCalcBut.Text = "Calc"
        Me.pCalcBut.UseVisualStyleBackColor = True
        '
        'tCalcBut
        '
        Me.tCalcBut.Location = New System.Drawing.Point(228, 221)
        Me.tCalcBut.Name = "tCalcBut"
        Me.tCalcBut.Size = New System.Drawing.Size(39, 24)
        Me.tCalcBut.TabIndex = 80
        Me.tCalcBut.Tag = "Calculates Tax as per the default rate."
        Me.tCalcBut.Text = "Calc"
        Me.tCalcBut.UseVisualStyleBackColor = True
        '
        'termsLabel
        '
        Me.termsLabel.BackColor = System.Drawing.Color.Transparent
        Me.termsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.termsLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.termsLabel.Location = New System.Drawing.Point(12, 279)
        Me.termsLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.termsLabel.Name = "termsLabel"
        Me.termsLabel.Size = New System.Drawing.Size(159, 22)
        Me.termsLabel.TabIndex = 79
        Me.termsLabel.Tag = "Terms to pay bill in days"
        Me.termsLabel.Text = "Terms to Pay Days"
        Me.termsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TermsBox
        '
        Me.TermsBox.BackColor = System.Drawing.Color.White
        Me.TermsBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TermsBox.Location = New System.Drawing.Point(173, 279)
        Me.TermsBox.MaxLength = 3
        Me.TermsBox.Name = "TermsBox"
        Me.TermsBox.Size = New System.Drawing.Size(50, 22)
        Me.TermsBox.TabIndex = 9
        Me.TermsBox.Tag = "Terms to pay bill in days"
        Me.TermsBox.Text = " "
        '
        'accrualLabel
        '
        Me.accrualLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.accrualLabel.ForeColor = System.Drawing.Color.Yellow
        Me.accrualLabel.Location = New System.Drawing.Point(514, 382)
        Me.accrualLabel.Name = "accrualLabel"
        Me.accrualLabel.Size = New System.Drawing.Size(93, 31)
        Me.accrualLabel.TabIndex = 75
        Me.accrualLabel.Tag = "Disabled With Accrual BAS as each Invoice must be sent to the ledger with its Cre" & _
            "ation date."
        Me.accrualLabel.Text = "Disabled With Accrual BAS"
        Me.accrualLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.accrualLabel.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.lastlabel)
        Me.Panel2.Location = New System.Drawing.Point(1, 307)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(628, 26)
        Me.Panel2.TabIndex = 74
        '
        'payoneBut
        '
        Me.payoneBut.BackColor = System.Drawing.Color.Transparent
        Me.payoneBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.payoneBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.payoneBut.FlatAppearance.BorderSize = 0
        Me.payoneBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.payoneBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.payoneBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.payoneBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.payoneBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.payoneBut.Image = CType(resources.GetObject("payoneBut.Image"), System.Drawing.Image)
        Me.payoneBut.Location = New System.Drawing.Point(507, 360)
        Me.payoneBut.Name = "payoneBut"
        Me.payoneBut.Size = New System.Drawing.Size(108, 70)
        Me.payoneBut.TabIndex = 19
        Me.payoneBut.Tag = "Click to pay this transaction to the bookkeeping ledger. "
        Me.payoneBut.Text = "Pay as One" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "To &Ledger "
        Me.payoneBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.payoneBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.payoneBut.UseVisualStyleBackColor = False
        '
        'notePanel
        '
        Me.notePanel.BackColor = System.Drawing.Color.LawnGreen
        Me.notePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.notePanel.Controls.Add(Me.Label16)
        Me.notePanel.Location = New System.Drawing.Point(621, 106)
        Me.notePanel.Name = "notePanel"
        Me.notePanel.Size = New System.Drawing.Size(312, 100)
        Me.notePanel.TabIndex = 73
        Me.notePanel.Visible = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Image = CType(resources.GetObject("Label16.Image"), System.Drawing.Image)
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(58, 33)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(219, 33)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Sending Email"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PartPayLabel
        '
        Me.PartPayLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.PartPayLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PartPayLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartPayLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PartPayLabel.Location = New System.Drawing.Point(231, 195)
        Me.PartPayLabel.Name = "PartPayLabel"
        Me.PartPayLabel.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.PartPayLabel.Size = New System.Drawing.Size(254, 22)
        Me.PartPayLabel.TabIndex = 72
        Me.PartPayLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'invmonthbox
        '
        Me.invmonthbox.BackColor = System.Drawing.Color.White
        Me.invmonthbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invmonthbox.Location = New System.Drawing.Point(222, 111)
        Me.invmonthbox.MaxLength = 2
        Me.invmonthbox.Name = "invmonthbox"
        Me.invmonthbox.Size = New System.Drawing.Size(39, 22)
        Me.invmonthbox.TabIndex = 2
        Me.invmonthbox.Tag = "This is the month the Bill was received. "
        Me.invmonthbox.Text = "00 "
        Me.invmonthbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Paybut
        '
        Me.Paybut.BackColor = System.Drawing.Color.Transparent
        Me.Paybut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Paybut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.Paybut.FlatAppearance.BorderSize = 0
        Me.Paybut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.Paybut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Paybut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Paybut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Paybut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Paybut.Image = CType(resources.GetObject("Paybut.Image"), System.Drawing.Image)
        Me.Paybut.Location = New System.Drawing.Point(507, 438)
        Me.Paybut.Name = "Paybut"
        Me.Paybut.Size = New System.Drawing.Size(108, 70)
        Me.Paybut.TabIndex = 18
        Me.Paybut.Tag = "Click to pay this transaction to the bookkeeping ledger. "
        Me.Paybut.Text = "&Pay as Multiple" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "To Ledger "
        Me.Paybut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Paybut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Paybut.UseVisualStyleBackColor = False
        '
        'morebut
        '
        Me.morebut.BackColor = System.Drawing.Color.Transparent
        Me.morebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.morebut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.morebut.FlatAppearance.BorderSize = 0
        Me.morebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.morebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.morebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.morebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.morebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.morebut.Image = CType(resources.GetObject("morebut.Image"), System.Drawing.Image)
        Me.morebut.Location = New System.Drawing.Point(507, 159)
        Me.morebut.Name = "morebut"
        Me.morebut.Size = New System.Drawing.Size(108, 62)
        Me.morebut.TabIndex = 10
        Me.morebut.Tag = "Click if you need to add more transactions for this supplier."
        Me.morebut.Text = "Ok && &More For This Creditor"
        Me.morebut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.morebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.morebut.UseVisualStyleBackColor = False
        '
        'repeatBox
        '
        Me.repeatBox.BackColor = System.Drawing.Color.White
        Me.repeatBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.repeatBox.Location = New System.Drawing.Point(392, 141)
        Me.repeatBox.MaxLength = 4
        Me.repeatBox.Name = "repeatBox"
        Me.repeatBox.Size = New System.Drawing.Size(39, 22)
        Me.repeatBox.TabIndex = 20
        Me.repeatBox.Tag = "Valid Numbers are 7,14,21,30,60,90...360"
        Me.repeatBox.Text = " "
        '
        'autoddCk
        '
        Me.autoddCk.AutoSize = True
        Me.autoddCk.BackColor = System.Drawing.Color.Transparent
        Me.autoddCk.Enabled = False
        Me.autoddCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.autoddCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.autoddCk.Location = New System.Drawing.Point(241, 165)
        Me.autoddCk.Name = "autoddCk"
        Me.autoddCk.Size = New System.Drawing.Size(241, 20)
        Me.autoddCk.TabIndex = 21
        Me.autoddCk.Tag = "Payment is &Automatically Deducted from your bank."
        Me.autoddCk.Text = "Payment is &Automatically Deducted "
        Me.autoddCk.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(173, 111)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 22)
        Me.Label5.TabIndex = 58
        Me.Label5.Tag = "Day"
        Me.Label5.Text = "Day"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'banklist
        '
        Me.banklist.BackColor = System.Drawing.Color.LightYellow
        Me.banklist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.banklist.FullRowSelect = True
        Me.banklist.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.banklist.HideSelection = False
        Me.banklist.Location = New System.Drawing.Point(542, 363)
        Me.banklist.MultiSelect = False
        Me.banklist.Name = "banklist"
        Me.banklist.Size = New System.Drawing.Size(258, 142)
        Me.banklist.TabIndex = 57
        Me.banklist.UseCompatibleStateImageBehavior = False
        Me.banklist.View = System.Windows.Forms.View.Details
        Me.banklist.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 220
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(392, 111)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 22)
        Me.Label2.TabIndex = 54
        Me.Label2.Tag = "Year as YYYY"
        Me.Label2.Text = "Year"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(170, 368)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(55, 13)
        Me.Label24.TabIndex = 52
        Me.Label24.Text = "F12 for list"
        '
        'okbut
        '
        Me.okbut.BackColor = System.Drawing.Color.Transparent
        Me.okbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.okbut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.okbut.FlatAppearance.BorderSize = 0
        Me.okbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.okbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.okbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.okbut.Image = CType(resources.GetObject("okbut.Image"), System.Drawing.Image)
        Me.okbut.Location = New System.Drawing.Point(507, 229)
        Me.okbut.Name = "okbut"
        Me.okbut.Size = New System.Drawing.Size(108, 62)
        Me.okbut.TabIndex = 11
        Me.okbut.Tag = "Click to save transaction to Creditors list. "
        Me.okbut.Text = "&Ok && Save "
        Me.okbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.okbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.okbut.UseVisualStyleBackColor = False
        '
        'exitinbut
        '
        Me.exitinbut.BackColor = System.Drawing.Color.Transparent
        Me.exitinbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitinbut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.exitinbut.FlatAppearance.BorderSize = 0
        Me.exitinbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.exitinbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.exitinbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitinbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitinbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitinbut.Image = My.Resources.Resources.exit1
        Me.exitinbut.Location = New System.Drawing.Point(507, 19)
        Me.exitinbut.Name = "exitinbut"
        Me.exitinbut.Size = New System.Drawing.Size(108, 62)
        Me.exitinbut.TabIndex = 20
        Me.exitinbut.TabStop = False
        Me.exitinbut.Tag = "Click to exit or exit changes."
        Me.exitinbut.Text = "E&xit"
        Me.exitinbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.exitinbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitinbut.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(436, 141)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 22)
        Me.Label6.TabIndex = 59
        Me.Label6.Tag = "Days Valid Numbers are 7,14,21,30,60,90...360"
        Me.Label6.Text = "Days"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(231, 139)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(3, 4, 0, 0)
        Me.Label3.Size = New System.Drawing.Size(254, 50)
        Me.Label3.TabIndex = 56
        Me.Label3.Tag = ""
        Me.Label3.Text = "  Repeat Payment Every"
        '
        'chHelpbox
        '
        Me.chHelpbox.BackColor = System.Drawing.Color.LightYellow
        Me.chHelpbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.chHelpbox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chHelpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chHelpbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chHelpbox.Location = New System.Drawing.Point(505, 368)
        Me.chHelpbox.Name = "chHelpbox"
        Me.chHelpbox.Size = New System.Drawing.Size(258, 142)
        Me.chHelpbox.TabIndex = 18
        Me.chHelpbox.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chHelpbox.Visible = False
        '
        'catbut
        '
        Me.catbut.BackColor = System.Drawing.Color.Transparent
        Me.catbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.catbut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.catbut.FlatAppearance.BorderSize = 0
        Me.catbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.catbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.catbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.catbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.catbut.Image = CType(resources.GetObject("catbut.Image"), System.Drawing.Image)
        Me.catbut.Location = New System.Drawing.Point(507, 89)
        Me.catbut.Name = "catbut"
        Me.catbut.Size = New System.Drawing.Size(108, 62)
        Me.catbut.TabIndex = 21
        Me.catbut.TabStop = False
        Me.catbut.Tag = "Click to Re-select category"
        Me.catbut.Text = "&Change Cat"
        Me.catbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.catbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.catbut.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.CopyBox)
        Me.Panel1.Controls.Add(Me.printCk)
        Me.Panel1.Controls.Add(Me.setupbut)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Location = New System.Drawing.Point(227, 480)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(274, 34)
        Me.Panel1.TabIndex = 69
        '
        'CopyBox
        '
        Me.CopyBox.BackColor = System.Drawing.Color.White
        Me.CopyBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CopyBox.Location = New System.Drawing.Point(127, 5)
        Me.CopyBox.MaxLength = 2
        Me.CopyBox.Name = "CopyBox"
        Me.CopyBox.Size = New System.Drawing.Size(32, 22)
        Me.CopyBox.TabIndex = 16
        Me.CopyBox.TabStop = False
        Me.CopyBox.Tag = "Enter number of copies to print."
        Me.CopyBox.Text = " 0"
        '
        'printCk
        '
        Me.printCk.AutoSize = True
        Me.printCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printCk.Location = New System.Drawing.Point(6, 7)
        Me.printCk.Name = "printCk"
        Me.printCk.Size = New System.Drawing.Size(127, 20)
        Me.printCk.TabIndex = 63
        Me.printCk.TabStop = False
        Me.printCk.Tag = "Tick if you wish to print a remittance"
        Me.printCk.Text = "Print &Remittance "
        Me.printCk.UseVisualStyleBackColor = True
        '
        'setupbut
        '
        Me.setupbut.BackColor = System.Drawing.Color.Transparent
        Me.setupbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.setupbut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.setupbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.setupbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.setupbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.setupbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.setupbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.setupbut.Location = New System.Drawing.Point(210, 1)
        Me.setupbut.Name = "setupbut"
        Me.setupbut.Size = New System.Drawing.Size(50, 30)
        Me.setupbut.TabIndex = 68
        Me.setupbut.TabStop = False
        Me.setupbut.Tag = "Saves the printing setups to the left of the button."
        Me.setupbut.Text = "&Save"
        Me.setupbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.setupbut.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(161, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 16)
        Me.Label11.TabIndex = 66
        Me.Label11.Text = "Copies"
        '
        'abaPanel
        '
        Me.abaPanel.BackColor = System.Drawing.Color.Transparent
        Me.abaPanel.Controls.Add(Me.refBox)
        Me.abaPanel.Controls.Add(Me.Label22)
        Me.abaPanel.Controls.Add(Me.bsbNoBox)
        Me.abaPanel.Controls.Add(Me.acctBox)
        Me.abaPanel.Controls.Add(Me.AcctLabel)
        Me.abaPanel.Controls.Add(Me.bsbNoLabel)
        Me.abaPanel.Controls.Add(Me.ABAck)
        Me.abaPanel.Controls.Add(Me.bsbnameBox)
        Me.abaPanel.Controls.Add(Me.Label21)
        Me.abaPanel.Location = New System.Drawing.Point(230, 368)
        Me.abaPanel.Name = "abaPanel"
        Me.abaPanel.Size = New System.Drawing.Size(269, 105)
        Me.abaPanel.TabIndex = 14
        '
        'refBox
        '
        Me.refBox.BackColor = System.Drawing.Color.White
        Me.refBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refBox.Location = New System.Drawing.Point(65, 77)
        Me.refBox.MaxLength = 18
        Me.refBox.Name = "refBox"
        Me.refBox.Size = New System.Drawing.Size(192, 22)
        Me.refBox.TabIndex = 6
        Me.refBox.Tag = "Referance can be an Account No. , Invoice No. or your company Name."
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(0, 78)
        Me.Label22.Margin = New System.Windows.Forms.Padding(3)
        Me.Label22.Name = "Label22"
        Me.Label22.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label22.Size = New System.Drawing.Size(100, 18)
        Me.Label22.TabIndex = 80
        Me.Label22.Tag = "Reference Details eg. Invoice No. , Account No. or Payment from name."
        Me.Label22.Text = "Reference"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label22.UseCompatibleTextRendering = True
        '
        'bsbNoBox
        '
        Me.bsbNoBox.BackColor = System.Drawing.Color.White
        Me.bsbNoBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsbNoBox.Location = New System.Drawing.Point(44, 49)
        Me.bsbNoBox.MaxLength = 17
        Me.bsbNoBox.Name = "bsbNoBox"
        Me.bsbNoBox.Size = New System.Drawing.Size(59, 22)
        Me.bsbNoBox.TabIndex = 4
        Me.bsbNoBox.Tag = "BSB number that  transaction is paid to.  Format is ###-###"
        Me.bsbNoBox.Text = "###-###"
        '
        'acctBox
        '
        Me.acctBox.BackColor = System.Drawing.Color.White
        Me.acctBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acctBox.Location = New System.Drawing.Point(182, 49)
        Me.acctBox.MaxLength = 17
        Me.acctBox.Name = "acctBox"
        Me.acctBox.Size = New System.Drawing.Size(76, 22)
        Me.acctBox.TabIndex = 5
        Me.acctBox.Tag = "Account number the transaction is paid to."
        Me.acctBox.Text = "000000000"
        '
        'AcctLabel
        '
        Me.AcctLabel.BackColor = System.Drawing.Color.Transparent
        Me.AcctLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AcctLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AcctLabel.Location = New System.Drawing.Point(106, 49)
        Me.AcctLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.AcctLabel.Name = "AcctLabel"
        Me.AcctLabel.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.AcctLabel.Size = New System.Drawing.Size(94, 22)
        Me.AcctLabel.TabIndex = 78
        Me.AcctLabel.Tag = "BSB number"
        Me.AcctLabel.Text = "Account No"
        Me.AcctLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bsbNoLabel
        '
        Me.bsbNoLabel.BackColor = System.Drawing.Color.Transparent
        Me.bsbNoLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsbNoLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bsbNoLabel.Location = New System.Drawing.Point(4, 49)
        Me.bsbNoLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.bsbNoLabel.Name = "bsbNoLabel"
        Me.bsbNoLabel.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.bsbNoLabel.Size = New System.Drawing.Size(41, 22)
        Me.bsbNoLabel.TabIndex = 76
        Me.bsbNoLabel.Tag = "BSB number as ###-###"
        Me.bsbNoLabel.Text = "BSB"
        Me.bsbNoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ABAck
        '
        Me.ABAck.AutoSize = True
        Me.ABAck.BackColor = System.Drawing.Color.Transparent
        Me.ABAck.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ABAck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ABAck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ABAck.Location = New System.Drawing.Point(25, 0)
        Me.ABAck.Name = "ABAck"
        Me.ABAck.Size = New System.Drawing.Size(224, 20)
        Me.ABAck.TabIndex = 1
        Me.ABAck.TabStop = False
        Me.ABAck.Tag = "Add this transaction to a ABA File for Bulk Payment to upload to your bank ( Chec" & _
            "k bank setups in Ledger)"
        Me.ABAck.Text = "Add to ABA File for Bulk Payment"
        Me.ABAck.UseVisualStyleBackColor = True
        '
        'bsbnameBox
        '
        Me.bsbnameBox.BackColor = System.Drawing.Color.White
        Me.bsbnameBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsbnameBox.Location = New System.Drawing.Point(44, 21)
        Me.bsbnameBox.MaxLength = 17
        Me.bsbnameBox.Name = "bsbnameBox"
        Me.bsbnameBox.Size = New System.Drawing.Size(214, 22)
        Me.bsbnameBox.TabIndex = 2
        Me.bsbnameBox.Tag = "Bank Account Name that transaction is paid to."
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(0, 10)
        Me.Label21.Margin = New System.Windows.Forms.Padding(3)
        Me.Label21.Name = "Label21"
        Me.Label21.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label21.Size = New System.Drawing.Size(54, 41)
        Me.Label21.TabIndex = 3
        Me.Label21.Tag = "BSB number"
        Me.Label21.Text = "Acct Name"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label21.UseCompatibleTextRendering = True
        '
        'CardPanel
        '
        Me.CardPanel.BackColor = System.Drawing.Color.Transparent
        Me.CardPanel.Controls.Add(Me.cardck)
        Me.CardPanel.Location = New System.Drawing.Point(222, 432)
        Me.CardPanel.Name = "CardPanel"
        Me.CardPanel.Size = New System.Drawing.Size(278, 25)
        Me.CardPanel.TabIndex = 14
        '
        'cardck
        '
        Me.cardck.AutoSize = True
        Me.cardck.BackColor = System.Drawing.Color.Transparent
        Me.cardck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cardck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cardck.Location = New System.Drawing.Point(29, 5)
        Me.cardck.Name = "cardck"
        Me.cardck.Size = New System.Drawing.Size(226, 20)
        Me.cardck.TabIndex = 0
        Me.cardck.Tag = "This will put your Credit Card Number and Exp Date on the Remittance Printout. "
        Me.cardck.Text = "Put My Credit Card on Remittance"
        Me.cardck.UseVisualStyleBackColor = False
        '
        'topPanel
        '
        Me.topPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.topPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topPanel.Controls.Add(Me.topbutpanel)
        Me.topPanel.Controls.Add(Me.topLabel)
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(629, 42)
        Me.topPanel.TabIndex = 56
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(502, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(114, 28)
        Me.topbutpanel.TabIndex = 58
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
        Me.helpBut.Location = New System.Drawing.Point(2, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 3
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click to get help on this window."
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'tmaxbut
        '
        Me.tmaxbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tmaxbut.BackColor = System.Drawing.Color.Blue
        Me.tmaxbut.BackgroundImage = CType(resources.GetObject("tmaxbut.BackgroundImage"), System.Drawing.Image)
        Me.tmaxbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tmaxbut.FlatAppearance.BorderSize = 0
        Me.tmaxbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.tmaxbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tmaxbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tmaxbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmaxbut.ForeColor = System.Drawing.Color.White
        Me.tmaxbut.Location = New System.Drawing.Point(58, 0)
        Me.tmaxbut.Margin = New System.Windows.Forms.Padding(0)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.TabIndex = 1
        Me.tmaxbut.TabStop = False
        Me.tmaxbut.Tag = "Click to resize wondow."
        Me.tmaxbut.UseVisualStyleBackColor = False
        '
        'texitbut
        '
        Me.texitbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = My.Resources.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(86, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 0
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to exit inputs."
        Me.texitbut.Text = "      X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'Tminbut
        '
        Me.Tminbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.BackgroundImage = CType(resources.GetObject("Tminbut.BackgroundImage"), System.Drawing.Image)
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Tminbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(30, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 2
        Me.Tminbut.TabStop = False
        Me.Tminbut.Tag = "Click to minimize to the tool bar."
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'topLabel
        '
        Me.topLabel.BackColor = System.Drawing.Color.Transparent
        Me.topLabel.Font = New System.Drawing.Font("Arial Narrow", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.topLabel.ForeColor = System.Drawing.Color.Indigo
        Me.topLabel.Location = New System.Drawing.Point(0, 0)
        Me.topLabel.Name = "topLabel"
        Me.topLabel.Size = New System.Drawing.Size(544, 42)
        Me.topLabel.TabIndex = 6
        Me.topLabel.Text = "New Record"
        Me.topLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botPanel
        '
        Me.botPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.botPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botPanel.Controls.Add(Me.helpbox)
        Me.botPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botPanel.Location = New System.Drawing.Point(0, 570)
        Me.botPanel.Name = "botPanel"
        Me.botPanel.Size = New System.Drawing.Size(629, 36)
        Me.botPanel.TabIndex = 58
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.Location = New System.Drawing.Point(14, 10)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(600, 18)
        Me.helpbox.TabIndex = 50
        Me.helpbox.Text = "Help Box"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.helpbox.UseMnemonic = False
        '
        'inputform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(629, 606)
        Me.ControlBox = False
        Me.Controls.Add(Me.mainpanel)
        Me.Controls.Add(Me.topPanel)
        Me.Controls.Add(Me.botPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(645, 645)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(150, 150)
        Me.Name = "inputform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "645, 592"
        Me.Text = " "
        Me.mainpanel.ResumeLayout(False)
        Me.mainpanel.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.notePanel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.abaPanel.ResumeLayout(False)
        Me.abaPanel.PerformLayout()
        Me.CardPanel.ResumeLayout(False)
        Me.CardPanel.PerformLayout()
        Me.topPanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.botPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
