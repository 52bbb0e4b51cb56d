<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Importform
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.recordPanel = New System.Windows.Forms.Panel()
        Me.mainPanel = New System.Windows.Forms.Panel()
        Me.botPanel = New System.Windows.Forms.Panel()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.topPanel = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.bwNameBox = New System.Windows.Forms.TextBox()
        Me.FindBut = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.FieldsBox = New System.Windows.Forms.TextBox()
        Me.CrCk = New System.Windows.Forms.CheckBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.commaOpt = New System.Windows.Forms.RadioButton()
        Me.TabOpt = New System.Windows.Forms.RadioButton()
        Me.FromFileBox = New System.Windows.Forms.TextBox()
        Me.BrowseBut = New System.Windows.Forms.Button()
        Me.loadListBut = New System.Windows.Forms.Button()
        Me.noFileLabel = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.stockLabel = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.partnumRecBox = New System.Windows.Forms.TextBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.descRecBox = New System.Windows.Forms.TextBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.descRecBox2 = New System.Windows.Forms.TextBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.catalogRecBox = New System.Windows.Forms.TextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.buyRecBox = New System.Windows.Forms.TextBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.costRecBox = New System.Windows.Forms.TextBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.wholeRecBox = New System.Windows.Forms.TextBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.bulkRecBox = New System.Windows.Forms.TextBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.tradeRecBox = New System.Windows.Forms.TextBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.retailRecBox = New System.Windows.Forms.TextBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.stockRecBox = New System.Windows.Forms.TextBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.groupRecBox = New System.Windows.Forms.TextBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.groupDfBox = New System.Windows.Forms.TextBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.taxRecBox = New System.Windows.Forms.TextBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.taxDfBox = New System.Windows.Forms.TextBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.packRecBox = New System.Windows.Forms.TextBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.packDfBox = New System.Windows.Forms.TextBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.heldRecBox = New System.Windows.Forms.TextBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.heldDfBox = New System.Windows.Forms.TextBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.reorderRecBox = New System.Windows.Forms.TextBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.suppRecBox = New System.Windows.Forms.TextBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.suppDfBox = New System.Windows.Forms.TextBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.catRecBox = New System.Windows.Forms.TextBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.catDfBox = New System.Windows.Forms.TextBox()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.binRecBox = New System.Windows.Forms.TextBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.pictRecBox = New System.Windows.Forms.TextBox()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.NoteRecBox1 = New System.Windows.Forms.TextBox()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.NoteRecBox2 = New System.Windows.Forms.TextBox()
        Me.UndoButton = New System.Windows.Forms.Button()
        Me.savebut = New System.Windows.Forms.Button()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.ImportBut = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.countbox = New System.Windows.Forms.Label()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.topLabel = New System.Windows.Forms.Label()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.fieldsList = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.FileListBox1 = New System.Windows.Forms.ListBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1.SuspendLayout()
        Me.recordPanel.SuspendLayout()
        Me.mainPanel.SuspendLayout()
        Me.botPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.topPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(9, 9)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(30, 31)
        Me.Label42.Text = "1"
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(310, 10)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(30, 31)
        Me.Label43.Text = "2"
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(9, 61)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(30, 31)
        Me.Label44.Text = "3"
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(465, 10)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(30, 31)
        Me.Label45.Text = "4"
        '
        'Label170
        '
        Me.Label170.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.Location = New System.Drawing.Point(10, 113)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(30, 31)
        Me.Label170.Text = "5"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(45, 4)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(259, 17)
        Me.Label40.Text = "Give a name to save Conversion Setups too ."
        '
        'bwNameBox
        '
        Me.bwNameBox.Location = New System.Drawing.Point(44, 22)
        Me.bwNameBox.Name = "bwNameBox"
        Me.bwNameBox.Size = New System.Drawing.Size(180, 22)
        Me.bwNameBox.TabIndex = 1
        Me.bwNameBox.Tag = "Enter Name for the Conversion file,  The setups will save to this name.  OR Load an old one."
        '
        'FindBut
        '
        Me.FindBut.Location = New System.Drawing.Point(226, 22)
        Me.FindBut.Name = "FindBut"
        Me.FindBut.Size = New System.Drawing.Size(78, 25)
        Me.FindBut.TabIndex = 2
        Me.FindBut.Tag = "Click to Load old setups.     NOTE  the name of the file can be changed after an old one is loaded."
        Me.FindBut.Text = "&Load Old"
        Me.FindBut.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(337, 4)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(125, 17)
        Me.Label41.Text = "No. of  fields Per Part"
        '
        'FieldsBox
        '
        Me.FieldsBox.Location = New System.Drawing.Point(338, 22)
        Me.FieldsBox.MaxLength = 3
        Me.FieldsBox.Name = "FieldsBox"
        Me.FieldsBox.Size = New System.Drawing.Size(40, 22)
        Me.FieldsBox.TabIndex = 3
        Me.FieldsBox.Tag = "Enter the number of fields in one record.  or just put 99 in box and let the carrage return end each part."
        Me.FieldsBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CrCk
        '
        Me.CrCk.Location = New System.Drawing.Point(385, 27)
        Me.CrCk.Name = "CrCk"
        Me.CrCk.Size = New System.Drawing.Size(83, 20)
        Me.CrCk.TabIndex = 4
        Me.CrCk.Tag = "No need to set Fields just use the Carrage Return.  Note fields will preset to 99 "
        Me.CrCk.Text = "Use C&R"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(46, 58)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(200, 19)
        Me.Label39.Text = "Path && &Name of file to be Imported."
        '
        'commaOpt
        '
        Me.commaOpt.Checked = True
        Me.commaOpt.Location = New System.Drawing.Point(250, 58)
        Me.commaOpt.Name = "commaOpt"
        Me.commaOpt.Size = New System.Drawing.Size(140, 20)
        Me.commaOpt.TabIndex = 5
        Me.commaOpt.Tag = "Select this option if each field is separated with a comma."
        Me.commaOpt.Text = "Co&mma delimited   "
        '
        'TabOpt
        '
        Me.TabOpt.Location = New System.Drawing.Point(390, 58)
        Me.TabOpt.Name = "TabOpt"
        Me.TabOpt.Size = New System.Drawing.Size(109, 20)
        Me.TabOpt.TabIndex = 6
        Me.TabOpt.Tag = "Select this option if each field is separated with a Tab."
        Me.TabOpt.Text = "&Tab delimited"
        '
        'FromFileBox
        '
        Me.FromFileBox.Location = New System.Drawing.Point(44, 78)
        Me.FromFileBox.Name = "FromFileBox"
        Me.FromFileBox.Size = New System.Drawing.Size(449, 22)
        Me.FromFileBox.TabIndex = 7
        Me.FromFileBox.Tag = "Enter the Path and name of the csv file to be Imported. NOTE you must set the delimiter."
        '
        'BrowseBut
        '
        Me.BrowseBut.Location = New System.Drawing.Point(496, 78)
        Me.BrowseBut.Name = "BrowseBut"
        Me.BrowseBut.Size = New System.Drawing.Size(80, 24)
        Me.BrowseBut.TabIndex = 8
        Me.BrowseBut.Tag = "Click to Find the file to import."
        Me.BrowseBut.Text = "&Browse"
        Me.BrowseBut.UseVisualStyleBackColor = True
        '
        'loadListBut
        '
        Me.loadListBut.Location = New System.Drawing.Point(496, 8)
        Me.loadListBut.Name = "loadListBut"
        Me.loadListBut.Size = New System.Drawing.Size(80, 40)
        Me.loadListBut.TabIndex = 9
        Me.loadListBut.Tag = "Click to load the list to the right with field numbers and field text."
        Me.loadListBut.Text = "Load &Field Number list"
        Me.loadListBut.UseVisualStyleBackColor = True
        '
        'noFileLabel
        '
        Me.noFileLabel.Location = New System.Drawing.Point(104, 102)
        Me.noFileLabel.Name = "noFileLabel"
        Me.noFileLabel.Size = New System.Drawing.Size(293, 13)
        Me.noFileLabel.Text = "********** FILE NOT FOUND  OR LOADED *********"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(46, 118)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 19)
        Me.Label2.Text = "Import parts into"
        '
        'stockLabel
        '
        Me.stockLabel.Location = New System.Drawing.Point(170, 118)
        Me.stockLabel.Name = "stockLabel"
        Me.stockLabel.Size = New System.Drawing.Size(300, 19)
        Me.stockLabel.Tag = "The stock file highlighted in the Price Book list."
        Me.stockLabel.Text = ""
        '
        'Label100
        '
        Me.Label100.Location = New System.Drawing.Point(128, 152)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(103, 19)
        Me.Label100.Text = "Record Number"
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(368, 152)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(103, 19)
        Me.Label99.Text = "Record Number"
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(10, 175)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(116, 24)
        Me.Label101.Text = "Part Number"
        '
        'partnumRecBox
        '
        Me.partnumRecBox.Location = New System.Drawing.Point(128, 175)
        Me.partnumRecBox.MaxLength = 3
        Me.partnumRecBox.Name = "partnumRecBox"
        Me.partnumRecBox.Size = New System.Drawing.Size(38, 22)
        Me.partnumRecBox.TabIndex = 10
        Me.partnumRecBox.Tag = "Enter the Record  number for the Part Number From the List of fields."
        Me.partnumRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(10, 200)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(116, 24)
        Me.Label102.Text = "Description"
        '
        'descRecBox
        '
        Me.descRecBox.Location = New System.Drawing.Point(128, 200)
        Me.descRecBox.MaxLength = 3
        Me.descRecBox.Name = "descRecBox"
        Me.descRecBox.Size = New System.Drawing.Size(38, 22)
        Me.descRecBox.TabIndex = 11
        Me.descRecBox.Tag = "Enter the Record  number for the Description From the List of fields."
        Me.descRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label103
        '
        Me.Label103.Location = New System.Drawing.Point(170, 200)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(30, 22)
        Me.Label103.Text = "and"
        '
        'descRecBox2
        '
        Me.descRecBox2.Location = New System.Drawing.Point(200, 200)
        Me.descRecBox2.MaxLength = 3
        Me.descRecBox2.Name = "descRecBox2"
        Me.descRecBox2.Size = New System.Drawing.Size(38, 22)
        Me.descRecBox2.TabIndex = 12
        Me.descRecBox2.Tag = "Enter the Record  number if more of the Description is in a differant field From the List of fields."
        Me.descRecBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(10, 225)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(116, 24)
        Me.Label104.Text = "Catalogue No."
        '
        'catalogRecBox
        '
        Me.catalogRecBox.Location = New System.Drawing.Point(128, 225)
        Me.catalogRecBox.MaxLength = 3
        Me.catalogRecBox.Name = "catalogRecBox"
        Me.catalogRecBox.Size = New System.Drawing.Size(38, 22)
        Me.catalogRecBox.TabIndex = 13
        Me.catalogRecBox.Tag = "Enter the Record  number for the Catalogue Number From the List of fields."
        Me.catalogRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(10, 250)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(116, 24)
        Me.Label105.Text = "Buy Price"
        '
        'buyRecBox
        '
        Me.buyRecBox.Location = New System.Drawing.Point(128, 250)
        Me.buyRecBox.MaxLength = 3
        Me.buyRecBox.Name = "buyRecBox"
        Me.buyRecBox.Size = New System.Drawing.Size(38, 22)
        Me.buyRecBox.TabIndex = 14
        Me.buyRecBox.Tag = "Enter the Record  number for the Buy Price From the List of fields."
        Me.buyRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(10, 275)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(116, 24)
        Me.Label106.Text = "Cost Price"
        '
        'costRecBox
        '
        Me.costRecBox.Location = New System.Drawing.Point(128, 275)
        Me.costRecBox.MaxLength = 3
        Me.costRecBox.Name = "costRecBox"
        Me.costRecBox.Size = New System.Drawing.Size(38, 22)
        Me.costRecBox.TabIndex = 15
        Me.costRecBox.Tag = "Enter the Record  number for the Cost Price.  Leave blank to use the Buy Price From the List of fields."
        Me.costRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label107
        '
        Me.Label107.Location = New System.Drawing.Point(10, 300)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(116, 24)
        Me.Label107.Text = "Wholesale Price"
        '
        'wholeRecBox
        '
        Me.wholeRecBox.Location = New System.Drawing.Point(128, 300)
        Me.wholeRecBox.MaxLength = 3
        Me.wholeRecBox.Name = "wholeRecBox"
        Me.wholeRecBox.Size = New System.Drawing.Size(38, 22)
        Me.wholeRecBox.TabIndex = 16
        Me.wholeRecBox.Tag = "Enter the Record  number for the Wholesale Price From the List of fields."
        Me.wholeRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label108
        '
        Me.Label108.Location = New System.Drawing.Point(10, 325)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(116, 24)
        Me.Label108.Text = "Bulk Price"
        '
        'bulkRecBox
        '
        Me.bulkRecBox.Location = New System.Drawing.Point(128, 325)
        Me.bulkRecBox.MaxLength = 3
        Me.bulkRecBox.Name = "bulkRecBox"
        Me.bulkRecBox.Size = New System.Drawing.Size(38, 22)
        Me.bulkRecBox.TabIndex = 17
        Me.bulkRecBox.Tag = "Enter the Record  number for the Bulk Price From the List of fields."
        Me.bulkRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label109
        '
        Me.Label109.Location = New System.Drawing.Point(10, 350)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(116, 24)
        Me.Label109.Text = "Trade Price"
        '
        'tradeRecBox
        '
        Me.tradeRecBox.Location = New System.Drawing.Point(128, 350)
        Me.tradeRecBox.MaxLength = 3
        Me.tradeRecBox.Name = "tradeRecBox"
        Me.tradeRecBox.Size = New System.Drawing.Size(38, 22)
        Me.tradeRecBox.TabIndex = 18
        Me.tradeRecBox.Tag = "Enter the Record  number for the Trade Price From the List of fields."
        Me.tradeRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label110
        '
        Me.Label110.Location = New System.Drawing.Point(10, 375)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(116, 24)
        Me.Label110.Text = "Retail Price"
        '
        'retailRecBox
        '
        Me.retailRecBox.Location = New System.Drawing.Point(128, 375)
        Me.retailRecBox.MaxLength = 3
        Me.retailRecBox.Name = "retailRecBox"
        Me.retailRecBox.Size = New System.Drawing.Size(38, 22)
        Me.retailRecBox.TabIndex = 19
        Me.retailRecBox.Tag = "Enter the Record  number for the Retail Price From the List of fields."
        Me.retailRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label111
        '
        Me.Label111.Location = New System.Drawing.Point(10, 400)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(116, 24)
        Me.Label111.Text = "In Stock"
        '
        'stockRecBox
        '
        Me.stockRecBox.Location = New System.Drawing.Point(128, 400)
        Me.stockRecBox.MaxLength = 3
        Me.stockRecBox.Name = "stockRecBox"
        Me.stockRecBox.Size = New System.Drawing.Size(38, 22)
        Me.stockRecBox.TabIndex = 20
        Me.stockRecBox.Tag = "Enter the Record  number for the Stock on hand From the List of fields."
        Me.stockRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label112
        '
        Me.Label112.Location = New System.Drawing.Point(250, 175)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(116, 24)
        Me.Label112.Text = "Group Name"
        '
        'groupRecBox
        '
        Me.groupRecBox.Location = New System.Drawing.Point(368, 175)
        Me.groupRecBox.MaxLength = 3
        Me.groupRecBox.Name = "groupRecBox"
        Me.groupRecBox.Size = New System.Drawing.Size(38, 22)
        Me.groupRecBox.TabIndex = 21
        Me.groupRecBox.Tag = "Enter the Record  number for the Group Name From the List of fields.  Note leave blank to use the Default."
        Me.groupRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label113
        '
        Me.Label113.Location = New System.Drawing.Point(410, 175)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(100, 22)
        Me.Label113.Text = " or    Default"
        '
        'groupDfBox
        '
        Me.groupDfBox.Location = New System.Drawing.Point(512, 175)
        Me.groupDfBox.MaxLength = 15
        Me.groupDfBox.Name = "groupDfBox"
        Me.groupDfBox.Size = New System.Drawing.Size(90, 22)
        Me.groupDfBox.TabIndex = 22
        Me.groupDfBox.Tag = "Enter the Group Name for every part."
        Me.groupDfBox.Text = ""
        Me.groupDfBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label114
        '
        Me.Label114.Location = New System.Drawing.Point(250, 200)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(116, 24)
        Me.Label114.Text = "Tax %"
        '
        'taxRecBox
        '
        Me.taxRecBox.Location = New System.Drawing.Point(368, 200)
        Me.taxRecBox.MaxLength = 3
        Me.taxRecBox.Name = "taxRecBox"
        Me.taxRecBox.Size = New System.Drawing.Size(38, 22)
        Me.taxRecBox.TabIndex = 23
        Me.taxRecBox.Tag = "Enter the Record  number for the Tax rate From the List of fields.  Note leave blank to use the Default."
        Me.taxRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label115
        '
        Me.Label115.Location = New System.Drawing.Point(410, 200)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(100, 22)
        Me.Label115.Text = " or    Default"
        '
        'taxDfBox
        '
        Me.taxDfBox.Location = New System.Drawing.Point(512, 200)
        Me.taxDfBox.MaxLength = 4
        Me.taxDfBox.Name = "taxDfBox"
        Me.taxDfBox.Size = New System.Drawing.Size(90, 22)
        Me.taxDfBox.TabIndex = 24
        Me.taxDfBox.Tag = "Enter the Tax rate in percent."
        Me.taxDfBox.Text = "10"
        Me.taxDfBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label116
        '
        Me.Label116.Location = New System.Drawing.Point(250, 225)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(116, 24)
        Me.Label116.Text = "Per Pack"
        '
        'packRecBox
        '
        Me.packRecBox.Location = New System.Drawing.Point(368, 225)
        Me.packRecBox.MaxLength = 3
        Me.packRecBox.Name = "packRecBox"
        Me.packRecBox.Size = New System.Drawing.Size(38, 22)
        Me.packRecBox.TabIndex = 25
        Me.packRecBox.Tag = "Enter the Record  number for the Per Pack Quantity From the List of fields.  Note leave blank to use the Default."
        Me.packRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label117
        '
        Me.Label117.Location = New System.Drawing.Point(410, 225)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(100, 22)
        Me.Label117.Text = " or    Default"
        '
        'packDfBox
        '
        Me.packDfBox.Location = New System.Drawing.Point(512, 225)
        Me.packDfBox.MaxLength = 6
        Me.packDfBox.Name = "packDfBox"
        Me.packDfBox.Size = New System.Drawing.Size(90, 22)
        Me.packDfBox.TabIndex = 26
        Me.packDfBox.Tag = "Enter the Per Pack Quantity."
        Me.packDfBox.Text = "1"
        Me.packDfBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label118
        '
        Me.Label118.Location = New System.Drawing.Point(250, 250)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(116, 24)
        Me.Label118.Text = "Normally Held"
        '
        'heldRecBox
        '
        Me.heldRecBox.Location = New System.Drawing.Point(368, 250)
        Me.heldRecBox.MaxLength = 3
        Me.heldRecBox.Name = "heldRecBox"
        Me.heldRecBox.Size = New System.Drawing.Size(38, 22)
        Me.heldRecBox.TabIndex = 27
        Me.heldRecBox.Tag = "Enter the Record  number for the Normally Held amount From the List of fields.  Note leave blank to use the Default."
        Me.heldRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label119
        '
        Me.Label119.Location = New System.Drawing.Point(410, 250)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(100, 22)
        Me.Label119.Text = " or    Default"
        '
        'heldDfBox
        '
        Me.heldDfBox.Location = New System.Drawing.Point(512, 250)
        Me.heldDfBox.MaxLength = 6
        Me.heldDfBox.Name = "heldDfBox"
        Me.heldDfBox.Size = New System.Drawing.Size(90, 22)
        Me.heldDfBox.TabIndex = 28
        Me.heldDfBox.Tag = "Enter the Normally Held stock amount."
        Me.heldDfBox.Text = "0"
        Me.heldDfBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label120
        '
        Me.Label120.Location = New System.Drawing.Point(250, 275)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(116, 24)
        Me.Label120.Text = "Re-Order At"
        '
        'reorderRecBox
        '
        Me.reorderRecBox.Location = New System.Drawing.Point(368, 275)
        Me.reorderRecBox.MaxLength = 3
        Me.reorderRecBox.Name = "reorderRecBox"
        Me.reorderRecBox.Size = New System.Drawing.Size(38, 22)
        Me.reorderRecBox.TabIndex = 29
        Me.reorderRecBox.Tag = "Enter the Record  number for the Re-Order level From the List of fields.  Note leave blank to use the Default."
        Me.reorderRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label121
        '
        Me.Label121.Location = New System.Drawing.Point(250, 300)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(116, 24)
        Me.Label121.Text = "Supplier No."
        '
        'suppRecBox
        '
        Me.suppRecBox.Location = New System.Drawing.Point(368, 300)
        Me.suppRecBox.MaxLength = 3
        Me.suppRecBox.Name = "suppRecBox"
        Me.suppRecBox.Size = New System.Drawing.Size(38, 22)
        Me.suppRecBox.TabIndex = 30
        Me.suppRecBox.Tag = "Enter the Record  number for the Supplier account number From the List of fields.  Note leave blank to use the Default."
        Me.suppRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label122
        '
        Me.Label122.Location = New System.Drawing.Point(410, 300)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(100, 22)
        Me.Label122.Text = " or    Default"
        '
        'suppDfBox
        '
        Me.suppDfBox.Location = New System.Drawing.Point(512, 300)
        Me.suppDfBox.MaxLength = 5
        Me.suppDfBox.Name = "suppDfBox"
        Me.suppDfBox.Size = New System.Drawing.Size(90, 22)
        Me.suppDfBox.TabIndex = 31
        Me.suppDfBox.Tag = "Enter the Supplier account number."
        Me.suppDfBox.Text = "0"
        Me.suppDfBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label123
        '
        Me.Label123.Location = New System.Drawing.Point(250, 325)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(116, 24)
        Me.Label123.Text = "Category No."
        '
        'catRecBox
        '
        Me.catRecBox.Location = New System.Drawing.Point(368, 325)
        Me.catRecBox.MaxLength = 3
        Me.catRecBox.Name = "catRecBox"
        Me.catRecBox.Size = New System.Drawing.Size(38, 22)
        Me.catRecBox.TabIndex = 32
        Me.catRecBox.Tag = "Enter the Record  number for the Category number (101-150) From the List of fields.  Note leave blank to use the Default."
        Me.catRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label124
        '
        Me.Label124.Location = New System.Drawing.Point(410, 325)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(100, 22)
        Me.Label124.Text = " or    Default"
        '
        'catDfBox
        '
        Me.catDfBox.Location = New System.Drawing.Point(512, 325)
        Me.catDfBox.MaxLength = 3
        Me.catDfBox.Name = "catDfBox"
        Me.catDfBox.Size = New System.Drawing.Size(90, 22)
        Me.catDfBox.TabIndex = 33
        Me.catDfBox.Tag = "Enter the Category number 101 to 150."
        Me.catDfBox.Text = "101"
        Me.catDfBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label125
        '
        Me.Label125.Location = New System.Drawing.Point(250, 350)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(116, 24)
        Me.Label125.Text = "Bin No."
        '
        'binRecBox
        '
        Me.binRecBox.Location = New System.Drawing.Point(368, 350)
        Me.binRecBox.MaxLength = 3
        Me.binRecBox.Name = "binRecBox"
        Me.binRecBox.Size = New System.Drawing.Size(38, 22)
        Me.binRecBox.TabIndex = 34
        Me.binRecBox.Tag = "Enter the Record  number for the Bin number From the List of fields.  Note leave blank to use the Default."
        Me.binRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label126
        '
        Me.Label126.Location = New System.Drawing.Point(250, 375)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(116, 24)
        Me.Label126.Text = "Picture File"
        '
        'pictRecBox
        '
        Me.pictRecBox.Location = New System.Drawing.Point(368, 375)
        Me.pictRecBox.MaxLength = 3
        Me.pictRecBox.Name = "pictRecBox"
        Me.pictRecBox.Size = New System.Drawing.Size(38, 22)
        Me.pictRecBox.TabIndex = 35
        Me.pictRecBox.Tag = "Enter the Record  number for the picture file name From the List of fields.  Note leave blank to use the Default."
        Me.pictRecBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label127
        '
        Me.Label127.Location = New System.Drawing.Point(250, 400)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(116, 24)
        Me.Label127.Text = "Note"
        '
        'NoteRecBox1
        '
        Me.NoteRecBox1.Location = New System.Drawing.Point(368, 400)
        Me.NoteRecBox1.MaxLength = 3
        Me.NoteRecBox1.Name = "NoteRecBox1"
        Me.NoteRecBox1.Size = New System.Drawing.Size(38, 22)
        Me.NoteRecBox1.TabIndex = 36
        Me.NoteRecBox1.Tag = "Enter the Record  number for the Note From the List of fields.  Note leave blank to use the Default."
        Me.NoteRecBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label128
        '
        Me.Label128.Location = New System.Drawing.Point(410, 400)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(30, 22)
        Me.Label128.Text = "and"
        '
        'NoteRecBox2
        '
        Me.NoteRecBox2.Location = New System.Drawing.Point(440, 400)
        Me.NoteRecBox2.MaxLength = 3
        Me.NoteRecBox2.Name = "NoteRecBox2"
        Me.NoteRecBox2.Size = New System.Drawing.Size(38, 22)
        Me.NoteRecBox2.TabIndex = 37
        Me.NoteRecBox2.Tag = "Enter the Record  number if more of the Note is in a differant field From the List of fields."
        Me.NoteRecBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'UndoButton
        '
        Me.UndoButton.Location = New System.Drawing.Point(12, 435)
        Me.UndoButton.Name = "UndoButton"
        Me.UndoButton.Size = New System.Drawing.Size(83, 68)
        Me.UndoButton.TabIndex = 38
        Me.UndoButton.Tag = "Click to  Undo Imported parts as per Pre-Imported state."
        Me.UndoButton.Text = "&Undo Import"
        Me.UndoButton.UseVisualStyleBackColor = True
        '
        'savebut
        '
        Me.savebut.Location = New System.Drawing.Point(102, 435)
        Me.savebut.Name = "savebut"
        Me.savebut.Size = New System.Drawing.Size(83, 68)
        Me.savebut.TabIndex = 39
        Me.savebut.Tag = "Click to save setup changes ."
        Me.savebut.Text = " Save S&etups"
        Me.savebut.UseVisualStyleBackColor = True
        '
        'exitbut
        '
        Me.exitbut.Location = New System.Drawing.Point(12, 509)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(83, 68)
        Me.exitbut.TabIndex = 40
        Me.exitbut.Tag = "Click to exit without saving changes"
        Me.exitbut.Text = "E&xit"
        Me.exitbut.UseVisualStyleBackColor = True
        '
        'ImportBut
        '
        Me.ImportBut.Location = New System.Drawing.Point(102, 509)
        Me.ImportBut.Name = "ImportBut"
        Me.ImportBut.Size = New System.Drawing.Size(83, 68)
        Me.ImportBut.TabIndex = 41
        Me.ImportBut.Tag = "Click to  Import parts as per selected."
        Me.ImportBut.Text = "Do &Import"
        Me.ImportBut.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 50)
        Me.Label1.Text = "Parts Imported"
        '
        'countbox
        '
        Me.countbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.countbox.Location = New System.Drawing.Point(150, 8)
        Me.countbox.Name = "countbox"
        Me.countbox.Size = New System.Drawing.Size(120, 50)
        Me.countbox.Text = "000000"
        '
        'helpbox
        '
        Me.helpbox.Location = New System.Drawing.Point(14, 7)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(808, 18)
        Me.helpbox.Text = "Help Box"
        '
        'topLabel
        '
        Me.topLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.topLabel.Location = New System.Drawing.Point(0, 0)
        Me.topLabel.Name = "topLabel"
        Me.topLabel.Size = New System.Drawing.Size(706, 42)
        Me.topLabel.Text = "Import Parts into a Stock file."
        '
        'helpBut
        '
        Me.helpBut.Location = New System.Drawing.Point(0, 0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.Tag = "Click for help"
        Me.helpBut.Text = "?"
        Me.helpBut.UseVisualStyleBackColor = True
        '
        'Tminbut
        '
        Me.Tminbut.Location = New System.Drawing.Point(28, 0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.Tag = "Click to minimize "
        Me.Tminbut.Text = "_"
        Me.Tminbut.UseVisualStyleBackColor = True
        '
        'tmaxbut
        '
        Me.tmaxbut.Location = New System.Drawing.Point(56, 0)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.Tag = "Click to resize "
        Me.tmaxbut.Text = "[]"
        Me.tmaxbut.UseVisualStyleBackColor = True
        '
        'texitbut
        '
        Me.texitbut.Location = New System.Drawing.Point(84, 0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.Tag = "Click to exit without saving changes"
        Me.texitbut.Text = "X"
        Me.texitbut.UseVisualStyleBackColor = True
        '
        'fieldsList
        '
        Me.fieldsList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.fieldsList.FullRowSelect = True
        Me.fieldsList.GridLines = True
        Me.fieldsList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.fieldsList.HideSelection = False
        Me.fieldsList.Location = New System.Drawing.Point(615, 7)
        Me.fieldsList.MultiSelect = False
        Me.fieldsList.Name = "fieldsList"
        Me.fieldsList.Size = New System.Drawing.Size(204, 543)
        Me.fieldsList.TabIndex = 90
        Me.fieldsList.Tag = "This list shows the record numbers for each field.   Note line feeds and carrage returns are shown in blue."
        Me.fieldsList.UseCompatibleStateImageBehavior = False
        Me.fieldsList.View = System.Windows.Forms.View.Details
        Me.fieldsList.VirtualMode = True
        Me.ColumnHeader1.Text = "FIELD RECORD NUMBERS"
        Me.ColumnHeader1.Width = 180
        '
        'FileListBox1
        '
        Me.FileListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileListBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FileListBox1.Location = New System.Drawing.Point(57, 98)
        Me.FileListBox1.Name = "FileListBox1"
        Me.FileListBox1.Size = New System.Drawing.Size(180, 292)
        Me.FileListBox1.Sorted = True
        Me.FileListBox1.TabIndex = 91
        Me.FileListBox1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Controls.Add(Me.Label170)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Controls.Add(Me.bwNameBox)
        Me.Panel1.Controls.Add(Me.FindBut)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.FieldsBox)
        Me.Panel1.Controls.Add(Me.CrCk)
        Me.Panel1.Controls.Add(Me.Label39)
        Me.Panel1.Controls.Add(Me.commaOpt)
        Me.Panel1.Controls.Add(Me.TabOpt)
        Me.Panel1.Controls.Add(Me.FromFileBox)
        Me.Panel1.Controls.Add(Me.BrowseBut)
        Me.Panel1.Controls.Add(Me.loadListBut)
        Me.Panel1.Controls.Add(Me.noFileLabel)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.stockLabel)
        Me.Panel1.Location = New System.Drawing.Point(13, 7)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(591, 142)
        '
        'recordPanel
        '
        Me.recordPanel.Controls.Add(Me.Label1)
        Me.recordPanel.Controls.Add(Me.countbox)
        Me.recordPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.recordPanel.Visible = False
        Me.recordPanel.Location = New System.Drawing.Point(174, 220)
        Me.recordPanel.Name = "recordPanel"
        Me.recordPanel.Size = New System.Drawing.Size(286, 68)
        '
        'mainPanel
        '
        Me.mainPanel.Controls.Add(Me.recordPanel)
        Me.mainPanel.Controls.Add(Me.Label100)
        Me.mainPanel.Controls.Add(Me.Label99)
        Me.mainPanel.Controls.Add(Me.Label101)
        Me.mainPanel.Controls.Add(Me.partnumRecBox)
        Me.mainPanel.Controls.Add(Me.Label102)
        Me.mainPanel.Controls.Add(Me.descRecBox)
        Me.mainPanel.Controls.Add(Me.Label103)
        Me.mainPanel.Controls.Add(Me.descRecBox2)
        Me.mainPanel.Controls.Add(Me.Label104)
        Me.mainPanel.Controls.Add(Me.catalogRecBox)
        Me.mainPanel.Controls.Add(Me.Label105)
        Me.mainPanel.Controls.Add(Me.buyRecBox)
        Me.mainPanel.Controls.Add(Me.Label106)
        Me.mainPanel.Controls.Add(Me.costRecBox)
        Me.mainPanel.Controls.Add(Me.Label107)
        Me.mainPanel.Controls.Add(Me.wholeRecBox)
        Me.mainPanel.Controls.Add(Me.Label108)
        Me.mainPanel.Controls.Add(Me.bulkRecBox)
        Me.mainPanel.Controls.Add(Me.Label109)
        Me.mainPanel.Controls.Add(Me.tradeRecBox)
        Me.mainPanel.Controls.Add(Me.Label110)
        Me.mainPanel.Controls.Add(Me.retailRecBox)
        Me.mainPanel.Controls.Add(Me.Label111)
        Me.mainPanel.Controls.Add(Me.stockRecBox)
        Me.mainPanel.Controls.Add(Me.Label112)
        Me.mainPanel.Controls.Add(Me.groupRecBox)
        Me.mainPanel.Controls.Add(Me.Label113)
        Me.mainPanel.Controls.Add(Me.groupDfBox)
        Me.mainPanel.Controls.Add(Me.Label114)
        Me.mainPanel.Controls.Add(Me.taxRecBox)
        Me.mainPanel.Controls.Add(Me.Label115)
        Me.mainPanel.Controls.Add(Me.taxDfBox)
        Me.mainPanel.Controls.Add(Me.Label116)
        Me.mainPanel.Controls.Add(Me.packRecBox)
        Me.mainPanel.Controls.Add(Me.Label117)
        Me.mainPanel.Controls.Add(Me.packDfBox)
        Me.mainPanel.Controls.Add(Me.Label118)
        Me.mainPanel.Controls.Add(Me.heldRecBox)
        Me.mainPanel.Controls.Add(Me.Label119)
        Me.mainPanel.Controls.Add(Me.heldDfBox)
        Me.mainPanel.Controls.Add(Me.Label120)
        Me.mainPanel.Controls.Add(Me.reorderRecBox)
        Me.mainPanel.Controls.Add(Me.Label121)
        Me.mainPanel.Controls.Add(Me.suppRecBox)
        Me.mainPanel.Controls.Add(Me.Label122)
        Me.mainPanel.Controls.Add(Me.suppDfBox)
        Me.mainPanel.Controls.Add(Me.Label123)
        Me.mainPanel.Controls.Add(Me.catRecBox)
        Me.mainPanel.Controls.Add(Me.Label124)
        Me.mainPanel.Controls.Add(Me.catDfBox)
        Me.mainPanel.Controls.Add(Me.Label125)
        Me.mainPanel.Controls.Add(Me.binRecBox)
        Me.mainPanel.Controls.Add(Me.Label126)
        Me.mainPanel.Controls.Add(Me.pictRecBox)
        Me.mainPanel.Controls.Add(Me.Label127)
        Me.mainPanel.Controls.Add(Me.NoteRecBox1)
        Me.mainPanel.Controls.Add(Me.Label128)
        Me.mainPanel.Controls.Add(Me.NoteRecBox2)
        Me.mainPanel.Controls.Add(Me.UndoButton)
        Me.mainPanel.Controls.Add(Me.savebut)
        Me.mainPanel.Controls.Add(Me.exitbut)
        Me.mainPanel.Controls.Add(Me.ImportBut)
        Me.mainPanel.Controls.Add(Me.Panel1)
        Me.mainPanel.Controls.Add(Me.fieldsList)
        Me.mainPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mainPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.mainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mainPanel.Name = "mainPanel"
        '
        'botPanel
        '
        Me.botPanel.Controls.Add(Me.helpbox)
        Me.botPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.botPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botPanel.Name = "botPanel"
        Me.botPanel.Size = New System.Drawing.Size(834, 32)
        '
        'topbutpanel
        '
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Location = New System.Drawing.Point(707, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(114, 28)
        '
        'topPanel
        '
        Me.topPanel.Controls.Add(Me.topLabel)
        Me.topPanel.Controls.Add(Me.topbutpanel)
        Me.topPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.topPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(834, 42)
        '
        'Importform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(834, 659)
        Me.ControlBox = False
        Me.Controls.Add(Me.FileListBox1)
        Me.Controls.Add(Me.mainPanel)
        Me.Controls.Add(Me.botPanel)
        Me.Controls.Add(Me.topPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(850, 698)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(200, 200)
        Me.Name = "Importform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "importform"
        Me.topPanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.botPanel.ResumeLayout(False)
        Me.mainPanel.ResumeLayout(False)
        Me.recordPanel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents recordPanel As System.Windows.Forms.Panel
    Friend WithEvents mainPanel As System.Windows.Forms.Panel
    Friend WithEvents botPanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents topPanel As System.Windows.Forms.Panel
    Friend Label42 As System.Windows.Forms.Label
    Friend Label43 As System.Windows.Forms.Label
    Friend Label44 As System.Windows.Forms.Label
    Friend Label45 As System.Windows.Forms.Label
    Friend Label170 As System.Windows.Forms.Label
    Friend Label40 As System.Windows.Forms.Label
    Friend WithEvents bwNameBox As System.Windows.Forms.TextBox
    Friend WithEvents FindBut As System.Windows.Forms.Button
    Friend Label41 As System.Windows.Forms.Label
    Friend WithEvents FieldsBox As System.Windows.Forms.TextBox
    Friend WithEvents CrCk As System.Windows.Forms.CheckBox
    Friend Label39 As System.Windows.Forms.Label
    Friend WithEvents commaOpt As System.Windows.Forms.RadioButton
    Friend WithEvents TabOpt As System.Windows.Forms.RadioButton
    Friend WithEvents FromFileBox As System.Windows.Forms.TextBox
    Friend WithEvents BrowseBut As System.Windows.Forms.Button
    Friend WithEvents loadListBut As System.Windows.Forms.Button
    Friend noFileLabel As System.Windows.Forms.Label
    Friend Label2 As System.Windows.Forms.Label
    Friend stockLabel As System.Windows.Forms.Label
    Friend Label100 As System.Windows.Forms.Label
    Friend Label99 As System.Windows.Forms.Label
    Friend Label101 As System.Windows.Forms.Label
    Friend WithEvents partnumRecBox As System.Windows.Forms.TextBox
    Friend Label102 As System.Windows.Forms.Label
    Friend WithEvents descRecBox As System.Windows.Forms.TextBox
    Friend Label103 As System.Windows.Forms.Label
    Friend WithEvents descRecBox2 As System.Windows.Forms.TextBox
    Friend Label104 As System.Windows.Forms.Label
    Friend WithEvents catalogRecBox As System.Windows.Forms.TextBox
    Friend Label105 As System.Windows.Forms.Label
    Friend WithEvents buyRecBox As System.Windows.Forms.TextBox
    Friend Label106 As System.Windows.Forms.Label
    Friend WithEvents costRecBox As System.Windows.Forms.TextBox
    Friend Label107 As System.Windows.Forms.Label
    Friend WithEvents wholeRecBox As System.Windows.Forms.TextBox
    Friend Label108 As System.Windows.Forms.Label
    Friend WithEvents bulkRecBox As System.Windows.Forms.TextBox
    Friend Label109 As System.Windows.Forms.Label
    Friend WithEvents tradeRecBox As System.Windows.Forms.TextBox
    Friend Label110 As System.Windows.Forms.Label
    Friend WithEvents retailRecBox As System.Windows.Forms.TextBox
    Friend Label111 As System.Windows.Forms.Label
    Friend WithEvents stockRecBox As System.Windows.Forms.TextBox
    Friend Label112 As System.Windows.Forms.Label
    Friend WithEvents groupRecBox As System.Windows.Forms.TextBox
    Friend Label113 As System.Windows.Forms.Label
    Friend WithEvents groupDfBox As System.Windows.Forms.TextBox
    Friend Label114 As System.Windows.Forms.Label
    Friend WithEvents taxRecBox As System.Windows.Forms.TextBox
    Friend Label115 As System.Windows.Forms.Label
    Friend WithEvents taxDfBox As System.Windows.Forms.TextBox
    Friend Label116 As System.Windows.Forms.Label
    Friend WithEvents packRecBox As System.Windows.Forms.TextBox
    Friend Label117 As System.Windows.Forms.Label
    Friend WithEvents packDfBox As System.Windows.Forms.TextBox
    Friend Label118 As System.Windows.Forms.Label
    Friend WithEvents heldRecBox As System.Windows.Forms.TextBox
    Friend Label119 As System.Windows.Forms.Label
    Friend WithEvents heldDfBox As System.Windows.Forms.TextBox
    Friend Label120 As System.Windows.Forms.Label
    Friend WithEvents reorderRecBox As System.Windows.Forms.TextBox
    Friend Label121 As System.Windows.Forms.Label
    Friend WithEvents suppRecBox As System.Windows.Forms.TextBox
    Friend Label122 As System.Windows.Forms.Label
    Friend WithEvents suppDfBox As System.Windows.Forms.TextBox
    Friend Label123 As System.Windows.Forms.Label
    Friend WithEvents catRecBox As System.Windows.Forms.TextBox
    Friend Label124 As System.Windows.Forms.Label
    Friend WithEvents catDfBox As System.Windows.Forms.TextBox
    Friend Label125 As System.Windows.Forms.Label
    Friend WithEvents binRecBox As System.Windows.Forms.TextBox
    Friend Label126 As System.Windows.Forms.Label
    Friend WithEvents pictRecBox As System.Windows.Forms.TextBox
    Friend Label127 As System.Windows.Forms.Label
    Friend WithEvents NoteRecBox1 As System.Windows.Forms.TextBox
    Friend Label128 As System.Windows.Forms.Label
    Friend WithEvents NoteRecBox2 As System.Windows.Forms.TextBox
    Friend WithEvents UndoButton As System.Windows.Forms.Button
    Friend WithEvents savebut As System.Windows.Forms.Button
    Friend WithEvents exitbut As System.Windows.Forms.Button
    Friend WithEvents ImportBut As System.Windows.Forms.Button
    Friend Label1 As System.Windows.Forms.Label
    Friend countbox As System.Windows.Forms.Label
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend topLabel As System.Windows.Forms.Label
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents fieldsList As System.Windows.Forms.ListView
    Friend ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents FileListBox1 As System.Windows.Forms.ListBox
    Friend OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
