Namespace Ledger
Partial Class inputform
    Inherits System.Windows.Forms.Form

    Friend WithEvents namebox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents catnamelabel As System.Windows.Forms.Label
    Friend WithEvents catnumlabel As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents desbox As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents invbox As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ordbox As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents daybox As System.Windows.Forms.TextBox
    Friend WithEvents banklabel As System.Windows.Forms.Label
    Friend WithEvents bankbox As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cqhbox As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents amtbox As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents taxbox As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents personbox As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents creatbox As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents bknamebox As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents bkbranchbox As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents bkacctbox As System.Windows.Forms.TextBox
    Friend WithEvents DepRemitLabel As System.Windows.Forms.Label
    Friend WithEvents depyesbut As System.Windows.Forms.RadioButton
    Friend WithEvents depNObut As System.Windows.Forms.RadioButton
    Friend WithEvents deposlabel As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents personlabel As System.Windows.Forms.Label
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
        Me.daybox = New System.Windows.Forms.TextBox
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
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.creatbox = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.bknamebox = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.bkbranchbox = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.bkacctbox = New System.Windows.Forms.TextBox
        Me.DepRemitLabel = New System.Windows.Forms.Label
        Me.depyesbut = New System.Windows.Forms.RadioButton
        Me.depNObut = New System.Windows.Forms.RadioButton
        Me.deposlabel = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.personlabel = New System.Windows.Forms.Label
        Me.TaxLabel = New System.Windows.Forms.Label
        Me.helpbox = New System.Windows.Forms.Label
        Me.lastlabel = New System.Windows.Forms.Label
        Me.reconpanel = New System.Windows.Forms.Panel
        Me.recyesbut = New System.Windows.Forms.CheckBox
        Me.depospanel = New System.Windows.Forms.Panel
        Me.mainpanel = New System.Windows.Forms.Panel
        Me.depnotelabel = New System.Windows.Forms.Label
        Me.savenamebut = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.okbut = New System.Windows.Forms.Button
        Me.fundsbut = New System.Windows.Forms.Button
        Me.catbut = New System.Windows.Forms.Button
        Me.exitinbut = New System.Windows.Forms.Button
        Me.banklist = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label11 = New System.Windows.Forms.Label
        Me.bank2box = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.fundspanel = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.okfundsbut = New System.Windows.Forms.Button
        Me.exitfundsbut = New System.Windows.Forms.Button
        Me.topPanel = New System.Windows.Forms.Panel
        Me.topdatePanel = New System.Windows.Forms.Panel
        Me.dateMdnbut = New System.Windows.Forms.Button
        Me.dateMupbut = New System.Windows.Forms.Button
        Me.datelabel = New System.Windows.Forms.Label
        Me.topbutpanel = New System.Windows.Forms.Panel
        Me.helpBut = New System.Windows.Forms.Button
        Me.texitbut = New System.Windows.Forms.Button
        Me.Tminbut = New System.Windows.Forms.Button
        Me.topLabel = New System.Windows.Forms.Label
        Me.botPanel = New System.Windows.Forms.Panel
        Me.reconpanel.SuspendLayout()
        Me.depospanel.SuspendLayout()
        Me.mainpanel.SuspendLayout()
        Me.fundspanel.SuspendLayout()
        Me.topPanel.SuspendLayout()
        Me.topdatePanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'namebox
        '
        Me.namebox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.namebox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.namebox.BackColor = System.Drawing.Color.White
        Me.namebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.namebox.Location = New System.Drawing.Point(132, 56)
        Me.namebox.MaxLength = 30
        Me.namebox.Name = "namebox"
        Me.namebox.Size = New System.Drawing.Size(354, 22)
        Me.namebox.TabIndex = 0
        Me.namebox.Tag = "Enter Name or Detail of transaction."
        Me.namebox.Text = " "
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(13, 56)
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
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(13, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(601, 39)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = " Category Codes"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'catnamelabel
        '
        Me.catnamelabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.catnamelabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.catnamelabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catnamelabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.catnamelabel.Location = New System.Drawing.Point(178, 18)
        Me.catnamelabel.Name = "catnamelabel"
        Me.catnamelabel.Size = New System.Drawing.Size(425, 23)
        Me.catnamelabel.TabIndex = 4
        Me.catnamelabel.Tag = "Category name and BAS codes for this transaction   "
        Me.catnamelabel.Text = " "
        Me.catnamelabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'catnumlabel
        '
        Me.catnumlabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.catnumlabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.catnumlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catnumlabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.catnumlabel.Location = New System.Drawing.Point(134, 18)
        Me.catnumlabel.Name = "catnumlabel"
        Me.catnumlabel.Size = New System.Drawing.Size(39, 23)
        Me.catnumlabel.TabIndex = 3
        Me.catnumlabel.Tag = "category number"
        Me.catnumlabel.Text = " "
        Me.catnumlabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(13, 86)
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
        Me.desbox.Location = New System.Drawing.Point(132, 86)
        Me.desbox.MaxLength = 30
        Me.desbox.Name = "desbox"
        Me.desbox.Size = New System.Drawing.Size(354, 22)
        Me.desbox.TabIndex = 1
        Me.desbox.Tag = "Enter Description of the transaction in 25 letters"
        Me.desbox.Text = " "
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(13, 146)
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
        Me.invbox.Location = New System.Drawing.Point(132, 146)
        Me.invbox.MaxLength = 12
        Me.invbox.Name = "invbox"
        Me.invbox.Size = New System.Drawing.Size(92, 22)
        Me.invbox.TabIndex = 3
        Me.invbox.Tag = "Invoice number if required."
        Me.invbox.Text = " "
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(13, 176)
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
        Me.ordbox.Location = New System.Drawing.Point(132, 176)
        Me.ordbox.MaxLength = 12
        Me.ordbox.Name = "ordbox"
        Me.ordbox.Size = New System.Drawing.Size(92, 22)
        Me.ordbox.TabIndex = 4
        Me.ordbox.Tag = "Order number if required."
        Me.ordbox.Text = " "
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(13, 206)
        Me.Label10.Margin = New System.Windows.Forms.Padding(3)
        Me.Label10.Name = "Label10"
        Me.Label10.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Size = New System.Drawing.Size(115, 22)
        Me.Label10.TabIndex = 17
        Me.Label10.Tag = "Day of month"
        Me.Label10.Text = "Day of Month"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'daybox
        '
        Me.daybox.BackColor = System.Drawing.Color.White
        Me.daybox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.daybox.Location = New System.Drawing.Point(133, 206)
        Me.daybox.MaxLength = 2
        Me.daybox.Name = "daybox"
        Me.daybox.Size = New System.Drawing.Size(31, 22)
        Me.daybox.TabIndex = 5
        Me.daybox.Tag = "This is the day of the month the transaction was entered.                     " & _
            "               [+] = Plus 1    [-] = Less 1"
        Me.daybox.Text = " "
        '
        'banklabel
        '
        Me.banklabel.BackColor = System.Drawing.Color.Transparent
        Me.banklabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.banklabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.banklabel.Location = New System.Drawing.Point(13, 116)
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
        Me.bankbox.Location = New System.Drawing.Point(132, 116)
        Me.bankbox.MaxLength = 4
        Me.bankbox.Name = "bankbox"
        Me.bankbox.Size = New System.Drawing.Size(31, 22)
        Me.bankbox.TabIndex = 2
        Me.bankbox.Tag = "Bank number must be between 1 and 20."
        Me.bankbox.Text = " "
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(13, 236)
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
        Me.cqhbox.Location = New System.Drawing.Point(132, 236)
        Me.cqhbox.MaxLength = 10
        Me.cqhbox.Name = "cqhbox"
        Me.cqhbox.Size = New System.Drawing.Size(92, 22)
        Me.cqhbox.TabIndex = 6
        Me.cqhbox.Tag = "Cheque number of the transaction."
        Me.cqhbox.Text = " "
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(13, 266)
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
        Me.amtbox.Location = New System.Drawing.Point(132, 266)
        Me.amtbox.MaxLength = 12
        Me.amtbox.Name = "amtbox"
        Me.amtbox.Size = New System.Drawing.Size(92, 22)
        Me.amtbox.TabIndex = 7
        Me.amtbox.Tag = "The full transaction amount.  Do not type in dollar signs."
        Me.amtbox.Text = " "
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(13, 296)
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
        Me.taxbox.Location = New System.Drawing.Point(132, 296)
        Me.taxbox.MaxLength = 10
        Me.taxbox.Name = "taxbox"
        Me.taxbox.Size = New System.Drawing.Size(92, 22)
        Me.taxbox.TabIndex = 8
        Me.taxbox.Tag = "The Tax Amount.  Do not type dollar signs."
        Me.taxbox.Text = " "
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(13, 326)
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
        Me.personbox.Location = New System.Drawing.Point(132, 326)
        Me.personbox.MaxLength = 12
        Me.personbox.Name = "personbox"
        Me.personbox.Size = New System.Drawing.Size(92, 22)
        Me.personbox.TabIndex = 9
        Me.personbox.Tag = "The amount that is a non-claimable business expense"
        Me.personbox.Text = " "
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(13, 386)
        Me.Label16.Name = "Label16"
        Me.Label16.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Size = New System.Drawing.Size(474, 39)
        Me.Label16.TabIndex = 29
        Me.Label16.Tag = "Reconciled Transaction"
        Me.Label16.Text = "Reconciled Transaction if the Bank is Unlocked"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(13, 356)
        Me.Label17.Name = "Label17"
        Me.Label17.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Size = New System.Drawing.Size(180, 22)
        Me.Label17.TabIndex = 31
        Me.Label17.Tag = "Transaction creation date"
        Me.Label17.Text = "Transaction First Created"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'creatbox
        '
        Me.creatbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.creatbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.creatbox.Location = New System.Drawing.Point(197, 356)
        Me.creatbox.MaxLength = 7
        Me.creatbox.Name = "creatbox"
        Me.creatbox.Size = New System.Drawing.Size(85, 22)
        Me.creatbox.TabIndex = 10
        Me.creatbox.TabStop = False
        Me.creatbox.Tag = "The creation date of the transaction."
        Me.creatbox.Text = " "
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(13, 478)
        Me.Label18.Margin = New System.Windows.Forms.Padding(3)
        Me.Label18.Name = "Label18"
        Me.Label18.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Size = New System.Drawing.Size(115, 22)
        Me.Label18.TabIndex = 33
        Me.Label18.Tag = "Bank Name "
        Me.Label18.Text = "Bank Name"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bknamebox
        '
        Me.bknamebox.BackColor = System.Drawing.Color.White
        Me.bknamebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bknamebox.Location = New System.Drawing.Point(131, 478)
        Me.bknamebox.MaxLength = 25
        Me.bknamebox.Name = "bknamebox"
        Me.bknamebox.Size = New System.Drawing.Size(356, 22)
        Me.bknamebox.TabIndex = 13
        Me.bknamebox.Tag = "Bank Name of Client or Creditor"
        Me.bknamebox.Text = " "
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(13, 508)
        Me.Label19.Margin = New System.Windows.Forms.Padding(3)
        Me.Label19.Name = "Label19"
        Me.Label19.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label19.Size = New System.Drawing.Size(115, 22)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "Bank Branch"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bkbranchbox
        '
        Me.bkbranchbox.BackColor = System.Drawing.Color.White
        Me.bkbranchbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bkbranchbox.Location = New System.Drawing.Point(131, 508)
        Me.bkbranchbox.MaxLength = 28
        Me.bkbranchbox.Name = "bkbranchbox"
        Me.bkbranchbox.Size = New System.Drawing.Size(356, 22)
        Me.bkbranchbox.TabIndex = 14
        Me.bkbranchbox.Text = " "
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(13, 538)
        Me.Label20.Margin = New System.Windows.Forms.Padding(3)
        Me.Label20.Name = "Label20"
        Me.Label20.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label20.Size = New System.Drawing.Size(115, 22)
        Me.Label20.TabIndex = 37
        Me.Label20.Text = "Account Name"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bkacctbox
        '
        Me.bkacctbox.BackColor = System.Drawing.Color.White
        Me.bkacctbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bkacctbox.Location = New System.Drawing.Point(131, 538)
        Me.bkacctbox.MaxLength = 28
        Me.bkacctbox.Name = "bkacctbox"
        Me.bkacctbox.Size = New System.Drawing.Size(356, 22)
        Me.bkacctbox.TabIndex = 15
        Me.bkacctbox.Text = " "
        '
        'DepRemitLabel
        '
        Me.DepRemitLabel.BackColor = System.Drawing.Color.Transparent
        Me.DepRemitLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DepRemitLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DepRemitLabel.Location = New System.Drawing.Point(13, 425)
        Me.DepRemitLabel.Margin = New System.Windows.Forms.Padding(3)
        Me.DepRemitLabel.Name = "DepRemitLabel"
        Me.DepRemitLabel.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.DepRemitLabel.Size = New System.Drawing.Size(474, 47)
        Me.DepRemitLabel.TabIndex = 39
        Me.DepRemitLabel.Tag = "Include this transaction in the Deposit Slip"
        Me.DepRemitLabel.Text = "Include in the Deposit Slip "
        Me.DepRemitLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'depyesbut
        '
        Me.depyesbut.Appearance = System.Windows.Forms.Appearance.Button
        Me.depyesbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.depyesbut.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.depyesbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.depyesbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lime
        Me.depyesbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.depyesbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.depyesbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.depyesbut.Location = New System.Drawing.Point(4, 4)
        Me.depyesbut.Name = "depyesbut"
        Me.depyesbut.Size = New System.Drawing.Size(54, 26)
        Me.depyesbut.TabIndex = 0
        Me.depyesbut.Tag = "Click Included in the Deposit Slip"
        Me.depyesbut.Text = "&Yes"
        Me.depyesbut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'depNObut
        '
        Me.depNObut.Appearance = System.Windows.Forms.Appearance.Button
        Me.depNObut.Checked = True
        Me.depNObut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.depNObut.FlatAppearance.CheckedBackColor = System.Drawing.Color.Tomato
        Me.depNObut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.depNObut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.depNObut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.depNObut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.depNObut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.depNObut.Location = New System.Drawing.Point(68, 4)
        Me.depNObut.Name = "depNObut"
        Me.depNObut.Size = New System.Drawing.Size(54, 26)
        Me.depNObut.TabIndex = 1
        Me.depNObut.TabStop = True
        Me.depNObut.Tag = "Click Not to be included in the Deposit Slip"
        Me.depNObut.Text = "&No"
        Me.depNObut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'deposlabel
        '
        Me.deposlabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.deposlabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.deposlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deposlabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.deposlabel.Location = New System.Drawing.Point(184, 435)
        Me.deposlabel.Name = "deposlabel"
        Me.deposlabel.Size = New System.Drawing.Size(150, 23)
        Me.deposlabel.TabIndex = 42
        Me.deposlabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(286, 356)
        Me.Label22.Name = "Label22"
        Me.Label22.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Size = New System.Drawing.Size(201, 22)
        Me.Label22.TabIndex = 45
        Me.Label22.Text = "Use  YYYY-MM  format only"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'personlabel
        '
        Me.personlabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.personlabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.personlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.personlabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.personlabel.Location = New System.Drawing.Point(228, 326)
        Me.personlabel.Name = "personlabel"
        Me.personlabel.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.personlabel.Size = New System.Drawing.Size(258, 23)
        Me.personlabel.TabIndex = 48
        Me.personlabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TaxLabel
        '
        Me.TaxLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.TaxLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TaxLabel.Location = New System.Drawing.Point(228, 296)
        Me.TaxLabel.Name = "TaxLabel"
        Me.TaxLabel.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.TaxLabel.Size = New System.Drawing.Size(258, 23)
        Me.TaxLabel.TabIndex = 49
        Me.TaxLabel.Text = " "
        Me.TaxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.helpbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.helpbox.Location = New System.Drawing.Point(243, 116)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Padding = New System.Windows.Forms.Padding(10)
        Me.helpbox.Size = New System.Drawing.Size(242, 173)
        Me.helpbox.TabIndex = 50
        Me.helpbox.Text = "Help Box"
        '
        'lastlabel
        '
        Me.lastlabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.lastlabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lastlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastlabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lastlabel.Location = New System.Drawing.Point(13, 583)
        Me.lastlabel.Name = "lastlabel"
        Me.lastlabel.Size = New System.Drawing.Size(600, 23)
        Me.lastlabel.TabIndex = 0
        Me.lastlabel.Text = "Last Entered "
        Me.lastlabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'reconpanel
        '
        Me.reconpanel.BackColor = System.Drawing.Color.White
        Me.reconpanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.reconpanel.Controls.Add(Me.recyesbut)
        Me.reconpanel.ForeColor = System.Drawing.Color.Black
        Me.reconpanel.Location = New System.Drawing.Point(318, 391)
        Me.reconpanel.Name = "reconpanel"
        Me.reconpanel.Size = New System.Drawing.Size(154, 28)
        Me.reconpanel.TabIndex = 11
        Me.reconpanel.Tag = "Reconcile to Bank Statement"
        '
        'recyesbut
        '
        Me.recyesbut.AutoSize = True
        Me.recyesbut.BackColor = System.Drawing.Color.Transparent
        Me.recyesbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.recyesbut.ForeColor = System.Drawing.Color.Black
        Me.recyesbut.Location = New System.Drawing.Point(10, 4)
        Me.recyesbut.Name = "recyesbut"
        Me.recyesbut.Size = New System.Drawing.Size(131, 20)
        Me.recyesbut.TabIndex = 0
        Me.recyesbut.Tag = "Press [R] or the [Space bar] to change Reconcile State"
        Me.recyesbut.Text = "Tick to &Reconcile"
        Me.recyesbut.UseVisualStyleBackColor = False
        '
        'depospanel
        '
        Me.depospanel.BackColor = System.Drawing.Color.Transparent
        Me.depospanel.Controls.Add(Me.depNObut)
        Me.depospanel.Controls.Add(Me.depyesbut)
        Me.depospanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.depospanel.Location = New System.Drawing.Point(346, 430)
        Me.depospanel.Name = "depospanel"
        Me.depospanel.Size = New System.Drawing.Size(126, 33)
        Me.depospanel.TabIndex = 12
        Me.depospanel.Tag = "Yes to include this transaction in the Deposit Slip"
        '
        'mainpanel
        '
        Me.mainpanel.BackColor = System.Drawing.Color.Goldenrod
        Me.mainpanel.BackgroundImage = CType(resources.GetObject("mainpanel.BackgroundImage"), System.Drawing.Image)
        Me.mainpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mainpanel.Controls.Add(Me.depnotelabel)
        Me.mainpanel.Controls.Add(Me.savenamebut)
        Me.mainpanel.Controls.Add(Me.GroupBox1)
        Me.mainpanel.Controls.Add(Me.lastlabel)
        Me.mainpanel.Controls.Add(Me.Label24)
        Me.mainpanel.Controls.Add(Me.deposlabel)
        Me.mainpanel.Controls.Add(Me.depospanel)
        Me.mainpanel.Controls.Add(Me.reconpanel)
        Me.mainpanel.Controls.Add(Me.helpbox)
        Me.mainpanel.Controls.Add(Me.TaxLabel)
        Me.mainpanel.Controls.Add(Me.personlabel)
        Me.mainpanel.Controls.Add(Me.okbut)
        Me.mainpanel.Controls.Add(Me.fundsbut)
        Me.mainpanel.Controls.Add(Me.Label22)
        Me.mainpanel.Controls.Add(Me.DepRemitLabel)
        Me.mainpanel.Controls.Add(Me.Label20)
        Me.mainpanel.Controls.Add(Me.bkacctbox)
        Me.mainpanel.Controls.Add(Me.Label19)
        Me.mainpanel.Controls.Add(Me.bkbranchbox)
        Me.mainpanel.Controls.Add(Me.Label18)
        Me.mainpanel.Controls.Add(Me.bknamebox)
        Me.mainpanel.Controls.Add(Me.Label17)
        Me.mainpanel.Controls.Add(Me.creatbox)
        Me.mainpanel.Controls.Add(Me.Label16)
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
        Me.mainpanel.Controls.Add(Me.daybox)
        Me.mainpanel.Controls.Add(Me.Label9)
        Me.mainpanel.Controls.Add(Me.ordbox)
        Me.mainpanel.Controls.Add(Me.Label8)
        Me.mainpanel.Controls.Add(Me.invbox)
        Me.mainpanel.Controls.Add(Me.Label7)
        Me.mainpanel.Controls.Add(Me.desbox)
        Me.mainpanel.Controls.Add(Me.catbut)
        Me.mainpanel.Controls.Add(Me.catnumlabel)
        Me.mainpanel.Controls.Add(Me.catnamelabel)
        Me.mainpanel.Controls.Add(Me.Label4)
        Me.mainpanel.Controls.Add(Me.Label1)
        Me.mainpanel.Controls.Add(Me.namebox)
        Me.mainpanel.Controls.Add(Me.exitinbut)
        Me.mainpanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.mainpanel.Location = New System.Drawing.Point(0, 42)
        Me.mainpanel.Name = "mainpanel"
        Me.mainpanel.Size = New System.Drawing.Size(639, 615)
        Me.mainpanel.TabIndex = 0
        '
        'depnotelabel
        '
        Me.depnotelabel.AutoSize = True
        Me.depnotelabel.BackColor = System.Drawing.Color.Transparent
        Me.depnotelabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.depnotelabel.Location = New System.Drawing.Point(214, 460)
        Me.depnotelabel.Name = "depnotelabel"
        Me.depnotelabel.Size = New System.Drawing.Size(82, 13)
        Me.depnotelabel.TabIndex = 54
        Me.depnotelabel.Text = "MMDDHHBank"
        '
        'savenamebut
        '
        Me.savenamebut.BackColor = System.Drawing.Color.Transparent
        Me.savenamebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.savenamebut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.savenamebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.savenamebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.savenamebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.savenamebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.savenamebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.savenamebut.Location = New System.Drawing.Point(489, 52)
        Me.savenamebut.Name = "savenamebut"
        Me.savenamebut.Size = New System.Drawing.Size(124, 29)
        Me.savenamebut.TabIndex = 53
        Me.savenamebut.Text = "<  &Save to quick list"
        Me.savenamebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.savenamebut.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.AutoSize = True
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(23, 566)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(149, 13)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.Text = "Last Transaction entered"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(169, 121)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(55, 13)
        Me.Label24.TabIndex = 52
        Me.Label24.Text = "F12 for list"
        '
        'okbut
        '
        Me.okbut.BackColor = System.Drawing.Color.Transparent
        Me.okbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.okbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.okbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.okbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.okbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.okbut.Image = My.Resources.Resources.TICK
        Me.okbut.Location = New System.Drawing.Point(503, 494)
        Me.okbut.Name = "okbut"
        Me.okbut.Size = New System.Drawing.Size(110, 67)
        Me.okbut.TabIndex = 16
        Me.okbut.Text = "&Ok Save"
        Me.okbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.okbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.okbut.UseVisualStyleBackColor = False
        '
        'fundsbut
        '
        Me.fundsbut.BackColor = System.Drawing.Color.Transparent
        Me.fundsbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.fundsbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.fundsbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.fundsbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.fundsbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fundsbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fundsbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fundsbut.Image = CType(resources.GetObject("fundsbut.Image"), System.Drawing.Image)
        Me.fundsbut.Location = New System.Drawing.Point(503, 414)
        Me.fundsbut.Name = "fundsbut"
        Me.fundsbut.Size = New System.Drawing.Size(110, 67)
        Me.fundsbut.TabIndex = 17
        Me.fundsbut.Text = "&Funds Transfer"
        Me.fundsbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.fundsbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.fundsbut.UseVisualStyleBackColor = False
        '
        'catbut
        '
        Me.catbut.BackColor = System.Drawing.Color.Transparent
        Me.catbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.catbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.catbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.catbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.catbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.catbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.catbut.Image = CType(resources.GetObject("catbut.Image"), System.Drawing.Image)
        Me.catbut.Location = New System.Drawing.Point(503, 334)
        Me.catbut.Name = "catbut"
        Me.catbut.Size = New System.Drawing.Size(110, 67)
        Me.catbut.TabIndex = 18
        Me.catbut.Tag = "Click to select category"
        Me.catbut.Text = "&Change Category"
        Me.catbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.catbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.catbut.UseVisualStyleBackColor = False
        '
        'exitinbut
        '
        Me.exitinbut.BackColor = System.Drawing.Color.Transparent
        Me.exitinbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitinbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.exitinbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.exitinbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.exitinbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitinbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitinbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitinbut.Image = My.Resources.Resources.EXIT1
        Me.exitinbut.Location = New System.Drawing.Point(503, 254)
        Me.exitinbut.Name = "exitinbut"
        Me.exitinbut.Size = New System.Drawing.Size(110, 67)
        Me.exitinbut.TabIndex = 19
        Me.exitinbut.Text = "E&xit"
        Me.exitinbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.exitinbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitinbut.UseVisualStyleBackColor = False
        '
        'banklist
        '
        Me.banklist.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.banklist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.banklist.FullRowSelect = True
        Me.banklist.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.banklist.HideSelection = False
        Me.banklist.Location = New System.Drawing.Point(718, 45)
        Me.banklist.MultiSelect = False
        Me.banklist.Name = "banklist"
        Me.banklist.Size = New System.Drawing.Size(243, 173)
        Me.banklist.TabIndex = 57
        Me.banklist.UseCompatibleStateImageBehavior = False
        Me.banklist.View = System.Windows.Forms.View.Details
        Me.banklist.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 220
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(27, 132)
        Me.Label11.Name = "Label11"
        Me.Label11.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.Label11.Size = New System.Drawing.Size(206, 23)
        Me.Label11.TabIndex = 49
        Me.Label11.Text = "Transfer Money to Bank Number"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bank2box
        '
        Me.bank2box.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bank2box.Location = New System.Drawing.Point(239, 132)
        Me.bank2box.MaxLength = 4
        Me.bank2box.Name = "bank2box"
        Me.bank2box.Size = New System.Drawing.Size(31, 24)
        Me.bank2box.TabIndex = 0
        Me.bank2box.Tag = "The Bank Account number which the money is transferred to"
        Me.bank2box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(15, 12)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(270, 27)
        Me.Label21.TabIndex = 58
        Me.Label21.Text = "Funds Transfer to Bank"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.LightYellow
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(27, 47)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(242, 75)
        Me.Label23.TabIndex = 59
        Me.Label23.Text = resources.GetString("Label23.Text")
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fundspanel
        '
        Me.fundspanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.fundspanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.fundspanel.Controls.Add(Me.Label6)
        Me.fundspanel.Controls.Add(Me.Label5)
        Me.fundspanel.Controls.Add(Me.Label3)
        Me.fundspanel.Controls.Add(Me.Label2)
        Me.fundspanel.Controls.Add(Me.Label23)
        Me.fundspanel.Controls.Add(Me.Label21)
        Me.fundspanel.Controls.Add(Me.bank2box)
        Me.fundspanel.Controls.Add(Me.Label11)
        Me.fundspanel.Controls.Add(Me.okfundsbut)
        Me.fundspanel.Controls.Add(Me.exitfundsbut)
        Me.fundspanel.Location = New System.Drawing.Point(692, 218)
        Me.fundspanel.Name = "fundspanel"
        Me.fundspanel.Size = New System.Drawing.Size(299, 425)
        Me.fundspanel.TabIndex = 55
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label6.Location = New System.Drawing.Point(3, 422)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(293, 3)
        Me.Label6.TabIndex = 63
        Me.Label6.Text = " "
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Location = New System.Drawing.Point(0, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(3, 422)
        Me.Label5.TabIndex = 62
        Me.Label5.Text = " "
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(296, 3)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = " "
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Location = New System.Drawing.Point(296, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(3, 425)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = " "
        '
        'okfundsbut
        '
        Me.okfundsbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.okfundsbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.okfundsbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.okfundsbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.okfundsbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.okfundsbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okfundsbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okfundsbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.okfundsbut.Image = My.Resources.Resources.TICK
        Me.okfundsbut.Location = New System.Drawing.Point(170, 347)
        Me.okfundsbut.Name = "okfundsbut"
        Me.okfundsbut.Size = New System.Drawing.Size(100, 56)
        Me.okfundsbut.TabIndex = 1
        Me.okfundsbut.Tag = "Ok will save and complete the Funds Transferl "
        Me.okfundsbut.Text = "&Ok Save"
        Me.okfundsbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.okfundsbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.okfundsbut.UseVisualStyleBackColor = False
        '
        'exitfundsbut
        '
        Me.exitfundsbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.exitfundsbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitfundsbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.exitfundsbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.exitfundsbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.exitfundsbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitfundsbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitfundsbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitfundsbut.Image = My.Resources.Resources.EXIT1
        Me.exitfundsbut.Location = New System.Drawing.Point(27, 347)
        Me.exitfundsbut.Name = "exitfundsbut"
        Me.exitfundsbut.Size = New System.Drawing.Size(100, 56)
        Me.exitfundsbut.TabIndex = 2
        Me.exitfundsbut.Tag = "Pressing Exit will abort the transaction"
        Me.exitfundsbut.Text = "E&xit"
        Me.exitfundsbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.exitfundsbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitfundsbut.UseVisualStyleBackColor = False
        '
        'topPanel
        '
        Me.topPanel.BackColor = System.Drawing.Color.Gray
        Me.topPanel.BackgroundImage = My.Resources.Resources.butbar1
        Me.topPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topPanel.Controls.Add(Me.topdatePanel)
        Me.topPanel.Controls.Add(Me.topbutpanel)
        Me.topPanel.Controls.Add(Me.topLabel)
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(629, 42)
        Me.topPanel.TabIndex = 56
        '
        'topdatePanel
        '
        Me.topdatePanel.BackColor = System.Drawing.Color.LightGray
        Me.topdatePanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.topdatePanel.Controls.Add(Me.dateMdnbut)
        Me.topdatePanel.Controls.Add(Me.dateMupbut)
        Me.topdatePanel.Controls.Add(Me.datelabel)
        Me.topdatePanel.Location = New System.Drawing.Point(3, 2)
        Me.topdatePanel.Name = "topdatePanel"
        Me.topdatePanel.Size = New System.Drawing.Size(192, 37)
        Me.topdatePanel.TabIndex = 64
        '
        'dateMdnbut
        '
        Me.dateMdnbut.BackColor = System.Drawing.Color.Silver
        Me.dateMdnbut.BackgroundImage = CType(resources.GetObject("dateMdnbut.BackgroundImage"), System.Drawing.Image)
        Me.dateMdnbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.dateMdnbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.dateMdnbut.FlatAppearance.BorderSize = 0
        Me.dateMdnbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.dateMdnbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.dateMdnbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.dateMdnbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.dateMdnbut.Location = New System.Drawing.Point(0, 0)
        Me.dateMdnbut.Name = "dateMdnbut"
        Me.dateMdnbut.Size = New System.Drawing.Size(38, 34)
        Me.dateMdnbut.TabIndex = 0
        Me.dateMdnbut.Tag = "Click to go down month by month"
        Me.dateMdnbut.UseVisualStyleBackColor = False
        '
        'dateMupbut
        '
        Me.dateMupbut.BackColor = System.Drawing.Color.Silver
        Me.dateMupbut.BackgroundImage = CType(resources.GetObject("dateMupbut.BackgroundImage"), System.Drawing.Image)
        Me.dateMupbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.dateMupbut.FlatAppearance.BorderSize = 0
        Me.dateMupbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.dateMupbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.dateMupbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.dateMupbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.dateMupbut.Location = New System.Drawing.Point(151, 0)
        Me.dateMupbut.Name = "dateMupbut"
        Me.dateMupbut.Size = New System.Drawing.Size(38, 34)
        Me.dateMupbut.TabIndex = 1
        Me.dateMupbut.Tag = "Click to up month by month"
        Me.dateMupbut.UseVisualStyleBackColor = False
        '
        'datelabel
        '
        Me.datelabel.BackColor = System.Drawing.Color.Lavender
        Me.datelabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.datelabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datelabel.Location = New System.Drawing.Point(39, 1)
        Me.datelabel.Name = "datelabel"
        Me.datelabel.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.datelabel.Size = New System.Drawing.Size(111, 30)
        Me.datelabel.TabIndex = 2
        Me.datelabel.Tag = "shows current month you are working in"
        Me.datelabel.Text = "00-0000"
        Me.datelabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.Silver
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(529, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(87, 28)
        Me.topbutpanel.TabIndex = 58
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.helpBut.Location = New System.Drawing.Point(3, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 23
        Me.helpBut.TabStop = False
        Me.helpBut.UseVisualStyleBackColor = False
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
        Me.texitbut.Location = New System.Drawing.Point(59, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 0
        Me.texitbut.TabStop = False
        Me.texitbut.Text = "      X"
        Me.texitbut.UseVisualStyleBackColor = False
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
        Me.Tminbut.Location = New System.Drawing.Point(31, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 0
        Me.Tminbut.TabStop = False
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'topLabel
        '
        Me.topLabel.BackColor = System.Drawing.Color.Transparent
        Me.topLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.topLabel.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.topLabel.ForeColor = System.Drawing.Color.Black
        Me.topLabel.Location = New System.Drawing.Point(0, 0)
        Me.topLabel.Name = "topLabel"
        Me.topLabel.Size = New System.Drawing.Size(629, 42)
        Me.topLabel.TabIndex = 6
        Me.topLabel.Text = "New Record"
        Me.topLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botPanel
        '
        Me.botPanel.BackColor = System.Drawing.Color.Gray
        Me.botPanel.BackgroundImage = My.Resources.Resources.butbar1
        Me.botPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botPanel.Location = New System.Drawing.Point(0, 657)
        Me.botPanel.Name = "botPanel"
        Me.botPanel.Size = New System.Drawing.Size(629, 24)
        Me.botPanel.TabIndex = 58
        '
        'inputform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(629, 681)
        Me.ControlBox = False
        Me.Controls.Add(Me.banklist)
        Me.Controls.Add(Me.fundspanel)
        Me.Controls.Add(Me.mainpanel)
        Me.Controls.Add(Me.topPanel)
        Me.Controls.Add(Me.botPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(645, 715)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(645, 715)
        Me.Name = "inputform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        Me.reconpanel.ResumeLayout(False)
        Me.reconpanel.PerformLayout()
        Me.depospanel.ResumeLayout(False)
        Me.mainpanel.ResumeLayout(False)
        Me.mainpanel.PerformLayout()
        Me.fundspanel.ResumeLayout(False)
        Me.fundspanel.PerformLayout()
        Me.topPanel.ResumeLayout(False)
        Me.topdatePanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        '
        'Controls of the Ledger generation (account, bulk deposit, reconciled date, collate panel)
        '
        Me.AccountBox = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.listcustBut = New System.Windows.Forms.Button
        Me.saveDesBut = New System.Windows.Forms.Button
        Me.delBut = New System.Windows.Forms.Button
        Me.printBut = New System.Windows.Forms.Button
        Me.okdoneBut = New System.Windows.Forms.Button
        Me.replaceActtBut = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.bulkDepBox = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.recdateBox = New System.Windows.Forms.TextBox
        Me.reconDatebox = New System.Windows.Forms.DateTimePicker
        Me.cleardatebut = New System.Windows.Forms.Button
        Me.tCalcBut = New System.Windows.Forms.Button
        Me.tZeroBut = New System.Windows.Forms.Button
        Me.pCalcBut = New System.Windows.Forms.Button
        Me.pZeroBut = New System.Windows.Forms.Button
        Me.okfundretbut = New System.Windows.Forms.Button
        Me.CollPanel = New System.Windows.Forms.Panel
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.collFundsBut = New System.Windows.Forms.Button
        Me.collDelBut = New System.Windows.Forms.Button
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.helpbox.Size = New System.Drawing.Size(242, 80)
        Me.TaxLabel.Size = New System.Drawing.Size(165, 23)
        Me.personlabel.Size = New System.Drawing.Size(165, 23)
        Me.Label25.Location = New System.Drawing.Point(230, 266) : Me.Label25.Size = New System.Drawing.Size(56, 22) : Me.Label25.Text = "Account"
        Me.AccountBox.Location = New System.Drawing.Point(288, 266) : Me.AccountBox.Size = New System.Drawing.Size(60, 22) : Me.AccountBox.Name = "AccountBox"
        Me.AccountBox.Tag = "Customer or supplier account number (0 = none)"
        Me.listcustBut.Location = New System.Drawing.Point(352, 264) : Me.listcustBut.Size = New System.Drawing.Size(134, 26) : Me.listcustBut.Text = "&Accounts list" : Me.listcustBut.Name = "listcustBut"
        Me.saveDesBut.Location = New System.Drawing.Point(489, 84) : Me.saveDesBut.Size = New System.Drawing.Size(124, 26) : Me.saveDesBut.Text = "<  Save &description" : Me.saveDesBut.Name = "saveDesBut"
        Me.delBut.Location = New System.Drawing.Point(489, 113) : Me.delBut.Size = New System.Drawing.Size(124, 24) : Me.delBut.Text = "&Delete quick name" : Me.delBut.Name = "delBut"
        Me.printBut.Location = New System.Drawing.Point(503, 140) : Me.printBut.Size = New System.Drawing.Size(110, 49) : Me.printBut.Text = "&Print" : Me.printBut.Name = "printBut"
        Me.printBut.Tag = "Print this transaction"
        Me.okdoneBut.Location = New System.Drawing.Point(503, 192) : Me.okdoneBut.Size = New System.Drawing.Size(110, 55) : Me.okdoneBut.Text = "Ok Save && &Done" : Me.okdoneBut.Name = "okdoneBut"
        Me.okdoneBut.Tag = "Save this transaction and close (no next entry)"
        Me.replaceActtBut.Visible = False : Me.replaceActtBut.Name = "replaceActtBut"
        Me.Label27.Location = New System.Drawing.Point(230, 206) : Me.Label27.Size = New System.Drawing.Size(90, 22) : Me.Label27.Text = "Bulk deposit $"
        Me.bulkDepBox.Location = New System.Drawing.Point(322, 206) : Me.bulkDepBox.Size = New System.Drawing.Size(92, 22) : Me.bulkDepBox.Name = "bulkDepBox"
        Me.bulkDepBox.Tag = "Bulk deposit amount this entry is banked with"
        Me.Label26.Location = New System.Drawing.Point(230, 236) : Me.Label26.Size = New System.Drawing.Size(90, 22) : Me.Label26.Text = "Reconciled on"
        Me.recdateBox.Location = New System.Drawing.Point(322, 236) : Me.recdateBox.Size = New System.Drawing.Size(92, 22) : Me.recdateBox.Name = "recdateBox"
        Me.recdateBox.Tag = "Statement date this entry was reconciled with (dd/mm/yyyy)"
        Me.reconDatebox.Location = New System.Drawing.Point(416, 236) : Me.reconDatebox.Size = New System.Drawing.Size(18, 22) : Me.reconDatebox.Name = "reconDatebox"
        Me.reconDatebox.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.reconDatebox.CalendarFont = New System.Drawing.Font("Arial", 8.25!)
        Me.cleardatebut.Location = New System.Drawing.Point(436, 236) : Me.cleardatebut.Size = New System.Drawing.Size(50, 22) : Me.cleardatebut.Text = "Clear" : Me.cleardatebut.Name = "cleardatebut"
        Me.tCalcBut.Location = New System.Drawing.Point(396, 296) : Me.tCalcBut.Size = New System.Drawing.Size(44, 22) : Me.tCalcBut.Text = "Calc" : Me.tCalcBut.Tag = "Work out the tax from the full amount"
        Me.tZeroBut.Location = New System.Drawing.Point(442, 296) : Me.tZeroBut.Size = New System.Drawing.Size(44, 22) : Me.tZeroBut.Text = "0" : Me.tZeroBut.Tag = "No tax"
        Me.pCalcBut.Location = New System.Drawing.Point(396, 326) : Me.pCalcBut.Size = New System.Drawing.Size(44, 22) : Me.pCalcBut.Text = "Calc" : Me.pCalcBut.Tag = "Work out the personal part"
        Me.pZeroBut.Location = New System.Drawing.Point(442, 326) : Me.pZeroBut.Size = New System.Drawing.Size(44, 22) : Me.pZeroBut.Text = "0" : Me.pZeroBut.Tag = "No personal part"
        Me.mainpanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label25, Me.AccountBox, Me.listcustBut, Me.saveDesBut, Me.delBut, Me.printBut, Me.okdoneBut, Me.replaceActtBut, Me.Label27, Me.bulkDepBox, Me.Label26, Me.recdateBox, Me.reconDatebox, Me.cleardatebut, Me.tCalcBut, Me.tZeroBut, Me.pCalcBut, Me.pZeroBut})
        Me.okfundretbut.Location = New System.Drawing.Point(27, 280) : Me.okfundretbut.Size = New System.Drawing.Size(243, 50) : Me.okfundretbut.Text = "Ok Save &Reverse Transfer" : Me.okfundretbut.Name = "okfundretbut"
        Me.okfundretbut.Tag = "Save the transfer the other way round"
        Me.fundspanel.Controls.Add(Me.okfundretbut)
        Me.CollPanel.Size = New System.Drawing.Size(299, 300) : Me.CollPanel.Visible = False : Me.CollPanel.Name = "CollPanel"
        Me.CollPanel.BackColor = System.Drawing.Color.FromArgb(244, 224, 161) : Me.CollPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Location = New System.Drawing.Point(15, 12) : Me.Label28.Size = New System.Drawing.Size(270, 27) : Me.Label28.Text = "Collated Transaction"
        Me.Label29.Location = New System.Drawing.Point(15, 45) : Me.Label29.Size = New System.Drawing.Size(270, 40) : Me.Label29.Text = "The collated total is below zero, so it cannot be paid as one bill."
        Me.Label30.Location = New System.Drawing.Point(15, 90) : Me.Label30.Size = New System.Drawing.Size(270, 40) : Me.Label30.Text = "Funds Transfer: move the total to the paying bank."
        Me.Label31.Location = New System.Drawing.Point(15, 135) : Me.Label31.Size = New System.Drawing.Size(270, 40) : Me.Label31.Text = "Delete: remove this collated entry."
        Me.Label33.Location = New System.Drawing.Point(15, 180) : Me.Label33.Size = New System.Drawing.Size(270, 20) : Me.Label33.Text = " "
        Me.collFundsBut.Location = New System.Drawing.Point(15, 230) : Me.collFundsBut.Size = New System.Drawing.Size(120, 50) : Me.collFundsBut.Text = "&Funds Transfer" : Me.collFundsBut.Name = "collFundsBut"
        Me.collDelBut.Location = New System.Drawing.Point(160, 230) : Me.collDelBut.Size = New System.Drawing.Size(120, 50) : Me.collDelBut.Text = "&Delete" : Me.collDelBut.Name = "collDelBut"
        Me.CollPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label28, Me.Label29, Me.Label30, Me.Label31, Me.Label33, Me.collFundsBut, Me.collDelBut})
        Me.Controls.Add(Me.CollPanel)
        Me.CollPanel.BringToFront()
        Me.ColumnHeader1.Width = 220
        Me.banklist.Columns.Add(Me.ColumnHeader1)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
