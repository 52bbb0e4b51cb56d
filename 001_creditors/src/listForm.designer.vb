Partial Class listForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(listForm))
        Me.Listall = New System.Windows.Forms.ListView
        Me.recnumCol = New System.Windows.Forms.ColumnHeader
        Me.datecol = New System.Windows.Forms.ColumnHeader
        Me.catCol = New System.Windows.Forms.ColumnHeader
        Me.NameCol = New System.Windows.Forms.ColumnHeader
        Me.invcol = New System.Windows.Forms.ColumnHeader
        Me.OrdCol = New System.Windows.Forms.ColumnHeader
        Me.agecol = New System.Windows.Forms.ColumnHeader
        Me.TaxCol = New System.Windows.Forms.ColumnHeader
        Me.AmtCol = New System.Windows.Forms.ColumnHeader
        Me.desCol = New System.Windows.Forms.ColumnHeader
        Me.PerCol = New System.Windows.Forms.ColumnHeader
        Me.ActCol = New System.Windows.Forms.ColumnHeader
        Me.crdate = New System.Windows.Forms.ColumnHeader
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.RareGraphicsExport = New RareFind.DigitalDocumentCreation.Graphics(Me.components)
        Me.totalPanel = New System.Windows.Forms.Panel
        Me.RefreshBut = New System.Windows.Forms.Button
        Me.taggedbut = New System.Windows.Forms.Button
        Me.nottagbut = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.taxLabel = New System.Windows.Forms.Label
        Me.perLabel = New System.Windows.Forms.Label
        Me.totLabel = New System.Windows.Forms.Label
        Me.listPanel = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.SelAllBut = New System.Windows.Forms.Button
        Me.PayBut = New System.Windows.Forms.Button
        Me.allbut = New System.Windows.Forms.Button
        Me.findBut = New System.Windows.Forms.Button
        Me.spreadbut = New System.Windows.Forms.Button
        Me.printBut = New System.Windows.Forms.Button
        Me.undeletebut = New System.Windows.Forms.Button
        Me.deletebut = New System.Windows.Forms.Button
        Me.changebut = New System.Windows.Forms.Button
        Me.addbut = New System.Windows.Forms.Button
        Me.exitbut = New System.Windows.Forms.Button
        Me.chokbut = New System.Windows.Forms.Button
        Me.exitchbut = New System.Windows.Forms.Button
        Me.toppanel = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.topbutpanel = New System.Windows.Forms.Panel
        Me.helpBut = New System.Windows.Forms.Button
        Me.tmaxbut = New System.Windows.Forms.Button
        Me.texitbut = New System.Windows.Forms.Button
        Me.Tminbut = New System.Windows.Forms.Button
        Me.toplabel = New System.Windows.Forms.Label
        Me.botpanel = New System.Windows.Forms.Panel
        Me.helpbox = New System.Windows.Forms.Label
        Me.findPanel = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.SubFindBut = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.findTextBox = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.findOkBut = New System.Windows.Forms.Button
        Me.FindExitBut = New System.Windows.Forms.Button
        Me.openSBarBut = New System.Windows.Forms.Button
        Me.scrollPanel = New System.Windows.Forms.Panel
        Me.openBut = New System.Windows.Forms.Button
        Me.LeftBut = New System.Windows.Forms.Button
        Me.PDnBut = New System.Windows.Forms.Button
        Me.DnBut = New System.Windows.Forms.Button
        Me.RighBut = New System.Windows.Forms.Button
        Me.PUpBut = New System.Windows.Forms.Button
        Me.upBut = New System.Windows.Forms.Button
        Me.PBotBut = New System.Windows.Forms.Button
        Me.PTopBut = New System.Windows.Forms.Button
        Me.totalPanel.SuspendLayout()
        Me.listPanel.SuspendLayout()
        Me.toppanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.findPanel.SuspendLayout()
        Me.scrollPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Listall
        '
        Me.Listall.Alignment = System.Windows.Forms.ListViewAlignment.Default
        Me.Listall.AllowColumnReorder = True
        Me.Listall.AutoArrange = False
        Me.Listall.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.Listall.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.recnumCol, Me.datecol, Me.catCol, Me.NameCol, Me.invcol, Me.OrdCol, Me.agecol, Me.TaxCol, Me.AmtCol, Me.desCol, Me.PerCol, Me.ActCol, Me.crdate})
        Me.Listall.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Listall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Listall.ForeColor = System.Drawing.Color.Black
        Me.Listall.FullRowSelect = True
        Me.Listall.GridLines = True
        Me.Listall.HideSelection = False
        Me.Listall.Location = New System.Drawing.Point(0, 42)
        Me.Listall.Margin = New System.Windows.Forms.Padding(0)
        Me.Listall.Name = "Listall"
        Me.Listall.Size = New System.Drawing.Size(959, 506)
        Me.Listall.TabIndex = 0
        Me.Listall.Tag = "To highlight more than 1 part, hold down the [Ctrl] key and click.    To Sort lis" & _
            "t click on the column header.   Just drag column at top to move column.      "
        Me.Listall.UseCompatibleStateImageBehavior = False
        Me.Listall.View = System.Windows.Forms.View.Details
        Me.Listall.VirtualMode = True
        '
        'recnumCol
        '
        Me.recnumCol.Text = " Record No."
        Me.recnumCol.Width = 4
        '
        'datecol
        '
        Me.datecol.Text = "*  Y-M-D"
        Me.datecol.Width = 80
        '
        'catCol
        '
        Me.catCol.Text = "         Category"
        Me.catCol.Width = 162
        '
        'NameCol
        '
        Me.NameCol.Text = "       Name  # = Account Linked"
        Me.NameCol.Width = 190
        '
        'invcol
        '
        Me.invcol.Text = "     Invoice"
        Me.invcol.Width = 96
        '
        'OrdCol
        '
        Me.OrdCol.Text = "   Order No"
        Me.OrdCol.Width = 80
        '
        'agecol
        '
        Me.agecol.Text = "    Age"
        Me.agecol.Width = 80
        '
        'TaxCol
        '
        Me.TaxCol.Text = " Tax    "
        Me.TaxCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TaxCol.Width = 74
        '
        'AmtCol
        '
        Me.AmtCol.Text = " Amount   "
        Me.AmtCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AmtCol.Width = 90
        '
        'desCol
        '
        Me.desCol.Text = "        Description"
        Me.desCol.Width = 190
        '
        'PerCol
        '
        Me.PerCol.Text = "Personal"
        Me.PerCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PerCol.Width = 74
        '
        'ActCol
        '
        Me.ActCol.Text = "  Act No."
        Me.ActCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'crdate
        '
        Me.crdate.Text = "Created"
        Me.crdate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.crdate.Width = 70
        '
        'RareGraphicsExport
        '
        Me.RareGraphicsExport.DOCProperties.DocumentInfo = CType(resources.GetObject("resource.DocumentInfo"), RareFind.DigitalDocumentCreation.DocumentProperties)
        Me.RareGraphicsExport.DOCProperties.GraphicDataInBinary = False
        Me.RareGraphicsExport.DOCProperties.Image = CType(resources.GetObject("resource.Image"), RareFind.DigitalDocumentCreation.ImageProperties)
        Me.RareGraphicsExport.DOCProperties.OutputAccuracy = CType(resources.GetObject("resource.OutputAccuracy"), RareFind.DigitalDocumentCreation.WordDocument.DocOutputAccuracy)
        CType(Me.RareGraphicsExport.DOCProperties, RareFind.DigitalDocumentCreation.Main).PageProperties = CType(resources.GetObject("resource.PageProperties"), RareFind.DigitalDocumentCreation.PageInfo)
        CType(Me.RareGraphicsExport.DOCProperties, RareFind.DigitalDocumentCreation.Main).Save = CType(resources.GetObject("resource.Save"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.ExcelProperties.Cells = CType(resources.GetObject("resource.Cells"), RareFind.DigitalDocumentCreation.ExcelDocument.CellProperties)
        Me.RareGraphicsExport.ExcelProperties.Objects = CType(resources.GetObject("resource.Objects"), RareFind.DigitalDocumentCreation.ExcelDocument.ObjectProperties)
        CType(Me.RareGraphicsExport.ExcelProperties, RareFind.DigitalDocumentCreation.Main).PageProperties = CType(resources.GetObject("resource.PageProperties1"), RareFind.DigitalDocumentCreation.PageInfo)
        CType(Me.RareGraphicsExport.ExcelProperties, RareFind.DigitalDocumentCreation.Main).Save = CType(resources.GetObject("resource.Save1"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.ExcelProperties.Sheets = CType(resources.GetObject("resource.Sheets"), RareFind.DigitalDocumentCreation.ExcelDocument.SheetProperties)
        Me.RareGraphicsExport.HTMLProperties.DocumentInfo = CType(resources.GetObject("resource.DocumentInfo1"), RareFind.DigitalDocumentCreation.DocumentProperties)
        Me.RareGraphicsExport.HTMLProperties.GenerateIndexPage = True
        Me.RareGraphicsExport.HTMLProperties.Image = CType(resources.GetObject("resource.Image1"), RareFind.DigitalDocumentCreation.ImageProperties)
        Me.RareGraphicsExport.HTMLProperties.ImageFolder = ""
        Me.RareGraphicsExport.HTMLProperties.JavaScript = CType(resources.GetObject("resource.JavaScript"), RareFind.DigitalDocumentCreation.HTMLDocument.HTMLJavaScript)
        Me.RareGraphicsExport.HTMLProperties.Navigator = CType(resources.GetObject("resource.Navigator"), RareFind.DigitalDocumentCreation.HTMLDocument.HTMLPageNavigation)
        CType(Me.RareGraphicsExport.HTMLProperties, RareFind.DigitalDocumentCreation.Main).PageProperties = CType(resources.GetObject("resource.PageProperties2"), RareFind.DigitalDocumentCreation.PageInfo)
        Me.RareGraphicsExport.HTMLProperties.Pages = CType(resources.GetObject("resource.Pages"), RareFind.DigitalDocumentCreation.HTMLDocument.HTMLPages)
        CType(Me.RareGraphicsExport.HTMLProperties, RareFind.DigitalDocumentCreation.Main).Save = CType(resources.GetObject("resource.Save2"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.HTMLProperties.StyleSheet = CType(resources.GetObject("resource.StyleSheet"), RareFind.DigitalDocumentCreation.HTMLDocument.HTMLStyleSheet)
        Me.RareGraphicsExport.ImageProperties.ImageAttributes = CType(resources.GetObject("resource.ImageAttributes"), RareFind.DigitalDocumentCreation.Images.ImageProperties)
        CType(Me.RareGraphicsExport.ImageProperties, RareFind.DigitalDocumentCreation.Main).PageProperties = CType(resources.GetObject("resource.PageProperties3"), RareFind.DigitalDocumentCreation.PageInfo)
        CType(Me.RareGraphicsExport.ImageProperties, RareFind.DigitalDocumentCreation.Main).Save = CType(resources.GetObject("resource.Save3"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.LicenseKey = ""
        Me.RareGraphicsExport.OutputToStream = False
        Me.RareGraphicsExport.PDFProperties.Compression = CType(resources.GetObject("resource.Compression"), RareFind.DigitalDocumentCreation.PDFDocument.PDFCompression)
        Me.RareGraphicsExport.PDFProperties.DocumentInfo = CType(resources.GetObject("resource.DocumentInfo2"), RareFind.DigitalDocumentCreation.DocumentProperties)
        Me.RareGraphicsExport.PDFProperties.DocumentSecurity = CType(resources.GetObject("resource.DocumentSecurity"), RareFind.DigitalDocumentCreation.PDFDocument.PDFDocumentSecurity)
        Me.RareGraphicsExport.PDFProperties.FontEmbedding = CType(resources.GetObject("resource.FontEmbedding"), RareFind.DigitalDocumentCreation.PDFDocument.PDFFontEmbedding)
        Me.RareGraphicsExport.PDFProperties.Image = CType(resources.GetObject("resource.Image2"), RareFind.DigitalDocumentCreation.ImageProperties)
        CType(Me.RareGraphicsExport.PDFProperties, RareFind.DigitalDocumentCreation.Main).PageProperties = CType(resources.GetObject("resource.PageProperties4"), RareFind.DigitalDocumentCreation.PageInfo)
        CType(Me.RareGraphicsExport.PDFProperties, RareFind.DigitalDocumentCreation.Main).Save = CType(resources.GetObject("resource.Save4"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.PDFProperties.SlideShow = CType(resources.GetObject("resource.SlideShow"), RareFind.DigitalDocumentCreation.PDFDocument.PDFSlideShow)
        Me.RareGraphicsExport.PDFProperties.ViewerPreferences = CType(resources.GetObject("resource.ViewerPreferences"), RareFind.DigitalDocumentCreation.PDFDocument.PDFViewerPreferences)
        Me.RareGraphicsExport.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.Word
        Me.RareGraphicsExport.ShowProgressDialog = True
        Me.RareGraphicsExport.ShowPropertiesDialog = True
        Me.RareGraphicsExport.SilentMode = False
        Me.RareGraphicsExport.UserStream = Nothing
        CType(Me.RareGraphicsExport.XMLProperties, RareFind.DigitalDocumentCreation.Main).PageProperties = CType(resources.GetObject("resource.PageProperties5"), RareFind.DigitalDocumentCreation.PageInfo)
        CType(Me.RareGraphicsExport.XMLProperties, RareFind.DigitalDocumentCreation.Main).Save = CType(resources.GetObject("resource.Save5"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.XMLProperties.XMLSettings = CType(resources.GetObject("resource.XMLSettings"), RareFind.DigitalDocumentCreation.XMLDocument.XMLProperties)
        '
        'totalPanel
        '
        Me.totalPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.totalPanel.BackgroundImage = CType(resources.GetObject("totalPanel.BackgroundImage"), System.Drawing.Image)
        Me.totalPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.totalPanel.Controls.Add(Me.RefreshBut)
        Me.totalPanel.Controls.Add(Me.taggedbut)
        Me.totalPanel.Controls.Add(Me.nottagbut)
        Me.totalPanel.Controls.Add(Me.Label7)
        Me.totalPanel.Controls.Add(Me.Label6)
        Me.totalPanel.Controls.Add(Me.Label5)
        Me.totalPanel.Controls.Add(Me.taxLabel)
        Me.totalPanel.Controls.Add(Me.perLabel)
        Me.totalPanel.Controls.Add(Me.totLabel)
        Me.totalPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.totalPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalPanel.Location = New System.Drawing.Point(0, 548)
        Me.totalPanel.Name = "totalPanel"
        Me.totalPanel.Size = New System.Drawing.Size(1012, 39)
        Me.totalPanel.TabIndex = 3
        '
        'RefreshBut
        '
        Me.RefreshBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.RefreshBut.BackgroundImage = CType(resources.GetObject("RefreshBut.BackgroundImage"), System.Drawing.Image)
        Me.RefreshBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RefreshBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RefreshBut.FlatAppearance.BorderSize = 0
        Me.RefreshBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RefreshBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.RefreshBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RefreshBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RefreshBut.Location = New System.Drawing.Point(14, 6)
        Me.RefreshBut.Name = "RefreshBut"
        Me.RefreshBut.Size = New System.Drawing.Size(66, 26)
        Me.RefreshBut.TabIndex = 6
        Me.RefreshBut.Tag = "This button  Refreshs the list. "
        Me.RefreshBut.Text = "&Refresh"
        Me.RefreshBut.UseVisualStyleBackColor = False
        '
        'taggedbut
        '
        Me.taggedbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.taggedbut.BackgroundImage = CType(resources.GetObject("taggedbut.BackgroundImage"), System.Drawing.Image)
        Me.taggedbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.taggedbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.taggedbut.FlatAppearance.BorderSize = 0
        Me.taggedbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.taggedbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.taggedbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.taggedbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taggedbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.taggedbut.Location = New System.Drawing.Point(320, 7)
        Me.taggedbut.Name = "taggedbut"
        Me.taggedbut.Size = New System.Drawing.Size(66, 26)
        Me.taggedbut.TabIndex = 0
        Me.taggedbut.Tag = "This button shows the total of all tagged transactions in yellow in the total box" & _
            "es to the right "
        Me.taggedbut.Text = "&Tagged"
        Me.taggedbut.UseVisualStyleBackColor = False
        '
        'nottagbut
        '
        Me.nottagbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.nottagbut.BackgroundImage = CType(resources.GetObject("nottagbut.BackgroundImage"), System.Drawing.Image)
        Me.nottagbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.nottagbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.nottagbut.FlatAppearance.BorderSize = 0
        Me.nottagbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.nottagbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.nottagbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.nottagbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nottagbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.nottagbut.Location = New System.Drawing.Point(388, 7)
        Me.nottagbut.Name = "nottagbut"
        Me.nottagbut.Size = New System.Drawing.Size(66, 26)
        Me.nottagbut.TabIndex = 1
        Me.nottagbut.Tag = "This button shows the total of all listed transactions in grey to the right."
        Me.nottagbut.Text = "All &Listed"
        Me.nottagbut.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(461, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 24)
        Me.Label7.TabIndex = 5
        Me.Label7.Tag = ""
        Me.Label7.Text = "Personal"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(649, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 24)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Tax"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(825, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 24)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Total"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'taxLabel
        '
        Me.taxLabel.BackColor = System.Drawing.Color.Honeydew
        Me.taxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taxLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.taxLabel.Location = New System.Drawing.Point(710, 10)
        Me.taxLabel.Name = "taxLabel"
        Me.taxLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.taxLabel.Size = New System.Drawing.Size(105, 20)
        Me.taxLabel.TabIndex = 2
        Me.taxLabel.Text = "0.00"
        Me.taxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'perLabel
        '
        Me.perLabel.BackColor = System.Drawing.Color.Honeydew
        Me.perLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.perLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.perLabel.Location = New System.Drawing.Point(534, 10)
        Me.perLabel.Name = "perLabel"
        Me.perLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.perLabel.Size = New System.Drawing.Size(105, 20)
        Me.perLabel.TabIndex = 1
        Me.perLabel.Text = "0.00"
        Me.perLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'totLabel
        '
        Me.totLabel.BackColor = System.Drawing.Color.Honeydew
        Me.totLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.totLabel.Location = New System.Drawing.Point(888, 10)
        Me.totLabel.Name = "totLabel"
        Me.totLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.totLabel.Size = New System.Drawing.Size(105, 20)
        Me.totLabel.TabIndex = 0
        Me.totLabel.Text = "0.00"
        Me.totLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'listPanel
        '
        Me.listPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.listPanel.BackgroundImage = CType(resources.GetObject("listPanel.BackgroundImage"), System.Drawing.Image)
        Me.listPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listPanel.Controls.Add(Me.Button1)
        Me.listPanel.Controls.Add(Me.SelAllBut)
        Me.listPanel.Controls.Add(Me.PayBut)
        Me.listPanel.Controls.Add(Me.allbut)
        Me.listPanel.Controls.Add(Me.findBut)
        Me.listPanel.Controls.Add(Me.spreadbut)
        Me.listPanel.Controls.Add(Me.printBut)
        Me.listPanel.Controls.Add(Me.undeletebut)
        Me.listPanel.Controls.Add(Me.deletebut)
        Me.listPanel.Controls.Add(Me.changebut)
        Me.listPanel.Controls.Add(Me.addbut)
        Me.listPanel.Controls.Add(Me.exitbut)
        Me.listPanel.Controls.Add(Me.chokbut)
        Me.listPanel.Controls.Add(Me.exitchbut)
        Me.listPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.listPanel.Location = New System.Drawing.Point(0, 587)
        Me.listPanel.Name = "listPanel"
        Me.listPanel.Size = New System.Drawing.Size(1012, 74)
        Me.listPanel.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(838, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(76, 63)
        Me.Button1.TabIndex = 14
        Me.Button1.Tag = "Click to list for 1 Supplier."
        Me.Button1.Text = "&1 Creditor"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'SelAllBut
        '
        Me.SelAllBut.BackColor = System.Drawing.Color.Transparent
        Me.SelAllBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SelAllBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.SelAllBut.FlatAppearance.BorderSize = 0
        Me.SelAllBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.SelAllBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.SelAllBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SelAllBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelAllBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SelAllBut.Image = CType(resources.GetObject("SelAllBut.Image"), System.Drawing.Image)
        Me.SelAllBut.Location = New System.Drawing.Point(336, 6)
        Me.SelAllBut.Name = "SelAllBut"
        Me.SelAllBut.Size = New System.Drawing.Size(76, 63)
        Me.SelAllBut.TabIndex = 13
        Me.SelAllBut.Tag = "Click to highlighted all transaction."
        Me.SelAllBut.Text = "S&elect List"
        Me.SelAllBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.SelAllBut.UseVisualStyleBackColor = False
        '
        'PayBut
        '
        Me.PayBut.BackColor = System.Drawing.Color.Transparent
        Me.PayBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PayBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.PayBut.FlatAppearance.BorderSize = 0
        Me.PayBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.PayBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.PayBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PayBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PayBut.Image = CType(resources.GetObject("PayBut.Image"), System.Drawing.Image)
        Me.PayBut.Location = New System.Drawing.Point(172, 6)
        Me.PayBut.Name = "PayBut"
        Me.PayBut.Size = New System.Drawing.Size(76, 63)
        Me.PayBut.TabIndex = 11
        Me.PayBut.Tag = "Click to Pay bills."
        Me.PayBut.Text = "Pa&y"
        Me.PayBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PayBut.UseVisualStyleBackColor = False
        '
        'allbut
        '
        Me.allbut.BackColor = System.Drawing.Color.Transparent
        Me.allbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.allbut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.allbut.FlatAppearance.BorderSize = 0
        Me.allbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.allbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.allbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.allbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.allbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.allbut.Image = CType(resources.GetObject("allbut.Image"), System.Drawing.Image)
        Me.allbut.Location = New System.Drawing.Point(920, 6)
        Me.allbut.Name = "allbut"
        Me.allbut.Size = New System.Drawing.Size(84, 63)
        Me.allbut.TabIndex = 9
        Me.allbut.Tag = "Click to load the bills for all Suppliers."
        Me.allbut.Text = "All Credit&ors"
        Me.allbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.allbut.UseVisualStyleBackColor = False
        '
        'findBut
        '
        Me.findBut.BackColor = System.Drawing.Color.Transparent
        Me.findBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.findBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.findBut.FlatAppearance.BorderSize = 0
        Me.findBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.findBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.findBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.findBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.findBut.Image = CType(resources.GetObject("findBut.Image"), System.Drawing.Image)
        Me.findBut.Location = New System.Drawing.Point(750, 6)
        Me.findBut.Name = "findBut"
        Me.findBut.Size = New System.Drawing.Size(82, 63)
        Me.findBut.TabIndex = 8
        Me.findBut.Tag = "Click to find transactions  with the entered find text. "
        Me.findBut.Text = "&Find "
        Me.findBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.findBut.UseVisualStyleBackColor = False
        '
        'spreadbut
        '
        Me.spreadbut.BackColor = System.Drawing.Color.Transparent
        Me.spreadbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.spreadbut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.spreadbut.FlatAppearance.BorderSize = 0
        Me.spreadbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.spreadbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.spreadbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.spreadbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spreadbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spreadbut.Image = CType(resources.GetObject("spreadbut.Image"), System.Drawing.Image)
        Me.spreadbut.Location = New System.Drawing.Point(664, 6)
        Me.spreadbut.Name = "spreadbut"
        Me.spreadbut.Size = New System.Drawing.Size(80, 65)
        Me.spreadbut.TabIndex = 7
        Me.spreadbut.Tag = "Click to print or export all transactions or selected transactions in spread shee" & _
            "t layout."
        Me.spreadbut.Text = "&Spread All Print"
        Me.spreadbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.spreadbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.spreadbut.UseVisualStyleBackColor = False
        '
        'printBut
        '
        Me.printBut.BackColor = System.Drawing.Color.Transparent
        Me.printBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.printBut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.printBut.FlatAppearance.BorderSize = 0
        Me.printBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.printBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.printBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printBut.Image = CType(resources.GetObject("printBut.Image"), System.Drawing.Image)
        Me.printBut.Location = New System.Drawing.Point(582, 6)
        Me.printBut.Name = "printBut"
        Me.printBut.Size = New System.Drawing.Size(76, 63)
        Me.printBut.TabIndex = 6
        Me.printBut.Tag = "Click to print or export all or selected items as listed by the way the list is s" & _
            "orted. "
        Me.printBut.Text = "List &Print"
        Me.printBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printBut.UseVisualStyleBackColor = False
        '
        'undeletebut
        '
        Me.undeletebut.BackColor = System.Drawing.Color.Transparent
        Me.undeletebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.undeletebut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.undeletebut.FlatAppearance.BorderSize = 0
        Me.undeletebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.undeletebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.undeletebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.undeletebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.undeletebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.undeletebut.Image = CType(resources.GetObject("undeletebut.Image"), System.Drawing.Image)
        Me.undeletebut.Location = New System.Drawing.Point(500, 6)
        Me.undeletebut.Name = "undeletebut"
        Me.undeletebut.Size = New System.Drawing.Size(76, 63)
        Me.undeletebut.TabIndex = 5
        Me.undeletebut.Tag = "Click to undelete last deleted transaction. "
        Me.undeletebut.Text = "&Undelete"
        Me.undeletebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.undeletebut.UseVisualStyleBackColor = False
        '
        'deletebut
        '
        Me.deletebut.BackColor = System.Drawing.Color.Transparent
        Me.deletebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.deletebut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.deletebut.FlatAppearance.BorderSize = 0
        Me.deletebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.deletebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.deletebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.deletebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deletebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.deletebut.Image = CType(resources.GetObject("deletebut.Image"), System.Drawing.Image)
        Me.deletebut.Location = New System.Drawing.Point(418, 6)
        Me.deletebut.Name = "deletebut"
        Me.deletebut.Size = New System.Drawing.Size(76, 63)
        Me.deletebut.TabIndex = 4
        Me.deletebut.Tag = "Click to delete the highlighted transaction."
        Me.deletebut.Text = "&Delete"
        Me.deletebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.deletebut.UseVisualStyleBackColor = False
        '
        'changebut
        '
        Me.changebut.BackColor = System.Drawing.Color.Transparent
        Me.changebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.changebut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.changebut.FlatAppearance.BorderSize = 0
        Me.changebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.changebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.changebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.changebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.changebut.Image = CType(resources.GetObject("changebut.Image"), System.Drawing.Image)
        Me.changebut.Location = New System.Drawing.Point(254, 6)
        Me.changebut.Name = "changebut"
        Me.changebut.Size = New System.Drawing.Size(76, 63)
        Me.changebut.TabIndex = 2
        Me.changebut.Tag = "Click to change a transaction "
        Me.changebut.Text = "&Change"
        Me.changebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.changebut.UseVisualStyleBackColor = False
        '
        'addbut
        '
        Me.addbut.BackColor = System.Drawing.Color.Transparent
        Me.addbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.addbut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.addbut.FlatAppearance.BorderSize = 0
        Me.addbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.addbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.addbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.addbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.addbut.Image = CType(resources.GetObject("addbut.Image"), System.Drawing.Image)
        Me.addbut.Location = New System.Drawing.Point(90, 6)
        Me.addbut.Name = "addbut"
        Me.addbut.Size = New System.Drawing.Size(76, 63)
        Me.addbut.TabIndex = 1
        Me.addbut.Tag = "Click to add a new transaction for a Supplier."
        Me.addbut.Text = "&Add Bills"
        Me.addbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.addbut.UseVisualStyleBackColor = False
        '
        'exitbut
        '
        Me.exitbut.BackColor = System.Drawing.Color.Transparent
        Me.exitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitbut.FlatAppearance.BorderColor = System.Drawing.Color.ForestGreen
        Me.exitbut.FlatAppearance.BorderSize = 0
        Me.exitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.exitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.exitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitbut.Image = My.Resources.Resources.exit1
        Me.exitbut.Location = New System.Drawing.Point(8, 6)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(76, 63)
        Me.exitbut.TabIndex = 0
        Me.exitbut.Tag = "Click to exit transaction list."
        Me.exitbut.Text = "E&xit"
        Me.exitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitbut.UseVisualStyleBackColor = False
        '
        'chokbut
        '
        Me.chokbut.Image = CType(resources.GetObject("chokbut.Image"), System.Drawing.Image)
        Me.chokbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chokbut.Location = New System.Drawing.Point(620, 266)
        Me.chokbut.Name = "chokbut"
        Me.chokbut.Size = New System.Drawing.Size(65, 61)
        Me.chokbut.TabIndex = 11
        Me.chokbut.Tag = "&Ok"
        Me.chokbut.Text = "&Ok  "
        Me.chokbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'exitchbut
        '
        Me.exitchbut.Image = CType(resources.GetObject("exitchbut.Image"), System.Drawing.Image)
        Me.exitchbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.exitchbut.Location = New System.Drawing.Point(329, 266)
        Me.exitchbut.Name = "exitchbut"
        Me.exitchbut.Size = New System.Drawing.Size(65, 61)
        Me.exitchbut.TabIndex = 12
        Me.exitchbut.Text = "E&xit"
        Me.exitchbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'toppanel
        '
        Me.toppanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.toppanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.toppanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.toppanel.Controls.Add(Me.Label2)
        Me.toppanel.Controls.Add(Me.topbutpanel)
        Me.toppanel.Controls.Add(Me.toplabel)
        Me.toppanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toppanel.Location = New System.Drawing.Point(0, 0)
        Me.toppanel.Name = "toppanel"
        Me.toppanel.Size = New System.Drawing.Size(1012, 42)
        Me.toppanel.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Indigo
        Me.Label2.Location = New System.Drawing.Point(8, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(177, 28)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "R= Repeating Transaction." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A = Auto Deducted and Repeating."
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.Silver
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(888, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(113, 28)
        Me.topbutpanel.TabIndex = 59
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
        Me.helpBut.Location = New System.Drawing.Point(1, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 23
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click to bring up help files"
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'tmaxbut
        '
        Me.tmaxbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tmaxbut.BackColor = System.Drawing.Color.Blue
        Me.tmaxbut.BackgroundImage = My.Resources.Resources.butmax1
        Me.tmaxbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tmaxbut.FlatAppearance.BorderSize = 0
        Me.tmaxbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.tmaxbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tmaxbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tmaxbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmaxbut.ForeColor = System.Drawing.Color.White
        Me.tmaxbut.Location = New System.Drawing.Point(57, 0)
        Me.tmaxbut.Margin = New System.Windows.Forms.Padding(0)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.TabIndex = 1
        Me.tmaxbut.TabStop = False
        Me.tmaxbut.Tag = "Click to re size screen"
        Me.tmaxbut.UseVisualStyleBackColor = False
        '
        'texitbut
        '
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = My.Resources.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.Dock = System.Windows.Forms.DockStyle.Right
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(85, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 2
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to exit screen"
        Me.texitbut.Text = "    X"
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
        Me.Tminbut.Location = New System.Drawing.Point(29, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 0
        Me.Tminbut.TabStop = False
        Me.Tminbut.Tag = "Click to minimze to windows toolbar"
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'toplabel
        '
        Me.toplabel.BackColor = System.Drawing.Color.Transparent
        Me.toplabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.toplabel.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toplabel.ForeColor = System.Drawing.Color.Indigo
        Me.toplabel.Location = New System.Drawing.Point(0, 0)
        Me.toplabel.Name = "toplabel"
        Me.toplabel.Size = New System.Drawing.Size(1012, 42)
        Me.toplabel.TabIndex = 2
        Me.toplabel.Text = "List Screen"
        Me.toplabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.toplabel.UseMnemonic = False
        '
        'botpanel
        '
        Me.botpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.botpanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 661)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(1012, 38)
        Me.botpanel.TabIndex = 12
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.helpbox.Location = New System.Drawing.Point(14, 10)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(985, 19)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Tag = "Ledger Desk Software  0400000000          info@ledgerdesk.example"
        Me.helpbox.Text = "Ledger Desk Software  0400000000 "
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'findPanel
        '
        Me.findPanel.BackColor = System.Drawing.Color.LightGray
        Me.findPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.findPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.findPanel.Controls.Add(Me.Label11)
        Me.findPanel.Controls.Add(Me.Label9)
        Me.findPanel.Controls.Add(Me.SubFindBut)
        Me.findPanel.Controls.Add(Me.Label4)
        Me.findPanel.Controls.Add(Me.Label1)
        Me.findPanel.Controls.Add(Me.Label3)
        Me.findPanel.Controls.Add(Me.Label8)
        Me.findPanel.Controls.Add(Me.findTextBox)
        Me.findPanel.Controls.Add(Me.Label10)
        Me.findPanel.Controls.Add(Me.findOkBut)
        Me.findPanel.Controls.Add(Me.FindExitBut)
        Me.findPanel.Location = New System.Drawing.Point(277, 213)
        Me.findPanel.Name = "findPanel"
        Me.findPanel.Size = New System.Drawing.Size(362, 204)
        Me.findPanel.TabIndex = 20
        Me.findPanel.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Gainsboro
        Me.Label11.Location = New System.Drawing.Point(21, 79)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(315, 13)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "In Name, Description, Invoice No, Cheque No, Order No, Amount"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Gainsboro
        Me.Label9.Image = CType(resources.GetObject("Label9.Image"), System.Drawing.Image)
        Me.Label9.Location = New System.Drawing.Point(21, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 42)
        Me.Label9.TabIndex = 11
        '
        'SubFindBut
        '
        Me.SubFindBut.BackColor = System.Drawing.Color.LightGray
        Me.SubFindBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SubFindBut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.SubFindBut.FlatAppearance.BorderSize = 0
        Me.SubFindBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.SubFindBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SubFindBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SubFindBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubFindBut.ForeColor = System.Drawing.Color.Black
        Me.SubFindBut.Image = CType(resources.GetObject("SubFindBut.Image"), System.Drawing.Image)
        Me.SubFindBut.Location = New System.Drawing.Point(128, 112)
        Me.SubFindBut.Name = "SubFindBut"
        Me.SubFindBut.Size = New System.Drawing.Size(100, 73)
        Me.SubFindBut.TabIndex = 3
        Me.SubFindBut.Tag = "Click to Find in the Current List Type"
        Me.SubFindBut.Text = "Find In Current &List"
        Me.SubFindBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.SubFindBut.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.DarkGray
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Location = New System.Drawing.Point(357, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(3, 196)
        Me.Label4.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Location = New System.Drawing.Point(0, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(3, 196)
        Me.Label1.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.DarkGray
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label3.Location = New System.Drawing.Point(0, 199)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(360, 3)
        Me.Label3.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(360, 3)
        Me.Label8.TabIndex = 8
        '
        'findTextBox
        '
        Me.findTextBox.BackColor = System.Drawing.Color.White
        Me.findTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findTextBox.Location = New System.Drawing.Point(87, 50)
        Me.findTextBox.Name = "findTextBox"
        Me.findTextBox.Size = New System.Drawing.Size(191, 26)
        Me.findTextBox.TabIndex = 0
        Me.findTextBox.Tag = "Enter the text you wish to find."
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Gainsboro
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(16, 29)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(325, 68)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Type text to find in list."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'findOkBut
        '
        Me.findOkBut.BackColor = System.Drawing.Color.LightGray
        Me.findOkBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.findOkBut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.findOkBut.FlatAppearance.BorderSize = 0
        Me.findOkBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.findOkBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.findOkBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.findOkBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findOkBut.ForeColor = System.Drawing.Color.Black
        Me.findOkBut.Image = CType(resources.GetObject("findOkBut.Image"), System.Drawing.Image)
        Me.findOkBut.Location = New System.Drawing.Point(241, 112)
        Me.findOkBut.Name = "findOkBut"
        Me.findOkBut.Size = New System.Drawing.Size(100, 73)
        Me.findOkBut.TabIndex = 2
        Me.findOkBut.Tag = "Click to find in the full data base of names."
        Me.findOkBut.Text = " &Find In All Creditors"
        Me.findOkBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.findOkBut.UseVisualStyleBackColor = False
        '
        'FindExitBut
        '
        Me.FindExitBut.BackColor = System.Drawing.Color.LightGray
        Me.FindExitBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FindExitBut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.FindExitBut.FlatAppearance.BorderSize = 0
        Me.FindExitBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.FindExitBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.FindExitBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FindExitBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FindExitBut.ForeColor = System.Drawing.Color.Black
        Me.FindExitBut.Image = CType(resources.GetObject("FindExitBut.Image"), System.Drawing.Image)
        Me.FindExitBut.Location = New System.Drawing.Point(16, 112)
        Me.FindExitBut.Name = "FindExitBut"
        Me.FindExitBut.Size = New System.Drawing.Size(100, 73)
        Me.FindExitBut.TabIndex = 4
        Me.FindExitBut.Tag = "Click to exit find input."
        Me.FindExitBut.Text = " E&xit"
        Me.FindExitBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.FindExitBut.UseVisualStyleBackColor = False
        '
        'openSBarBut
        '
        Me.openSBarBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.openSBarBut.BackColor = System.Drawing.Color.Transparent
        Me.openSBarBut.FlatAppearance.BorderSize = 0
        Me.openSBarBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.openSBarBut.Image = CType(resources.GetObject("openSBarBut.Image"), System.Drawing.Image)
        Me.openSBarBut.Location = New System.Drawing.Point(953, 263)
        Me.openSBarBut.Name = "openSBarBut"
        Me.openSBarBut.Size = New System.Drawing.Size(34, 34)
        Me.openSBarBut.TabIndex = 88
        Me.openSBarBut.TabStop = False
        Me.openSBarBut.UseVisualStyleBackColor = False
        '
        'scrollPanel
        '
        Me.scrollPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.scrollPanel.Controls.Add(Me.openBut)
        Me.scrollPanel.Controls.Add(Me.LeftBut)
        Me.scrollPanel.Controls.Add(Me.PDnBut)
        Me.scrollPanel.Controls.Add(Me.DnBut)
        Me.scrollPanel.Controls.Add(Me.RighBut)
        Me.scrollPanel.Controls.Add(Me.PUpBut)
        Me.scrollPanel.Controls.Add(Me.upBut)
        Me.scrollPanel.Controls.Add(Me.PBotBut)
        Me.scrollPanel.Controls.Add(Me.PTopBut)
        Me.scrollPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.scrollPanel.Location = New System.Drawing.Point(959, 42)
        Me.scrollPanel.Name = "scrollPanel"
        Me.scrollPanel.Size = New System.Drawing.Size(53, 506)
        Me.scrollPanel.TabIndex = 87
        Me.scrollPanel.Visible = False
        '
        'openBut
        '
        Me.openBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.openBut.Image = CType(resources.GetObject("openBut.Image"), System.Drawing.Image)
        Me.openBut.Location = New System.Drawing.Point(0, 212)
        Me.openBut.Margin = New System.Windows.Forms.Padding(0)
        Me.openBut.Name = "openBut"
        Me.openBut.Size = New System.Drawing.Size(53, 53)
        Me.openBut.TabIndex = 8
        Me.openBut.TabStop = False
        Me.openBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.openBut.UseVisualStyleBackColor = True
        '
        'LeftBut
        '
        Me.LeftBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LeftBut.Image = CType(resources.GetObject("LeftBut.Image"), System.Drawing.Image)
        Me.LeftBut.Location = New System.Drawing.Point(0, 294)
        Me.LeftBut.Margin = New System.Windows.Forms.Padding(0)
        Me.LeftBut.Name = "LeftBut"
        Me.LeftBut.Size = New System.Drawing.Size(53, 53)
        Me.LeftBut.TabIndex = 7
        Me.LeftBut.TabStop = False
        Me.LeftBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.LeftBut.UseCompatibleTextRendering = True
        Me.LeftBut.UseVisualStyleBackColor = True
        '
        'PDnBut
        '
        Me.PDnBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PDnBut.Image = CType(resources.GetObject("PDnBut.Image"), System.Drawing.Image)
        Me.PDnBut.Location = New System.Drawing.Point(0, 347)
        Me.PDnBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PDnBut.Name = "PDnBut"
        Me.PDnBut.Size = New System.Drawing.Size(53, 53)
        Me.PDnBut.TabIndex = 6
        Me.PDnBut.TabStop = False
        Me.PDnBut.UseVisualStyleBackColor = True
        '
        'DnBut
        '
        Me.DnBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DnBut.Image = CType(resources.GetObject("DnBut.Image"), System.Drawing.Image)
        Me.DnBut.Location = New System.Drawing.Point(0, 400)
        Me.DnBut.Margin = New System.Windows.Forms.Padding(0)
        Me.DnBut.Name = "DnBut"
        Me.DnBut.Size = New System.Drawing.Size(53, 53)
        Me.DnBut.TabIndex = 5
        Me.DnBut.TabStop = False
        Me.DnBut.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.DnBut.UseVisualStyleBackColor = True
        '
        'RighBut
        '
        Me.RighBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.RighBut.Image = CType(resources.GetObject("RighBut.Image"), System.Drawing.Image)
        Me.RighBut.Location = New System.Drawing.Point(0, 159)
        Me.RighBut.Margin = New System.Windows.Forms.Padding(0)
        Me.RighBut.Name = "RighBut"
        Me.RighBut.Size = New System.Drawing.Size(53, 53)
        Me.RighBut.TabIndex = 4
        Me.RighBut.TabStop = False
        Me.RighBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.RighBut.UseVisualStyleBackColor = True
        '
        'PUpBut
        '
        Me.PUpBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.PUpBut.Image = CType(resources.GetObject("PUpBut.Image"), System.Drawing.Image)
        Me.PUpBut.Location = New System.Drawing.Point(0, 106)
        Me.PUpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PUpBut.Name = "PUpBut"
        Me.PUpBut.Size = New System.Drawing.Size(53, 53)
        Me.PUpBut.TabIndex = 3
        Me.PUpBut.TabStop = False
        Me.PUpBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PUpBut.UseVisualStyleBackColor = True
        '
        'upBut
        '
        Me.upBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.upBut.Image = CType(resources.GetObject("upBut.Image"), System.Drawing.Image)
        Me.upBut.Location = New System.Drawing.Point(0, 53)
        Me.upBut.Margin = New System.Windows.Forms.Padding(0)
        Me.upBut.Name = "upBut"
        Me.upBut.Size = New System.Drawing.Size(53, 53)
        Me.upBut.TabIndex = 2
        Me.upBut.TabStop = False
        Me.upBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.upBut.UseVisualStyleBackColor = True
        '
        'PBotBut
        '
        Me.PBotBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PBotBut.Image = CType(resources.GetObject("PBotBut.Image"), System.Drawing.Image)
        Me.PBotBut.Location = New System.Drawing.Point(0, 453)
        Me.PBotBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PBotBut.Name = "PBotBut"
        Me.PBotBut.Size = New System.Drawing.Size(53, 53)
        Me.PBotBut.TabIndex = 1
        Me.PBotBut.TabStop = False
        Me.PBotBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PBotBut.UseVisualStyleBackColor = True
        '
        'PTopBut
        '
        Me.PTopBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.PTopBut.Image = CType(resources.GetObject("PTopBut.Image"), System.Drawing.Image)
        Me.PTopBut.Location = New System.Drawing.Point(0, 0)
        Me.PTopBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PTopBut.Name = "PTopBut"
        Me.PTopBut.Size = New System.Drawing.Size(53, 53)
        Me.PTopBut.TabIndex = 0
        Me.PTopBut.TabStop = False
        Me.PTopBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PTopBut.UseVisualStyleBackColor = True
        '
        'listForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1012, 699)
        Me.ControlBox = False
        Me.Controls.Add(Me.openSBarBut)
        Me.Controls.Add(Me.findPanel)
        Me.Controls.Add(Me.Listall)
        Me.Controls.Add(Me.scrollPanel)
        Me.Controls.Add(Me.totalPanel)
        Me.Controls.Add(Me.listPanel)
        Me.Controls.Add(Me.toppanel)
        Me.Controls.Add(Me.botpanel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(150, 150)
        Me.Name = "listForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.totalPanel.ResumeLayout(False)
        Me.listPanel.ResumeLayout(False)
        Me.toppanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.botpanel.ResumeLayout(False)
        Me.findPanel.ResumeLayout(False)
        Me.findPanel.PerformLayout()
        Me.scrollPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
