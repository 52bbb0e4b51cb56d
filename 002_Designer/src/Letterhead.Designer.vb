Partial Class Letterhead
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Letterhead))
        Me.DisplayPanel = New System.Windows.Forms.Panel()
        Me.UnderlineLabel = New System.Windows.Forms.Label()
        Me.Spare2DisplayLabel = New System.Windows.Forms.Label()
        Me.Spare1Displaylabel = New System.Windows.Forms.Label()
        Me.EmailDisplayLabel = New System.Windows.Forms.Label()
        Me.ABNDisplayLabel = New System.Windows.Forms.Label()
        Me.PhoneDisplayLabel = New System.Windows.Forms.Label()
        Me.CityDisplayLabel = New System.Windows.Forms.Label()
        Me.AddressDisplayLabel = New System.Windows.Forms.Label()
        Me.NameDisplayLabel = New System.Windows.Forms.Label()
        Me.TaxInvoiceDisplayLabel = New System.Windows.Forms.Label()
        Me.LogoImagePanel = New System.Windows.Forms.Panel()
        Me.logoResizeLabel = New System.Windows.Forms.Label()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.RareGraphicsExport = New RareFind.DigitalDocumentCreation.Graphics(Me.components)
        Me.C1Spell1 = New C1.Win.C1Spell.C1Spell()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.topbarPanel = New System.Windows.Forms.Panel()
        Me.headopt4 = New System.Windows.Forms.RadioButton()
        Me.headopt3 = New System.Windows.Forms.RadioButton()
        Me.headopt2 = New System.Windows.Forms.RadioButton()
        Me.headopt1 = New System.Windows.Forms.RadioButton()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.HelpBut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.biznamelabel = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PaymentOptionsLabel = New System.Windows.Forms.Label()
        Me.Pay4Box3 = New System.Windows.Forms.TextBox()
        Me.Pay4Box2 = New System.Windows.Forms.TextBox()
        Me.Pay4Box1 = New System.Windows.Forms.TextBox()
        Me.Pay3Box3 = New System.Windows.Forms.TextBox()
        Me.Pay3Box2 = New System.Windows.Forms.TextBox()
        Me.Pay3Box1 = New System.Windows.Forms.TextBox()
        Me.Pay2Box3 = New System.Windows.Forms.TextBox()
        Me.Pay2Box2 = New System.Windows.Forms.TextBox()
        Me.Pay2Box1 = New System.Windows.Forms.TextBox()
        Me.Pay1Box3 = New System.Windows.Forms.TextBox()
        Me.Pay1Box2 = New System.Windows.Forms.TextBox()
        Me.SeparatorLabel = New System.Windows.Forms.Label()
        Me.Pay4FontBut = New System.Windows.Forms.Button()
        Me.Pay3FontBut = New System.Windows.Forms.Button()
        Me.Pay2FontBut = New System.Windows.Forms.Button()
        Me.Pay1FontBut = New System.Windows.Forms.Button()
        Me.Pay4ImageBut = New System.Windows.Forms.Button()
        Me.Pay4PicBox = New System.Windows.Forms.PictureBox()
        Me.Pay4Check = New System.Windows.Forms.CheckBox()
        Me.Pay3ImageBut = New System.Windows.Forms.Button()
        Me.Pay3PicBox = New System.Windows.Forms.PictureBox()
        Me.Pay3Check = New System.Windows.Forms.CheckBox()
        Me.Pay2ImageBut = New System.Windows.Forms.Button()
        Me.Pay2PicBox = New System.Windows.Forms.PictureBox()
        Me.Pay2Check = New System.Windows.Forms.CheckBox()
        Me.Pay1Box1 = New System.Windows.Forms.TextBox()
        Me.Pay1ImageBut = New System.Windows.Forms.Button()
        Me.Pay1PicBox = New System.Windows.Forms.PictureBox()
        Me.Pay1Check = New System.Windows.Forms.CheckBox()
        Me.PO4Label = New System.Windows.Forms.Label()
        Me.PO3Label = New System.Windows.Forms.Label()
        Me.PO2Label = New System.Windows.Forms.Label()
        Me.PO1Label = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CityBox = New System.Windows.Forms.TextBox()
        Me.UnderlineCheck = New System.Windows.Forms.CheckBox()
        Me.lblHeaderTitle = New System.Windows.Forms.Label()
        Me.PrintAlignCheck = New System.Windows.Forms.CheckBox()
        Me.Spare2FontBut = New System.Windows.Forms.Button()
        Me.Spare2Box = New System.Windows.Forms.TextBox()
        Me.Spare2Label = New System.Windows.Forms.Label()
        Me.Spare1FontBut = New System.Windows.Forms.Button()
        Me.PhoneBox = New System.Windows.Forms.TextBox()
        Me.NameBox = New System.Windows.Forms.TextBox()
        Me.PhoneLabel = New System.Windows.Forms.Label()
        Me.Spare1Box = New System.Windows.Forms.TextBox()
        Me.PhoneFontBut = New System.Windows.Forms.Button()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.AddressFontBut = New System.Windows.Forms.Button()
        Me.Spare1Label = New System.Windows.Forms.Label()
        Me.ABNLabel = New System.Windows.Forms.Label()
        Me.NameFontBut = New System.Windows.Forms.Button()
        Me.AddressBox = New System.Windows.Forms.TextBox()
        Me.EmailFontBut = New System.Windows.Forms.Button()
        Me.ABNBox = New System.Windows.Forms.TextBox()
        Me.CityLabel = New System.Windows.Forms.Label()
        Me.AddressLabel = New System.Windows.Forms.Label()
        Me.EmailBox = New System.Windows.Forms.TextBox()
        Me.ABNFontBut = New System.Windows.Forms.Button()
        Me.CityFontBut = New System.Windows.Forms.Button()
        Me.EmailLabel = New System.Windows.Forms.Label()
        Me.ExitBut = New System.Windows.Forms.Button()
        Me.SaveBut = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.LogoBackPanel = New System.Windows.Forms.Panel()
        Me.LogoPicThumb = New System.Windows.Forms.PictureBox()
        Me.LogoScaleBut = New System.Windows.Forms.Button()
        Me.LogoClearBut = New System.Windows.Forms.Button()
        Me.LogoLabel = New System.Windows.Forms.Label()
        Me.LogoImageBut = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.CursorPosTitleLabel = New System.Windows.Forms.Label()
        Me.CursorLabelY = New System.Windows.Forms.Label()
        Me.CursorLabelComma = New System.Windows.Forms.Label()
        Me.CursorLabelX = New System.Windows.Forms.Label()
        Me.PinNumbersBut = New System.Windows.Forms.Button()
        Me.copyBut = New System.Windows.Forms.Button()
        Me.PrintBut = New System.Windows.Forms.Button()
        Me.HelpPanel = New System.Windows.Forms.Panel()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.DisplayPanel.SuspendLayout()
        Me.LogoImagePanel.SuspendLayout()
        Me.topbarPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.Pay4PicBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pay3PicBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pay2PicBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pay1PicBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.LogoBackPanel.SuspendLayout()
        CType(Me.LogoPicThumb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.HelpPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'DisplayPanel
        '
        Me.DisplayPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.DisplayPanel.Controls.Add(Me.UnderlineLabel)
        Me.DisplayPanel.Controls.Add(Me.Spare2DisplayLabel)
        Me.DisplayPanel.Controls.Add(Me.Spare1Displaylabel)
        Me.DisplayPanel.Controls.Add(Me.EmailDisplayLabel)
        Me.DisplayPanel.Controls.Add(Me.ABNDisplayLabel)
        Me.DisplayPanel.Controls.Add(Me.PhoneDisplayLabel)
        Me.DisplayPanel.Controls.Add(Me.CityDisplayLabel)
        Me.DisplayPanel.Controls.Add(Me.AddressDisplayLabel)
        Me.DisplayPanel.Controls.Add(Me.NameDisplayLabel)
        Me.DisplayPanel.Controls.Add(Me.TaxInvoiceDisplayLabel)
        Me.DisplayPanel.Controls.Add(Me.LogoImagePanel)
        Me.DisplayPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.DisplayPanel.Location = New System.Drawing.Point(0, 48)
        Me.DisplayPanel.Name = "DisplayPanel"
        Me.DisplayPanel.Size = New System.Drawing.Size(779, 192)
        Me.DisplayPanel.TabIndex = 58
        Me.DisplayPanel.Tag = "This yellow area displays your letterhead design."
        '
        'UnderlineLabel
        '
        Me.UnderlineLabel.BackColor = System.Drawing.Color.Black
        Me.UnderlineLabel.Location = New System.Drawing.Point(PAY2TEXT, 189)
        Me.UnderlineLabel.Name = "UnderlineLabel"
        Me.UnderlineLabel.Size = New System.Drawing.Size(767, 1)
        Me.UnderlineLabel.TabIndex = PAY2TEXT
        Me.UnderlineLabel.Text = "Label1"
        '
        'Spare2DisplayLabel
        '
        Me.Spare2DisplayLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Spare2DisplayLabel.AutoSize = True
        Me.Spare2DisplayLabel.BackColor = System.Drawing.Color.LightYellow
        Me.Spare2DisplayLabel.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Spare2DisplayLabel.Location = New System.Drawing.Point(PAY3PIC, 87)
        Me.Spare2DisplayLabel.Name = "Spare2DisplayLabel"
        Me.Spare2DisplayLabel.Size = New System.Drawing.Size(39, PAY1PIC)
        Me.Spare2DisplayLabel.TabIndex = 8
        Me.Spare2DisplayLabel.Tag = "Hold down left mouse button to move. Right click to change font."
        Me.Spare2DisplayLabel.Text = "Label8"
        Me.Spare2DisplayLabel.UseMnemonic = False
        '
        'Spare1Displaylabel
        '
        Me.Spare1Displaylabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Spare1Displaylabel.AutoSize = True
        Me.Spare1Displaylabel.BackColor = System.Drawing.Color.LightYellow
        Me.Spare1Displaylabel.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Spare1Displaylabel.Location = New System.Drawing.Point(PAY3PIC, 59)
        Me.Spare1Displaylabel.Name = "Spare1Displaylabel"
        Me.Spare1Displaylabel.Size = New System.Drawing.Size(39, PAY1PIC)
        Me.Spare1Displaylabel.TabIndex = 7
        Me.Spare1Displaylabel.Tag = "Hold down left mouse button to move. Right click to change font."
        Me.Spare1Displaylabel.Text = "Label7"
        Me.Spare1Displaylabel.UseMnemonic = False
        '
        'EmailDisplayLabel
        '
        Me.EmailDisplayLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EmailDisplayLabel.AutoSize = True
        Me.EmailDisplayLabel.BackColor = System.Drawing.Color.LightYellow
        Me.EmailDisplayLabel.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.EmailDisplayLabel.Location = New System.Drawing.Point(418, 60)
        Me.EmailDisplayLabel.Name = "EmailDisplayLabel"
        Me.EmailDisplayLabel.Size = New System.Drawing.Size(39, PAY1PIC)
        Me.EmailDisplayLabel.TabIndex = 6
        Me.EmailDisplayLabel.Tag = "Hold down left mouse button to move. Right click to change font."
        Me.EmailDisplayLabel.Text = "Label6"
        Me.EmailDisplayLabel.UseMnemonic = False
        '
        'ABNDisplayLabel
        '
        Me.ABNDisplayLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ABNDisplayLabel.AutoSize = True
        Me.ABNDisplayLabel.BackColor = System.Drawing.Color.LightYellow
        Me.ABNDisplayLabel.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.ABNDisplayLabel.Location = New System.Drawing.Point(418, 85)
        Me.ABNDisplayLabel.Name = "ABNDisplayLabel"
        Me.ABNDisplayLabel.Size = New System.Drawing.Size(39, PAY1PIC)
        Me.ABNDisplayLabel.TabIndex = 5
        Me.ABNDisplayLabel.Tag = "Hold down left mouse button to move. Right click to change font."
        Me.ABNDisplayLabel.Text = "Label5"
        Me.ABNDisplayLabel.UseMnemonic = False
        '
        'PhoneDisplayLabel
        '
        Me.PhoneDisplayLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PhoneDisplayLabel.AutoSize = True
        Me.PhoneDisplayLabel.BackColor = System.Drawing.Color.LightYellow
        Me.PhoneDisplayLabel.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.PhoneDisplayLabel.Location = New System.Drawing.Point(418, 47)
        Me.PhoneDisplayLabel.Name = "PhoneDisplayLabel"
        Me.PhoneDisplayLabel.Size = New System.Drawing.Size(39, PAY1PIC)
        Me.PhoneDisplayLabel.TabIndex = 4
        Me.PhoneDisplayLabel.Tag = "Hold down left mouse button to move. Right click to change font."
        Me.PhoneDisplayLabel.Text = "Label4"
        Me.PhoneDisplayLabel.UseMnemonic = False
        '
        'CityDisplayLabel
        '
        Me.CityDisplayLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CityDisplayLabel.AutoSize = True
        Me.CityDisplayLabel.BackColor = System.Drawing.Color.LightYellow
        Me.CityDisplayLabel.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.CityDisplayLabel.Location = New System.Drawing.Point(418, 20)
        Me.CityDisplayLabel.Name = "CityDisplayLabel"
        Me.CityDisplayLabel.Size = New System.Drawing.Size(39, PAY1PIC)
        Me.CityDisplayLabel.TabIndex = 3
        Me.CityDisplayLabel.Tag = "Hold down left mouse button to move. Right click to change font."
        Me.CityDisplayLabel.Text = "Label3"
        Me.CityDisplayLabel.UseMnemonic = False
        '
        'AddressDisplayLabel
        '
        Me.AddressDisplayLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddressDisplayLabel.AutoSize = True
        Me.AddressDisplayLabel.BackColor = System.Drawing.Color.LightYellow
        Me.AddressDisplayLabel.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.AddressDisplayLabel.Location = New System.Drawing.Point(418, 7)
        Me.AddressDisplayLabel.Name = "AddressDisplayLabel"
        Me.AddressDisplayLabel.Size = New System.Drawing.Size(39, PAY1PIC)
        Me.AddressDisplayLabel.TabIndex = 2
        Me.AddressDisplayLabel.Tag = "Hold down left mouse button to move. Right click to change font."
        Me.AddressDisplayLabel.Text = "Label2"
        Me.AddressDisplayLabel.UseMnemonic = False
        '
        'NameDisplayLabel
        '
        Me.NameDisplayLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NameDisplayLabel.AutoSize = True
        Me.NameDisplayLabel.BackColor = System.Drawing.Color.LightYellow
        Me.NameDisplayLabel.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.NameDisplayLabel.Location = New System.Drawing.Point(PAY3PIC, LOGO)
        Me.NameDisplayLabel.Name = "NameDisplayLabel"
        Me.NameDisplayLabel.Size = New System.Drawing.Size(39, PAY1PIC)
        Me.NameDisplayLabel.TabIndex = 1
        Me.NameDisplayLabel.Tag = "Hold down left mouse button to move. Right click to change font."
        Me.NameDisplayLabel.Text = "Label1"
        Me.NameDisplayLabel.UseMnemonic = False
        '
        'TaxInvoiceDisplayLabel
        '
        Me.TaxInvoiceDisplayLabel.BackColor = System.Drawing.Color.White
        Me.TaxInvoiceDisplayLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TaxInvoiceDisplayLabel.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.TaxInvoiceDisplayLabel.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxInvoiceDisplayLabel.Location = New System.Drawing.Point(515, 70)
        Me.TaxInvoiceDisplayLabel.Name = "TaxInvoiceDisplayLabel"
        Me.TaxInvoiceDisplayLabel.Size = New System.Drawing.Size(260, 34)
        Me.TaxInvoiceDisplayLabel.TabIndex = 0
        Me.TaxInvoiceDisplayLabel.Tag = "Use left mouse to drag. Can be locked in Letterhead Information."
        Me.TaxInvoiceDisplayLabel.Text = "TAX INVOICE"
        Me.TaxInvoiceDisplayLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LogoImagePanel
        '
        Me.LogoImagePanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoImagePanel.BackColor = System.Drawing.Color.LightYellow
        Me.LogoImagePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LogoImagePanel.Controls.Add(Me.logoResizeLabel)
        Me.LogoImagePanel.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.LogoImagePanel.Location = New System.Drawing.Point(185, 60)
        Me.LogoImagePanel.Name = "LogoImagePanel"
        Me.LogoImagePanel.Size = New System.Drawing.Size(122, 76)
        Me.LogoImagePanel.TabIndex = 9
        Me.LogoImagePanel.Tag = "Hold down left mouse button to move. Drag red arrow to resize."
        '
        'logoResizeLabel
        '
        Me.logoResizeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.logoResizeLabel.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.logoResizeLabel.Image = CType(resources.GetObject("logoResizeLabel.Image"), System.Drawing.Image)
        Me.logoResizeLabel.Location = New System.Drawing.Point(106, 62)
        Me.logoResizeLabel.Name = "logoResizeLabel"
        Me.logoResizeLabel.Size = New System.Drawing.Size(PAY2PIC, PAY2PIC)
        Me.logoResizeLabel.TabIndex = 0
        '
        'FontDialog1
        '
        Me.FontDialog1.Color = System.Drawing.SystemColors.ControlText
        Me.FontDialog1.ShowColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'RareGraphicsExport
        '
        Me.RareGraphicsExport.DOCProperties.DocumentInfo = CType(resources.GetObject("resource.DocumentInfo"), RareFind.DigitalDocumentCreation.DocumentProperties)
        Me.RareGraphicsExport.DOCProperties.GraphicDataInBinary = False
        Me.RareGraphicsExport.DOCProperties.Image = CType(resources.GetObject("resource.Image"), RareFind.DigitalDocumentCreation.ImageProperties)
        Me.RareGraphicsExport.DOCProperties.OutputAccuracy = CType(resources.GetObject("resource.OutputAccuracy"), RareFind.DigitalDocumentCreation.WordDocument.DocOutputAccuracy)
        Me.RareGraphicsExport.DOCProperties.PageProperties = CType(resources.GetObject("resource.PageProperties"), RareFind.DigitalDocumentCreation.PageInfo)
        Me.RareGraphicsExport.DOCProperties.Save = CType(resources.GetObject("resource.Save"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.ExcelProperties.Cells = CType(resources.GetObject("resource.Cells"), RareFind.DigitalDocumentCreation.ExcelDocument.CellProperties)
        Me.RareGraphicsExport.ExcelProperties.Objects = CType(resources.GetObject("resource.Objects"), RareFind.DigitalDocumentCreation.ExcelDocument.ObjectProperties)
        Me.RareGraphicsExport.ExcelProperties.PageProperties = CType(resources.GetObject("resource.PageProperties1"), RareFind.DigitalDocumentCreation.PageInfo)
        Me.RareGraphicsExport.ExcelProperties.Save = CType(resources.GetObject("resource.Save1"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.ExcelProperties.Sheets = CType(resources.GetObject("resource.Sheets"), RareFind.DigitalDocumentCreation.ExcelDocument.SheetProperties)
        Me.RareGraphicsExport.HTMLProperties.DocumentInfo = CType(resources.GetObject("resource.DocumentInfo1"), RareFind.DigitalDocumentCreation.DocumentProperties)
        Me.RareGraphicsExport.HTMLProperties.GenerateIndexPage = True
        Me.RareGraphicsExport.HTMLProperties.Image = CType(resources.GetObject("resource.Image1"), RareFind.DigitalDocumentCreation.ImageProperties)
        Me.RareGraphicsExport.HTMLProperties.ImageFolder = ""
        Me.RareGraphicsExport.HTMLProperties.JavaScript = CType(resources.GetObject("resource.JavaScript"), RareFind.DigitalDocumentCreation.HTMLDocument.HTMLJavaScript)
        Me.RareGraphicsExport.HTMLProperties.Navigator = CType(resources.GetObject("resource.Navigator"), RareFind.DigitalDocumentCreation.HTMLDocument.HTMLPageNavigation)
        Me.RareGraphicsExport.HTMLProperties.PageProperties = CType(resources.GetObject("resource.PageProperties2"), RareFind.DigitalDocumentCreation.PageInfo)
        Me.RareGraphicsExport.HTMLProperties.Pages = CType(resources.GetObject("resource.Pages"), RareFind.DigitalDocumentCreation.HTMLDocument.HTMLPages)
        Me.RareGraphicsExport.HTMLProperties.Save = CType(resources.GetObject("resource.Save2"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.HTMLProperties.StyleSheet = CType(resources.GetObject("resource.StyleSheet"), RareFind.DigitalDocumentCreation.HTMLDocument.HTMLStyleSheet)
        Me.RareGraphicsExport.ImageProperties.ImageAttributes = CType(resources.GetObject("resource.ImageAttributes"), RareFind.DigitalDocumentCreation.Images.ImageProperties)
        Me.RareGraphicsExport.ImageProperties.PageProperties = CType(resources.GetObject("resource.PageProperties3"), RareFind.DigitalDocumentCreation.PageInfo)
        Me.RareGraphicsExport.ImageProperties.Save = CType(resources.GetObject("resource.Save3"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.LicenseKey = ""
        Me.RareGraphicsExport.OutputToStream = False
        Me.RareGraphicsExport.PDFProperties.Compression = CType(resources.GetObject("resource.Compression"), RareFind.DigitalDocumentCreation.PDFDocument.PDFCompression)
        Me.RareGraphicsExport.PDFProperties.DocumentInfo = CType(resources.GetObject("resource.DocumentInfo2"), RareFind.DigitalDocumentCreation.DocumentProperties)
        Me.RareGraphicsExport.PDFProperties.DocumentSecurity = CType(resources.GetObject("resource.DocumentSecurity"), RareFind.DigitalDocumentCreation.PDFDocument.PDFDocumentSecurity)
        Me.RareGraphicsExport.PDFProperties.FontEmbedding = CType(resources.GetObject("resource.FontEmbedding"), RareFind.DigitalDocumentCreation.PDFDocument.PDFFontEmbedding)
        Me.RareGraphicsExport.PDFProperties.Image = CType(resources.GetObject("resource.Image2"), RareFind.DigitalDocumentCreation.ImageProperties)
        Me.RareGraphicsExport.PDFProperties.PageProperties = CType(resources.GetObject("resource.PageProperties4"), RareFind.DigitalDocumentCreation.PageInfo)
        Me.RareGraphicsExport.PDFProperties.Save = CType(resources.GetObject("resource.Save4"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.PDFProperties.SlideShow = CType(resources.GetObject("resource.SlideShow"), RareFind.DigitalDocumentCreation.PDFDocument.PDFSlideShow)
        Me.RareGraphicsExport.PDFProperties.ViewerPreferences = CType(resources.GetObject("resource.ViewerPreferences"), RareFind.DigitalDocumentCreation.PDFDocument.PDFViewerPreferences)
        Me.RareGraphicsExport.SelectedFormat = CType(0, RareFind.DigitalDocumentCreation.DocumentFormats)
        Me.RareGraphicsExport.ShowProgressDialog = True
        Me.RareGraphicsExport.ShowPropertiesDialog = True
        Me.RareGraphicsExport.SilentMode = False
        Me.RareGraphicsExport.UserStream = Nothing
        Me.RareGraphicsExport.XMLProperties.PageProperties = CType(resources.GetObject("resource.PageProperties5"), RareFind.DigitalDocumentCreation.PageInfo)
        Me.RareGraphicsExport.XMLProperties.Save = CType(resources.GetObject("resource.Save5"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.XMLProperties.XMLSettings = CType(resources.GetObject("resource.XMLSettings"), RareFind.DigitalDocumentCreation.XMLDocument.XMLProperties)
        '
        'C1Spell1
        '
        Me.C1Spell1.CustomDictFiles = New String() {"custom.txt"}
        Me.C1Spell1.DialogChangedWord = ""
        Me.C1Spell1.DialogProp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.C1Spell1.DialogProp.Location = New System.Drawing.Point(0, 0)
        Me.C1Spell1.DialogProp.Title = "Spelling Check"
        Me.C1Spell1.HelpBtnVisible = True
        Me.C1Spell1.IgnoreWithNumbers = True
        Me.C1Spell1.IntegerTag = 0
        Me.C1Spell1.MainDictFile = ""
        Me.C1Spell1.OptionBtnVisible = True
        Me.C1Spell1.Tag = ""
        Me.C1Spell1.UnderlineColor = System.Drawing.Color.Red
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'topbarPanel
        '
        Me.topbarPanel.BackColor = System.Drawing.Color.Silver
        Me.topbarPanel.BackgroundImage = Global.Designer.My.Resources.Resources.butbarB2
        Me.topbarPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topbarPanel.Controls.Add(Me.headopt4)
        Me.topbarPanel.Controls.Add(Me.headopt3)
        Me.topbarPanel.Controls.Add(Me.headopt2)
        Me.topbarPanel.Controls.Add(Me.headopt1)
        Me.topbarPanel.Controls.Add(Me.topbutpanel)
        Me.topbarPanel.Controls.Add(Me.biznamelabel)
        Me.topbarPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topbarPanel.Location = New System.Drawing.Point(0, 0)
        Me.topbarPanel.Name = "topbarPanel"
        Me.topbarPanel.Size = New System.Drawing.Size(779, 48)
        Me.topbarPanel.TabIndex = 0
        '
        'headopt4
        '
        Me.headopt4.Appearance = System.Windows.Forms.Appearance.Button
        Me.headopt4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.headopt4.BackgroundImage = Global.Designer.My.Resources.Resources.butplp
        Me.headopt4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.headopt4.FlatAppearance.BorderColor = System.Drawing.Color.BlueViolet
        Me.headopt4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.headopt4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.headopt4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.headopt4.Image = CType(resources.GetObject("headopt4.Image"), System.Drawing.Image)
        Me.headopt4.Location = New System.Drawing.Point(201, 7)
        Me.headopt4.Name = "headopt4"
        Me.headopt4.Size = New System.Drawing.Size(64, 48)
        Me.headopt4.TabIndex = 3
        Me.headopt4.TabStop = True
        Me.headopt4.Text = " "
        Me.headopt4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.headopt4.UseVisualStyleBackColor = False
        '
        'headopt3
        '
        Me.headopt3.Appearance = System.Windows.Forms.Appearance.Button
        Me.headopt3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.headopt3.BackgroundImage = Global.Designer.My.Resources.Resources.butplp
        Me.headopt3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.headopt3.FlatAppearance.BorderColor = System.Drawing.Color.BlueViolet
        Me.headopt3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.headopt3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.headopt3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.headopt3.Image = CType(resources.GetObject("headopt3.Image"), System.Drawing.Image)
        Me.headopt3.Location = New System.Drawing.Point(135, 7)
        Me.headopt3.Name = "headopt3"
        Me.headopt3.Size = New System.Drawing.Size(64, 48)
        Me.headopt3.TabIndex = 2
        Me.headopt3.TabStop = True
        Me.headopt3.Text = " "
        Me.headopt3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.headopt3.UseVisualStyleBackColor = False
        '
        'headopt2
        '
        Me.headopt2.Appearance = System.Windows.Forms.Appearance.Button
        Me.headopt2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.headopt2.BackgroundImage = Global.Designer.My.Resources.Resources.butplp
        Me.headopt2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.headopt2.FlatAppearance.BorderColor = System.Drawing.Color.BlueViolet
        Me.headopt2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.headopt2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.headopt2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.headopt2.Image = CType(resources.GetObject("headopt2.Image"), System.Drawing.Image)
        Me.headopt2.Location = New System.Drawing.Point(69, 7)
        Me.headopt2.Name = "headopt2"
        Me.headopt2.Size = New System.Drawing.Size(64, 48)
        Me.headopt2.TabIndex = 1
        Me.headopt2.TabStop = True
        Me.headopt2.Text = " "
        Me.headopt2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.headopt2.UseVisualStyleBackColor = False
        '
        'headopt1
        '
        Me.headopt1.Appearance = System.Windows.Forms.Appearance.Button
        Me.headopt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.headopt1.BackgroundImage = Global.Designer.My.Resources.Resources.inbut2
        Me.headopt1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.headopt1.FlatAppearance.BorderColor = System.Drawing.Color.BlueViolet
        Me.headopt1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.headopt1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.headopt1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.headopt1.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.headopt1.Image = CType(resources.GetObject("headopt1.Image"), System.Drawing.Image)
        Me.headopt1.Location = New System.Drawing.Point(3, 7)
        Me.headopt1.Name = "headopt1"
        Me.headopt1.Size = New System.Drawing.Size(64, 48)
        Me.headopt1.TabIndex = 0
        Me.headopt1.TabStop = True
        Me.headopt1.Text = " "
        Me.headopt1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.headopt1.UseVisualStyleBackColor = False
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.LightGray
        Me.topbutpanel.Controls.Add(Me.HelpBut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(685, PAY3TEXT)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(84, 28)
        Me.topbutpanel.TabIndex = 56
        '
        'HelpBut
        '
        Me.HelpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HelpBut.BackgroundImage = CType(resources.GetObject("HelpBut.BackgroundImage"), System.Drawing.Image)
        Me.HelpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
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
        Me.HelpBut.Tag = "Minimise this window."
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
        Me.texitbut.Location = New System.Drawing.Point(56, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 19
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Close this window."
        Me.texitbut.Text = "      X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'Tminbut
        '
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.BackgroundImage = CType(resources.GetObject("Tminbut.BackgroundImage"), System.Drawing.Image)
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Tminbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(28, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 20
        Me.Tminbut.TabStop = False
        Me.Tminbut.Tag = "Minimise this window."
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'biznamelabel
        '
        Me.biznamelabel.BackColor = System.Drawing.Color.Transparent
        Me.biznamelabel.Font = New System.Drawing.Font("Times New Roman", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.biznamelabel.ForeColor = System.Drawing.Color.Indigo
        Me.biznamelabel.Location = New System.Drawing.Point(268, 0)
        Me.biznamelabel.Margin = New System.Windows.Forms.Padding(0)
        Me.biznamelabel.Name = "biznamelabel"
        Me.biznamelabel.Size = New System.Drawing.Size(414, 48)
        Me.biznamelabel.TabIndex = 6
        Me.biznamelabel.Text = "GarroNex Software"
        Me.biznamelabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.ExitBut)
        Me.Panel1.Controls.Add(Me.SaveBut)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.PinNumbersBut)
        Me.Panel1.Controls.Add(Me.copyBut)
        Me.Panel1.Controls.Add(Me.PrintBut)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 233)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(779, 421)
        Me.Panel1.TabIndex = 70
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.PaymentOptionsLabel)
        Me.Panel3.Controls.Add(Me.Pay4Box3)
        Me.Panel3.Controls.Add(Me.Pay4Box2)
        Me.Panel3.Controls.Add(Me.Pay4Box1)
        Me.Panel3.Controls.Add(Me.Pay3Box3)
        Me.Panel3.Controls.Add(Me.Pay3Box2)
        Me.Panel3.Controls.Add(Me.Pay3Box1)
        Me.Panel3.Controls.Add(Me.Pay2Box3)
        Me.Panel3.Controls.Add(Me.Pay2Box2)
        Me.Panel3.Controls.Add(Me.Pay2Box1)
        Me.Panel3.Controls.Add(Me.Pay1Box3)
        Me.Panel3.Controls.Add(Me.Pay1Box2)
        Me.Panel3.Controls.Add(Me.SeparatorLabel)
        Me.Panel3.Controls.Add(Me.Pay4FontBut)
        Me.Panel3.Controls.Add(Me.Pay3FontBut)
        Me.Panel3.Controls.Add(Me.Pay2FontBut)
        Me.Panel3.Controls.Add(Me.Pay1FontBut)
        Me.Panel3.Controls.Add(Me.Pay4ImageBut)
        Me.Panel3.Controls.Add(Me.Pay4PicBox)
        Me.Panel3.Controls.Add(Me.Pay4Check)
        Me.Panel3.Controls.Add(Me.Pay3ImageBut)
        Me.Panel3.Controls.Add(Me.Pay3PicBox)
        Me.Panel3.Controls.Add(Me.Pay3Check)
        Me.Panel3.Controls.Add(Me.Pay2ImageBut)
        Me.Panel3.Controls.Add(Me.Pay2PicBox)
        Me.Panel3.Controls.Add(Me.Pay2Check)
        Me.Panel3.Controls.Add(Me.Pay1Box1)
        Me.Panel3.Controls.Add(Me.Pay1ImageBut)
        Me.Panel3.Controls.Add(Me.Pay1PicBox)
        Me.Panel3.Controls.Add(Me.Pay1Check)
        Me.Panel3.Controls.Add(Me.PO4Label)
        Me.Panel3.Controls.Add(Me.PO3Label)
        Me.Panel3.Controls.Add(Me.PO2Label)
        Me.Panel3.Controls.Add(Me.PO1Label)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel3.Location = New System.Drawing.Point(0, 271)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(779, 150)
        Me.Panel3.TabIndex = 7
        Me.Panel3.Tag = "Choose which payment options you wish to offer (such as Bpay or Direct Debit)."
        '
        'PaymentOptionsLabel
        '
        Me.PaymentOptionsLabel.AutoSize = True
        Me.PaymentOptionsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaymentOptionsLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PaymentOptionsLabel.Location = New System.Drawing.Point(342, 1)
        Me.PaymentOptionsLabel.Name = "PaymentOptionsLabel"
        Me.PaymentOptionsLabel.Size = New System.Drawing.Size(102, PAY1PIC)
        Me.PaymentOptionsLabel.TabIndex = PAY1PIC
        Me.PaymentOptionsLabel.Tag = "Choose which payment options you wish to offer (such as Bpay or Direct Debit)."
        Me.PaymentOptionsLabel.Text = "Payment Options"
        '
        'Pay4Box3
        '
        Me.Pay4Box3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pay4Box3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pay4Box3.Location = New System.Drawing.Point(549, 119)
        Me.Pay4Box3.Margin = New System.Windows.Forms.Padding(0)
        Me.Pay4Box3.MaxLength = 33
        Me.Pay4Box3.Name = "Pay4Box3"
        Me.Pay4Box3.Size = New System.Drawing.Size(223, 21)
        Me.Pay4Box3.TabIndex = 23
        Me.Pay4Box3.Tag = "Enter the text for this field."
        Me.Pay4Box3.WordWrap = False
        '
        'Pay4Box2
        '
        Me.Pay4Box2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pay4Box2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pay4Box2.Location = New System.Drawing.Point(549, 100)
        Me.Pay4Box2.Margin = New System.Windows.Forms.Padding(0)
        Me.Pay4Box2.MaxLength = 33
        Me.Pay4Box2.Name = "Pay4Box2"
        Me.Pay4Box2.Size = New System.Drawing.Size(223, 21)
        Me.Pay4Box2.TabIndex = 22
        Me.Pay4Box2.Tag = "Enter the text for this field."
        Me.Pay4Box2.WordWrap = False
        '
        'Pay4Box1
        '
        Me.Pay4Box1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pay4Box1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pay4Box1.Location = New System.Drawing.Point(549, 82)
        Me.Pay4Box1.Margin = New System.Windows.Forms.Padding(0)
        Me.Pay4Box1.MaxLength = 33
        Me.Pay4Box1.Name = "Pay4Box1"
        Me.Pay4Box1.Size = New System.Drawing.Size(223, 21)
        Me.Pay4Box1.TabIndex = 21
        Me.Pay4Box1.Tag = "Enter the text for this field."
        Me.Pay4Box1.WordWrap = False
        '
        'Pay3Box3
        '
        Me.Pay3Box3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pay3Box3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pay3Box3.Location = New System.Drawing.Point(549, 57)
        Me.Pay3Box3.Margin = New System.Windows.Forms.Padding(0)
        Me.Pay3Box3.MaxLength = 33
        Me.Pay3Box3.Name = "Pay3Box3"
        Me.Pay3Box3.Size = New System.Drawing.Size(223, 21)
        Me.Pay3Box3.TabIndex = LOGO
        Me.Pay3Box3.Tag = "Enter the text for this field."
        Me.Pay3Box3.WordWrap = False
        '
        'Pay3Box2
        '
        Me.Pay3Box2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pay3Box2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pay3Box2.Location = New System.Drawing.Point(549, 38)
        Me.Pay3Box2.Margin = New System.Windows.Forms.Padding(0)
        Me.Pay3Box2.MaxLength = 33
        Me.Pay3Box2.Name = "Pay3Box2"
        Me.Pay3Box2.Size = New System.Drawing.Size(223, 21)
        Me.Pay3Box2.TabIndex = 16
        Me.Pay3Box2.Tag = "Enter the text for this field."
        Me.Pay3Box2.WordWrap = False
        '
        'Pay3Box1
        '
        Me.Pay3Box1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pay3Box1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pay3Box1.Location = New System.Drawing.Point(549, 19)
        Me.Pay3Box1.Margin = New System.Windows.Forms.Padding(0)
        Me.Pay3Box1.MaxLength = 33
        Me.Pay3Box1.Name = "Pay3Box1"
        Me.Pay3Box1.Size = New System.Drawing.Size(223, 21)
        Me.Pay3Box1.TabIndex = PAY3PIC
        Me.Pay3Box1.Tag = "Enter the text for this field."
        Me.Pay3Box1.WordWrap = False
        '
        'Pay2Box3
        '
        Me.Pay2Box3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pay2Box3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pay2Box3.Location = New System.Drawing.Point(155, 119)
        Me.Pay2Box3.Margin = New System.Windows.Forms.Padding(0)
        Me.Pay2Box3.MaxLength = 33
        Me.Pay2Box3.Name = "Pay2Box3"
        Me.Pay2Box3.Size = New System.Drawing.Size(223, 21)
        Me.Pay2Box3.TabIndex = PAY3TEXT
        Me.Pay2Box3.Tag = "Enter the text for this field."
        Me.Pay2Box3.WordWrap = False
        '
        'Pay2Box2
        '
        Me.Pay2Box2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pay2Box2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pay2Box2.Location = New System.Drawing.Point(155, 100)
        Me.Pay2Box2.Margin = New System.Windows.Forms.Padding(0)
        Me.Pay2Box2.MaxLength = 33
        Me.Pay2Box2.Name = "Pay2Box2"
        Me.Pay2Box2.Size = New System.Drawing.Size(223, 21)
        Me.Pay2Box2.TabIndex = PAY2TEXT
        Me.Pay2Box2.Tag = "Enter the text for this field."
        Me.Pay2Box2.WordWrap = False
        '
        'Pay2Box1
        '
        Me.Pay2Box1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pay2Box1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pay2Box1.Location = New System.Drawing.Point(155, 82)
        Me.Pay2Box1.Margin = New System.Windows.Forms.Padding(0)
        Me.Pay2Box1.MaxLength = 33
        Me.Pay2Box1.Name = "Pay2Box1"
        Me.Pay2Box1.Size = New System.Drawing.Size(223, 21)
        Me.Pay2Box1.TabIndex = 9
        Me.Pay2Box1.Tag = "Enter the text for this field."
        Me.Pay2Box1.WordWrap = False
        '
        'Pay1Box3
        '
        Me.Pay1Box3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pay1Box3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pay1Box3.Location = New System.Drawing.Point(155, 57)
        Me.Pay1Box3.Margin = New System.Windows.Forms.Padding(0)
        Me.Pay1Box3.MaximumSize = New System.Drawing.Size(223, 20)
        Me.Pay1Box3.MaxLength = 33
        Me.Pay1Box3.Name = "Pay1Box3"
        Me.Pay1Box3.Size = New System.Drawing.Size(223, 21)
        Me.Pay1Box3.TabIndex = 5
        Me.Pay1Box3.Tag = "Enter the text for this field."
        Me.Pay1Box3.WordWrap = False
        '
        'Pay1Box2
        '
        Me.Pay1Box2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pay1Box2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pay1Box2.Location = New System.Drawing.Point(155, 38)
        Me.Pay1Box2.Margin = New System.Windows.Forms.Padding(0)
        Me.Pay1Box2.MaximumSize = New System.Drawing.Size(223, 20)
        Me.Pay1Box2.MaxLength = 33
        Me.Pay1Box2.Name = "Pay1Box2"
        Me.Pay1Box2.Size = New System.Drawing.Size(223, 21)
        Me.Pay1Box2.TabIndex = 4
        Me.Pay1Box2.Tag = "Enter the text for this field."
        Me.Pay1Box2.WordWrap = False
        '
        'SeparatorLabel
        '
        Me.SeparatorLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.SeparatorLabel.Location = New System.Drawing.Point(16, 7)
        Me.SeparatorLabel.Name = "SeparatorLabel"
        Me.SeparatorLabel.Size = New System.Drawing.Size(760, 1)
        Me.SeparatorLabel.TabIndex = 21
        '
        'Pay4FontBut
        '
        Me.Pay4FontBut.BackgroundImage = CType(resources.GetObject("Pay4FontBut.BackgroundImage"), System.Drawing.Image)
        Me.Pay4FontBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pay4FontBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Pay4FontBut.FlatAppearance.BorderSize = 0
        Me.Pay4FontBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Pay4FontBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Pay4FontBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pay4FontBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pay4FontBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pay4FontBut.Location = New System.Drawing.Point(425, 82)
        Me.Pay4FontBut.Name = "Pay4FontBut"
        Me.Pay4FontBut.Size = New System.Drawing.Size(58, 28)
        Me.Pay4FontBut.TabIndex = 19
        Me.Pay4FontBut.Tag = "Choose the font associated with this text."
        Me.Pay4FontBut.Text = "Fon&t"
        '
        'Pay3FontBut
        '
        Me.Pay3FontBut.BackgroundImage = CType(resources.GetObject("Pay3FontBut.BackgroundImage"), System.Drawing.Image)
        Me.Pay3FontBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pay3FontBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Pay3FontBut.FlatAppearance.BorderSize = 0
        Me.Pay3FontBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Pay3FontBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Pay3FontBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pay3FontBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pay3FontBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pay3FontBut.Location = New System.Drawing.Point(425, 19)
        Me.Pay3FontBut.Name = "Pay3FontBut"
        Me.Pay3FontBut.Size = New System.Drawing.Size(58, 28)
        Me.Pay3FontBut.TabIndex = PAY1PIC
        Me.Pay3FontBut.Tag = "Choose the font associated with this text."
        Me.Pay3FontBut.Text = "&Font"
        '
        'Pay2FontBut
        '
        Me.Pay2FontBut.BackgroundImage = CType(resources.GetObject("Pay2FontBut.BackgroundImage"), System.Drawing.Image)
        Me.Pay2FontBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pay2FontBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Pay2FontBut.FlatAppearance.BorderSize = 0
        Me.Pay2FontBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Pay2FontBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Pay2FontBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pay2FontBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pay2FontBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pay2FontBut.Location = New System.Drawing.Point(31, 82)
        Me.Pay2FontBut.Name = "Pay2FontBut"
        Me.Pay2FontBut.Size = New System.Drawing.Size(58, 28)
        Me.Pay2FontBut.TabIndex = 7
        Me.Pay2FontBut.Tag = "Choose the font associated with this text."
        Me.Pay2FontBut.Text = "&0 Font"
        '
        'Pay1FontBut
        '
        Me.Pay1FontBut.BackgroundImage = CType(resources.GetObject("Pay1FontBut.BackgroundImage"), System.Drawing.Image)
        Me.Pay1FontBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pay1FontBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Pay1FontBut.FlatAppearance.BorderSize = 0
        Me.Pay1FontBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Pay1FontBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Pay1FontBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pay1FontBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pay1FontBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pay1FontBut.Location = New System.Drawing.Point(31, 19)
        Me.Pay1FontBut.Name = "Pay1FontBut"
        Me.Pay1FontBut.Size = New System.Drawing.Size(58, 28)
        Me.Pay1FontBut.TabIndex = 1
        Me.Pay1FontBut.Tag = "Choose the font associated with this text."
        Me.Pay1FontBut.Text = "&9 Font"
        '
        'Pay4ImageBut
        '
        Me.Pay4ImageBut.BackgroundImage = CType(resources.GetObject("Pay4ImageBut.BackgroundImage"), System.Drawing.Image)
        Me.Pay4ImageBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pay4ImageBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Pay4ImageBut.FlatAppearance.BorderSize = 0
        Me.Pay4ImageBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Pay4ImageBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Pay4ImageBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pay4ImageBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pay4ImageBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pay4ImageBut.Location = New System.Drawing.Point(425, 111)
        Me.Pay4ImageBut.Name = "Pay4ImageBut"
        Me.Pay4ImageBut.Size = New System.Drawing.Size(58, 28)
        Me.Pay4ImageBut.TabIndex = 20
        Me.Pay4ImageBut.Tag = "Choose an image."
        Me.Pay4ImageBut.Text = "Imag&e"
        '
        'Pay4PicBox
        '
        Me.Pay4PicBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Pay4PicBox.InitialImage = Nothing
        Me.Pay4PicBox.Location = New System.Drawing.Point(489, 82)
        Me.Pay4PicBox.Name = "Pay4PicBox"
        Me.Pay4PicBox.Size = New System.Drawing.Size(53, 57)
        Me.Pay4PicBox.TabIndex = PAY2PIC
        Me.Pay4PicBox.TabStop = False
        Me.Pay4PicBox.Tag = "The image to be shown with this payment option."
        '
        'Pay4Check
        '
        Me.Pay4Check.AutoSize = True
        Me.Pay4Check.Location = New System.Drawing.Point(406, 103)
        Me.Pay4Check.Name = "Pay4Check"
        Me.Pay4Check.Size = New System.Drawing.Size(PAY3PIC, PAY2PIC)
        Me.Pay4Check.TabIndex = 18
        Me.Pay4Check.Tag = "Tick the box to have this payment option displayed on your letterhead."
        '
        'Pay3ImageBut
        '
        Me.Pay3ImageBut.BackgroundImage = CType(resources.GetObject("Pay3ImageBut.BackgroundImage"), System.Drawing.Image)
        Me.Pay3ImageBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pay3ImageBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Pay3ImageBut.FlatAppearance.BorderSize = 0
        Me.Pay3ImageBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Pay3ImageBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Pay3ImageBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pay3ImageBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pay3ImageBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pay3ImageBut.Location = New System.Drawing.Point(425, 49)
        Me.Pay3ImageBut.Name = "Pay3ImageBut"
        Me.Pay3ImageBut.Size = New System.Drawing.Size(58, 28)
        Me.Pay3ImageBut.TabIndex = PAY2PIC
        Me.Pay3ImageBut.Tag = "Choose an image."
        Me.Pay3ImageBut.Text = "Ima&ge"
        '
        'Pay3PicBox
        '
        Me.Pay3PicBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Pay3PicBox.Location = New System.Drawing.Point(489, 19)
        Me.Pay3PicBox.Name = "Pay3PicBox"
        Me.Pay3PicBox.Size = New System.Drawing.Size(53, 57)
        Me.Pay3PicBox.TabIndex = PAY2TEXT
        Me.Pay3PicBox.TabStop = False
        Me.Pay3PicBox.Tag = "The image to be shown with this payment option."
        '
        'Pay3Check
        '
        Me.Pay3Check.AutoSize = True
        Me.Pay3Check.Location = New System.Drawing.Point(406, 40)
        Me.Pay3Check.Name = "Pay3Check"
        Me.Pay3Check.Size = New System.Drawing.Size(PAY3PIC, PAY2PIC)
        Me.Pay3Check.TabIndex = PAY4TEXT
        Me.Pay3Check.Tag = "Tick the box to have this payment option displayed on your letterhead."
        '
        'Pay2ImageBut
        '
        Me.Pay2ImageBut.BackgroundImage = CType(resources.GetObject("Pay2ImageBut.BackgroundImage"), System.Drawing.Image)
        Me.Pay2ImageBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pay2ImageBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Pay2ImageBut.FlatAppearance.BorderSize = 0
        Me.Pay2ImageBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Pay2ImageBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Pay2ImageBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pay2ImageBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pay2ImageBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pay2ImageBut.Location = New System.Drawing.Point(31, 111)
        Me.Pay2ImageBut.Name = "Pay2ImageBut"
        Me.Pay2ImageBut.Size = New System.Drawing.Size(58, 28)
        Me.Pay2ImageBut.TabIndex = 8
        Me.Pay2ImageBut.Tag = "Choose an image."
        Me.Pay2ImageBut.Text = "Im&age"
        '
        'Pay2PicBox
        '
        Me.Pay2PicBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Pay2PicBox.Location = New System.Drawing.Point(95, 82)
        Me.Pay2PicBox.Name = "Pay2PicBox"
        Me.Pay2PicBox.Size = New System.Drawing.Size(53, 57)
        Me.Pay2PicBox.TabIndex = 6
        Me.Pay2PicBox.TabStop = False
        Me.Pay2PicBox.Tag = "The image to be shown with this payment option."
        '
        'Pay2Check
        '
        Me.Pay2Check.AutoSize = True
        Me.Pay2Check.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pay2Check.Location = New System.Drawing.Point(PAY4TEXT, 103)
        Me.Pay2Check.Name = "Pay2Check"
        Me.Pay2Check.Size = New System.Drawing.Size(PAY3PIC, PAY2PIC)
        Me.Pay2Check.TabIndex = 6
        Me.Pay2Check.Tag = "Tick the box to have this payment option displayed on your letterhead."
        '
        'Pay1Box1
        '
        Me.Pay1Box1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pay1Box1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pay1Box1.Location = New System.Drawing.Point(155, 19)
        Me.Pay1Box1.Margin = New System.Windows.Forms.Padding(0)
        Me.Pay1Box1.MaximumSize = New System.Drawing.Size(223, 20)
        Me.Pay1Box1.MaxLength = 33
        Me.Pay1Box1.MinimumSize = New System.Drawing.Size(223, LOGO)
        Me.Pay1Box1.Name = "Pay1Box1"
        Me.Pay1Box1.Size = New System.Drawing.Size(223, 21)
        Me.Pay1Box1.TabIndex = 3
        Me.Pay1Box1.Tag = "Enter the text for this field."
        Me.Pay1Box1.WordWrap = False
        '
        'Pay1ImageBut
        '
        Me.Pay1ImageBut.BackgroundImage = CType(resources.GetObject("Pay1ImageBut.BackgroundImage"), System.Drawing.Image)
        Me.Pay1ImageBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pay1ImageBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Pay1ImageBut.FlatAppearance.BorderSize = 0
        Me.Pay1ImageBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Pay1ImageBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Pay1ImageBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pay1ImageBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pay1ImageBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pay1ImageBut.Location = New System.Drawing.Point(31, 49)
        Me.Pay1ImageBut.Name = "Pay1ImageBut"
        Me.Pay1ImageBut.Size = New System.Drawing.Size(58, 28)
        Me.Pay1ImageBut.TabIndex = 2
        Me.Pay1ImageBut.Tag = "Choose an image."
        Me.Pay1ImageBut.Text = "I&mage"
        '
        'Pay1PicBox
        '
        Me.Pay1PicBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Pay1PicBox.Location = New System.Drawing.Point(95, 19)
        Me.Pay1PicBox.Name = "Pay1PicBox"
        Me.Pay1PicBox.Size = New System.Drawing.Size(53, 57)
        Me.Pay1PicBox.TabIndex = 2
        Me.Pay1PicBox.TabStop = False
        Me.Pay1PicBox.Tag = "The image to be shown with this payment option."
        '
        'Pay1Check
        '
        Me.Pay1Check.AutoSize = True
        Me.Pay1Check.Location = New System.Drawing.Point(PAY4TEXT, 40)
        Me.Pay1Check.Name = "Pay1Check"
        Me.Pay1Check.Size = New System.Drawing.Size(PAY3PIC, PAY2PIC)
        Me.Pay1Check.TabIndex = 0
        Me.Pay1Check.Tag = "Tick the box to have this payment option displayed on your letterhead."
        '
        'PO4Label
        '
        Me.PO4Label.AutoSize = True
        Me.PO4Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PO4Label.Location = New System.Drawing.Point(401, 90)
        Me.PO4Label.Name = "PO4Label"
        Me.PO4Label.Size = New System.Drawing.Size(25, PAY1PIC)
        Me.PO4Label.TabIndex = 27
        Me.PO4Label.Text = "F12"
        '
        'PO3Label
        '
        Me.PO3Label.AutoSize = True
        Me.PO3Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PO3Label.Location = New System.Drawing.Point(401, 27)
        Me.PO3Label.Name = "PO3Label"
        Me.PO3Label.Size = New System.Drawing.Size(25, PAY1PIC)
        Me.PO3Label.TabIndex = 26
        Me.PO3Label.Text = "F11"
        '
        'PO2Label
        '
        Me.PO2Label.AutoSize = True
        Me.PO2Label.Location = New System.Drawing.Point(7, 90)
        Me.PO2Label.Name = "PO2Label"
        Me.PO2Label.Size = New System.Drawing.Size(25, PAY1PIC)
        Me.PO2Label.TabIndex = 25
        Me.PO2Label.Text = "F10"
        '
        'PO1Label
        '
        Me.PO1Label.AutoSize = True
        Me.PO1Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PO1Label.Location = New System.Drawing.Point(PAY2TEXT, 27)
        Me.PO1Label.Name = "PO1Label"
        Me.PO1Label.Size = New System.Drawing.Size(19, PAY1PIC)
        Me.PO1Label.TabIndex = 24
        Me.PO1Label.Text = "F9"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.CityBox)
        Me.Panel2.Controls.Add(Me.UnderlineCheck)
        Me.Panel2.Controls.Add(Me.lblHeaderTitle)
        Me.Panel2.Controls.Add(Me.PrintAlignCheck)
        Me.Panel2.Controls.Add(Me.Spare2FontBut)
        Me.Panel2.Controls.Add(Me.Spare2Box)
        Me.Panel2.Controls.Add(Me.Spare2Label)
        Me.Panel2.Controls.Add(Me.Spare1FontBut)
        Me.Panel2.Controls.Add(Me.PhoneBox)
        Me.Panel2.Controls.Add(Me.NameBox)
        Me.Panel2.Controls.Add(Me.PhoneLabel)
        Me.Panel2.Controls.Add(Me.Spare1Box)
        Me.Panel2.Controls.Add(Me.PhoneFontBut)
        Me.Panel2.Controls.Add(Me.NameLabel)
        Me.Panel2.Controls.Add(Me.AddressFontBut)
        Me.Panel2.Controls.Add(Me.Spare1Label)
        Me.Panel2.Controls.Add(Me.ABNLabel)
        Me.Panel2.Controls.Add(Me.NameFontBut)
        Me.Panel2.Controls.Add(Me.AddressBox)
        Me.Panel2.Controls.Add(Me.EmailFontBut)
        Me.Panel2.Controls.Add(Me.ABNBox)
        Me.Panel2.Controls.Add(Me.CityLabel)
        Me.Panel2.Controls.Add(Me.AddressLabel)
        Me.Panel2.Controls.Add(Me.EmailBox)
        Me.Panel2.Controls.Add(Me.ABNFontBut)
        Me.Panel2.Controls.Add(Me.CityFontBut)
        Me.Panel2.Controls.Add(Me.EmailLabel)
        Me.Panel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(PAY3TEXT, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(409, 269)
        Me.Panel2.TabIndex = 0
        Me.Panel2.Tag = "Choose what information to display on your letterhead."
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(328, 233)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(74, 29)
        Me.Button1.TabIndex = 26
        Me.Button1.Tag = "Click to check spelling in all boxes"
        Me.Button1.Text = "Spell C&heck"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CityBox
        '
        Me.CityBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CityBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CityBox.Location = New System.Drawing.Point(53, 76)
        Me.CityBox.MaxLength = 100
        Me.CityBox.Name = "CityBox"
        Me.CityBox.Size = New System.Drawing.Size(286, 21)
        Me.CityBox.TabIndex = 2
        Me.CityBox.Tag = "Enter the text for this field."
        '
        'UnderlineCheck
        '
        Me.UnderlineCheck.AutoSize = True
        Me.UnderlineCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnderlineCheck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UnderlineCheck.Location = New System.Drawing.Point(2, 249)
        Me.UnderlineCheck.Name = "UnderlineCheck"
        Me.UnderlineCheck.Size = New System.Drawing.Size(201, 19)
        Me.UnderlineCheck.TabIndex = LOGO
        Me.UnderlineCheck.Tag = "Inserts a line under your letterhead."
        Me.UnderlineCheck.Text = "&Draw a line under the letterhead"
        '
        'lblHeaderTitle
        '
        Me.lblHeaderTitle.AutoSize = True
        Me.lblHeaderTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHeaderTitle.Location = New System.Drawing.Point(132, 8)
        Me.lblHeaderTitle.Name = "lblHeaderTitle"
        Me.lblHeaderTitle.Size = New System.Drawing.Size(139, PAY1PIC)
        Me.lblHeaderTitle.TabIndex = 24
        Me.lblHeaderTitle.Tag = "Choose what information to display on your letterhead."
        Me.lblHeaderTitle.Text = "Letterhead Information "
        '
        'PrintAlignCheck
        '
        Me.PrintAlignCheck.AutoSize = True
        Me.PrintAlignCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintAlignCheck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PrintAlignCheck.Location = New System.Drawing.Point(2, 230)
        Me.PrintAlignCheck.Name = "PrintAlignCheck"
        Me.PrintAlignCheck.Size = New System.Drawing.Size(328, 19)
        Me.PrintAlignCheck.TabIndex = 16
        Me.PrintAlignCheck.Tag = "Allows the 'Tax Invoice' field to be aligned to your GarroNex preprinted forms."
        Me.PrintAlignCheck.Text = "&Lock 'Tax Invoice' box into position for pre-printed forms"
        '
        'Spare2FontBut
        '
        Me.Spare2FontBut.BackgroundImage = CType(resources.GetObject("Spare2FontBut.BackgroundImage"), System.Drawing.Image)
        Me.Spare2FontBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Spare2FontBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Spare2FontBut.FlatAppearance.BorderSize = 0
        Me.Spare2FontBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Spare2FontBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Spare2FontBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Spare2FontBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spare2FontBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spare2FontBut.Location = New System.Drawing.Point(343, 205)
        Me.Spare2FontBut.Name = "Spare2FontBut"
        Me.Spare2FontBut.Size = New System.Drawing.Size(47, 23)
        Me.Spare2FontBut.TabIndex = PAY3PIC
        Me.Spare2FontBut.Tag = "Choose the font associated with this text."
        Me.Spare2FontBut.Text = "&8 Font"
        '
        'Spare2Box
        '
        Me.Spare2Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spare2Box.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spare2Box.Location = New System.Drawing.Point(53, 206)
        Me.Spare2Box.MaxLength = 100
        Me.Spare2Box.Name = "Spare2Box"
        Me.Spare2Box.Size = New System.Drawing.Size(286, 21)
        Me.Spare2Box.TabIndex = 7
        Me.Spare2Box.Tag = "Enter the text for this field."
        '
        'Spare2Label
        '
        Me.Spare2Label.AutoSize = True
        Me.Spare2Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spare2Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spare2Label.Location = New System.Drawing.Point(2, 209)
        Me.Spare2Label.Name = "Spare2Label"
        Me.Spare2Label.Size = New System.Drawing.Size(50, PAY3PIC)
        Me.Spare2Label.TabIndex = 21
        Me.Spare2Label.Tag = "Choose what information to display on your letterhead."
        Me.Spare2Label.Text = "Spare 2"
        '
        'Spare1FontBut
        '
        Me.Spare1FontBut.BackgroundImage = CType(resources.GetObject("Spare1FontBut.BackgroundImage"), System.Drawing.Image)
        Me.Spare1FontBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Spare1FontBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Spare1FontBut.FlatAppearance.BorderSize = 0
        Me.Spare1FontBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Spare1FontBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Spare1FontBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Spare1FontBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spare1FontBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spare1FontBut.Location = New System.Drawing.Point(343, 179)
        Me.Spare1FontBut.Name = "Spare1FontBut"
        Me.Spare1FontBut.Size = New System.Drawing.Size(47, 23)
        Me.Spare1FontBut.TabIndex = PAY2PIC
        Me.Spare1FontBut.Tag = "Choose the font associated with this text."
        Me.Spare1FontBut.Text = "&7 Font"
        '
        'PhoneBox
        '
        Me.PhoneBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhoneBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PhoneBox.Location = New System.Drawing.Point(53, 102)
        Me.PhoneBox.MaxLength = 100
        Me.PhoneBox.Name = "PhoneBox"
        Me.PhoneBox.Size = New System.Drawing.Size(286, 21)
        Me.PhoneBox.TabIndex = 3
        Me.PhoneBox.Tag = "Enter the text for this field."
        '
        'NameBox
        '
        Me.NameBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NameBox.Location = New System.Drawing.Point(53, 24)
        Me.NameBox.MaxLength = 100
        Me.NameBox.Name = "NameBox"
        Me.NameBox.Size = New System.Drawing.Size(286, 21)
        Me.NameBox.TabIndex = 0
        Me.NameBox.Tag = "Enter the text for this field."
        '
        'PhoneLabel
        '
        Me.PhoneLabel.AutoSize = True
        Me.PhoneLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhoneLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PhoneLabel.Location = New System.Drawing.Point(2, 105)
        Me.PhoneLabel.Name = "PhoneLabel"
        Me.PhoneLabel.Size = New System.Drawing.Size(43, PAY3PIC)
        Me.PhoneLabel.TabIndex = 9
        Me.PhoneLabel.Tag = "Choose what information to display on your letterhead."
        Me.PhoneLabel.Text = "Phone"
        '
        'Spare1Box
        '
        Me.Spare1Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spare1Box.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spare1Box.Location = New System.Drawing.Point(53, 180)
        Me.Spare1Box.MaxLength = 100
        Me.Spare1Box.Name = "Spare1Box"
        Me.Spare1Box.Size = New System.Drawing.Size(286, 21)
        Me.Spare1Box.TabIndex = 6
        Me.Spare1Box.Tag = "Enter the text for this field."
        '
        'PhoneFontBut
        '
        Me.PhoneFontBut.BackgroundImage = CType(resources.GetObject("PhoneFontBut.BackgroundImage"), System.Drawing.Image)
        Me.PhoneFontBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PhoneFontBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.PhoneFontBut.FlatAppearance.BorderSize = 0
        Me.PhoneFontBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.PhoneFontBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.PhoneFontBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PhoneFontBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhoneFontBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PhoneFontBut.Location = New System.Drawing.Point(343, 101)
        Me.PhoneFontBut.Name = "PhoneFontBut"
        Me.PhoneFontBut.Size = New System.Drawing.Size(47, 23)
        Me.PhoneFontBut.TabIndex = PAY3TEXT
        Me.PhoneFontBut.Tag = "Choose the font associated with this text."
        Me.PhoneFontBut.Text = "&4 Font"
        '
        'NameLabel
        '
        Me.NameLabel.AutoSize = True
        Me.NameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NameLabel.Location = New System.Drawing.Point(2, 27)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(41, PAY3PIC)
        Me.NameLabel.TabIndex = 0
        Me.NameLabel.Tag = "Choose what information to display on your letterhead."
        Me.NameLabel.Text = "Name"
        '
        'AddressFontBut
        '
        Me.AddressFontBut.BackgroundImage = CType(resources.GetObject("AddressFontBut.BackgroundImage"), System.Drawing.Image)
        Me.AddressFontBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddressFontBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.AddressFontBut.FlatAppearance.BorderSize = 0
        Me.AddressFontBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.AddressFontBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.AddressFontBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AddressFontBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressFontBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AddressFontBut.Location = New System.Drawing.Point(343, 49)
        Me.AddressFontBut.Name = "AddressFontBut"
        Me.AddressFontBut.Size = New System.Drawing.Size(47, 23)
        Me.AddressFontBut.TabIndex = 9
        Me.AddressFontBut.Tag = "Choose the font associated with this text."
        Me.AddressFontBut.Text = "&2 Font"
        '
        'Spare1Label
        '
        Me.Spare1Label.AutoSize = True
        Me.Spare1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spare1Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spare1Label.Location = New System.Drawing.Point(2, 183)
        Me.Spare1Label.Name = "Spare1Label"
        Me.Spare1Label.Size = New System.Drawing.Size(50, PAY3PIC)
        Me.Spare1Label.TabIndex = 18
        Me.Spare1Label.Tag = "Choose what information to display on your letterhead."
        Me.Spare1Label.Text = "Spare 1"
        '
        'ABNLabel
        '
        Me.ABNLabel.AutoSize = True
        Me.ABNLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ABNLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ABNLabel.Location = New System.Drawing.Point(2, 131)
        Me.ABNLabel.Name = "ABNLabel"
        Me.ABNLabel.Size = New System.Drawing.Size(37, PAY3PIC)
        Me.ABNLabel.TabIndex = PAY4TEXT
        Me.ABNLabel.Tag = "Choose what information to display on your letterhead."
        Me.ABNLabel.Text = "A.B.N"
        '
        'NameFontBut
        '
        Me.NameFontBut.BackgroundImage = CType(resources.GetObject("NameFontBut.BackgroundImage"), System.Drawing.Image)
        Me.NameFontBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.NameFontBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.NameFontBut.FlatAppearance.BorderSize = 0
        Me.NameFontBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.NameFontBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.NameFontBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NameFontBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameFontBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NameFontBut.Location = New System.Drawing.Point(343, 23)
        Me.NameFontBut.Name = "NameFontBut"
        Me.NameFontBut.Size = New System.Drawing.Size(47, 23)
        Me.NameFontBut.TabIndex = 8
        Me.NameFontBut.Tag = "Choose the font associated with this text."
        Me.NameFontBut.Text = "&1 Font"
        '
        'AddressBox
        '
        Me.AddressBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AddressBox.Location = New System.Drawing.Point(53, 50)
        Me.AddressBox.MaxLength = 100
        Me.AddressBox.Name = "AddressBox"
        Me.AddressBox.Size = New System.Drawing.Size(286, 21)
        Me.AddressBox.TabIndex = 1
        Me.AddressBox.Tag = "Enter the text for this field."
        '
        'EmailFontBut
        '
        Me.EmailFontBut.BackgroundImage = CType(resources.GetObject("EmailFontBut.BackgroundImage"), System.Drawing.Image)
        Me.EmailFontBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.EmailFontBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.EmailFontBut.FlatAppearance.BorderSize = 0
        Me.EmailFontBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.EmailFontBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.EmailFontBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EmailFontBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailFontBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EmailFontBut.Location = New System.Drawing.Point(343, 153)
        Me.EmailFontBut.Name = "EmailFontBut"
        Me.EmailFontBut.Size = New System.Drawing.Size(47, 23)
        Me.EmailFontBut.TabIndex = PAY1PIC
        Me.EmailFontBut.Tag = "Choose the font associated with this text."
        Me.EmailFontBut.Text = "&6 Font"
        '
        'ABNBox
        '
        Me.ABNBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ABNBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ABNBox.Location = New System.Drawing.Point(53, 128)
        Me.ABNBox.MaxLength = 100
        Me.ABNBox.Name = "ABNBox"
        Me.ABNBox.Size = New System.Drawing.Size(286, 21)
        Me.ABNBox.TabIndex = 4
        Me.ABNBox.Tag = "Enter the text for this field."
        '
        'CityLabel
        '
        Me.CityLabel.AutoSize = True
        Me.CityLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CityLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CityLabel.Location = New System.Drawing.Point(2, 79)
        Me.CityLabel.Name = "CityLabel"
        Me.CityLabel.Size = New System.Drawing.Size(53, PAY3PIC)
        Me.CityLabel.TabIndex = 3
        Me.CityLabel.Tag = "Choose what information to display on your letterhead."
        Me.CityLabel.Text = "City/Post"
        '
        'AddressLabel
        '
        Me.AddressLabel.AutoSize = True
        Me.AddressLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AddressLabel.Location = New System.Drawing.Point(2, 53)
        Me.AddressLabel.Name = "AddressLabel"
        Me.AddressLabel.Size = New System.Drawing.Size(51, PAY3PIC)
        Me.AddressLabel.TabIndex = 6
        Me.AddressLabel.Tag = "Choose what information to display on your letterhead."
        Me.AddressLabel.Text = "Address"
        '
        'EmailBox
        '
        Me.EmailBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EmailBox.Location = New System.Drawing.Point(53, 154)
        Me.EmailBox.MaxLength = 100
        Me.EmailBox.Name = "EmailBox"
        Me.EmailBox.Size = New System.Drawing.Size(286, 21)
        Me.EmailBox.TabIndex = 5
        Me.EmailBox.Tag = "Enter the text for this field."
        '
        'ABNFontBut
        '
        Me.ABNFontBut.BackgroundImage = CType(resources.GetObject("ABNFontBut.BackgroundImage"), System.Drawing.Image)
        Me.ABNFontBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ABNFontBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.ABNFontBut.FlatAppearance.BorderSize = 0
        Me.ABNFontBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.ABNFontBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.ABNFontBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ABNFontBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ABNFontBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ABNFontBut.Location = New System.Drawing.Point(343, 127)
        Me.ABNFontBut.Name = "ABNFontBut"
        Me.ABNFontBut.Size = New System.Drawing.Size(47, 23)
        Me.ABNFontBut.TabIndex = PAY4TEXT
        Me.ABNFontBut.Tag = "Choose the font associated with this text."
        Me.ABNFontBut.Text = "&5 Font"
        '
        'CityFontBut
        '
        Me.CityFontBut.BackgroundImage = CType(resources.GetObject("CityFontBut.BackgroundImage"), System.Drawing.Image)
        Me.CityFontBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CityFontBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.CityFontBut.FlatAppearance.BorderSize = 0
        Me.CityFontBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.CityFontBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.CityFontBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CityFontBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CityFontBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CityFontBut.Location = New System.Drawing.Point(343, 75)
        Me.CityFontBut.Name = "CityFontBut"
        Me.CityFontBut.Size = New System.Drawing.Size(47, 23)
        Me.CityFontBut.TabIndex = PAY2TEXT
        Me.CityFontBut.Tag = "Choose the font associated with this text."
        Me.CityFontBut.Text = "&3 Font"
        '
        'EmailLabel
        '
        Me.EmailLabel.AutoSize = True
        Me.EmailLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EmailLabel.Location = New System.Drawing.Point(2, 157)
        Me.EmailLabel.Name = "EmailLabel"
        Me.EmailLabel.Size = New System.Drawing.Size(39, PAY3PIC)
        Me.EmailLabel.TabIndex = PAY3PIC
        Me.EmailLabel.Tag = "Choose what information to display on your letterhead."
        Me.EmailLabel.Text = "Email"
        '
        'ExitBut
        '
        Me.ExitBut.BackColor = System.Drawing.Color.Transparent
        Me.ExitBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.ExitBut.FlatAppearance.BorderSize = 0
        Me.ExitBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.ExitBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.ExitBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitBut.Image = CType(resources.GetObject("ExitBut.Image"), System.Drawing.Image)
        Me.ExitBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExitBut.Location = New System.Drawing.Point(644, 9)
        Me.ExitBut.Name = "ExitBut"
        Me.ExitBut.Size = New System.Drawing.Size(131, 48)
        Me.ExitBut.TabIndex = 4
        Me.ExitBut.Tag = "Exit"
        Me.ExitBut.Text = "      E&xit"
        Me.ExitBut.UseVisualStyleBackColor = False
        '
        'SaveBut
        '
        Me.SaveBut.BackColor = System.Drawing.Color.Transparent
        Me.SaveBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.SaveBut.FlatAppearance.BorderSize = 0
        Me.SaveBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.SaveBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.SaveBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SaveBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SaveBut.Image = CType(resources.GetObject("SaveBut.Image"), System.Drawing.Image)
        Me.SaveBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SaveBut.Location = New System.Drawing.Point(643, 220)
        Me.SaveBut.Name = "SaveBut"
        Me.SaveBut.Size = New System.Drawing.Size(131, 48)
        Me.SaveBut.TabIndex = 0
        Me.SaveBut.Tag = "Save changes and exit."
        Me.SaveBut.Text = "       &OK"
        Me.SaveBut.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.LogoBackPanel)
        Me.Panel6.Controls.Add(Me.LogoScaleBut)
        Me.Panel6.Controls.Add(Me.LogoClearBut)
        Me.Panel6.Controls.Add(Me.LogoLabel)
        Me.Panel6.Controls.Add(Me.LogoImageBut)
        Me.Panel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel6.Location = New System.Drawing.Point(426, 79)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(207, 189)
        Me.Panel6.TabIndex = 1
        Me.Panel6.Tag = "Your business logo."
        '
        'LogoBackPanel
        '
        Me.LogoBackPanel.Controls.Add(Me.LogoPicThumb)
        Me.LogoBackPanel.Location = New System.Drawing.Point(6, 21)
        Me.LogoBackPanel.Name = "LogoBackPanel"
        Me.LogoBackPanel.Size = New System.Drawing.Size(195, 126)
        Me.LogoBackPanel.TabIndex = 27
        '
        'LogoPicThumb
        '
        Me.LogoPicThumb.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.LogoPicThumb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.LogoPicThumb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogoPicThumb.InitialImage = Nothing
        Me.LogoPicThumb.Location = New System.Drawing.Point(0, 0)
        Me.LogoPicThumb.Name = "LogoPicThumb"
        Me.LogoPicThumb.Size = New System.Drawing.Size(195, 126)
        Me.LogoPicThumb.TabIndex = 26
        Me.LogoPicThumb.TabStop = False
        Me.LogoPicThumb.Tag = "Displays your business logo."
        '
        'LogoScaleBut
        '
        Me.LogoScaleBut.BackgroundImage = Global.Designer.My.Resources.Resources.butbuto2
        Me.LogoScaleBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LogoScaleBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.LogoScaleBut.FlatAppearance.BorderSize = 0
        Me.LogoScaleBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.LogoScaleBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.LogoScaleBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LogoScaleBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogoScaleBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LogoScaleBut.Location = New System.Drawing.Point(140, 153)
        Me.LogoScaleBut.Name = "LogoScaleBut"
        Me.LogoScaleBut.Size = New System.Drawing.Size(61, 29)
        Me.LogoScaleBut.TabIndex = 2
        Me.LogoScaleBut.Tag = "Reset the proportions of the image."
        Me.LogoScaleBut.Text = "&Scale"
        '
        'LogoClearBut
        '
        Me.LogoClearBut.BackgroundImage = CType(resources.GetObject("LogoClearBut.BackgroundImage"), System.Drawing.Image)
        Me.LogoClearBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LogoClearBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.LogoClearBut.FlatAppearance.BorderSize = 0
        Me.LogoClearBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.LogoClearBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.LogoClearBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LogoClearBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogoClearBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LogoClearBut.Location = New System.Drawing.Point(73, 153)
        Me.LogoClearBut.Name = "LogoClearBut"
        Me.LogoClearBut.Size = New System.Drawing.Size(61, 29)
        Me.LogoClearBut.TabIndex = 1
        Me.LogoClearBut.Tag = "Clear this image."
        Me.LogoClearBut.Text = "&Clear"
        '
        'LogoLabel
        '
        Me.LogoLabel.AutoSize = True
        Me.LogoLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogoLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LogoLabel.Location = New System.Drawing.Point(88, 3)
        Me.LogoLabel.Name = "LogoLabel"
        Me.LogoLabel.Size = New System.Drawing.Size(35, PAY1PIC)
        Me.LogoLabel.TabIndex = 25
        Me.LogoLabel.Tag = "Your business logo."
        Me.LogoLabel.Text = "Logo"
        '
        'LogoImageBut
        '
        Me.LogoImageBut.BackgroundImage = CType(resources.GetObject("LogoImageBut.BackgroundImage"), System.Drawing.Image)
        Me.LogoImageBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LogoImageBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.LogoImageBut.FlatAppearance.BorderSize = 0
        Me.LogoImageBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.LogoImageBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.LogoImageBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LogoImageBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LogoImageBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LogoImageBut.Location = New System.Drawing.Point(6, 153)
        Me.LogoImageBut.Name = "LogoImageBut"
        Me.LogoImageBut.Size = New System.Drawing.Size(61, 29)
        Me.LogoImageBut.TabIndex = 0
        Me.LogoImageBut.Tag = "Choose an image."
        Me.LogoImageBut.Text = "&Image"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.Panel5.Controls.Add(Me.CursorPosTitleLabel)
        Me.Panel5.Controls.Add(Me.CursorLabelY)
        Me.Panel5.Controls.Add(Me.CursorLabelComma)
        Me.Panel5.Controls.Add(Me.CursorLabelX)
        Me.Panel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel5.Location = New System.Drawing.Point(426, PAY3PIC)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(207, 32)
        Me.Panel5.TabIndex = 66
        Me.Panel5.Tag = "Displays the position of the cursor over your letterhead."
        '
        'CursorPosTitleLabel
        '
        Me.CursorPosTitleLabel.AutoSize = True
        Me.CursorPosTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CursorPosTitleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CursorPosTitleLabel.Location = New System.Drawing.Point(0, PAY2TEXT)
        Me.CursorPosTitleLabel.Name = "CursorPosTitleLabel"
        Me.CursorPosTitleLabel.Size = New System.Drawing.Size(122, PAY1PIC)
        Me.CursorPosTitleLabel.TabIndex = 0
        Me.CursorPosTitleLabel.Tag = "Displays the position of the cursor over your letterhead."
        Me.CursorPosTitleLabel.Text = "Cursor Position (mm)"
        '
        'CursorLabelY
        '
        Me.CursorLabelY.Location = New System.Drawing.Point(161, 8)
        Me.CursorLabelY.Name = "CursorLabelY"
        Me.CursorLabelY.Size = New System.Drawing.Size(35, 16)
        Me.CursorLabelY.TabIndex = 3
        Me.CursorLabelY.Text = "0"
        Me.CursorLabelY.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CursorLabelComma
        '
        Me.CursorLabelComma.Location = New System.Drawing.Point(153, 8)
        Me.CursorLabelComma.Name = "CursorLabelComma"
        Me.CursorLabelComma.Size = New System.Drawing.Size(PAY2TEXT, 16)
        Me.CursorLabelComma.TabIndex = 2
        Me.CursorLabelComma.Text = ","
        Me.CursorLabelComma.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CursorLabelX
        '
        Me.CursorLabelX.BackColor = System.Drawing.Color.Transparent
        Me.CursorLabelX.Location = New System.Drawing.Point(117, 8)
        Me.CursorLabelX.Name = "CursorLabelX"
        Me.CursorLabelX.Size = New System.Drawing.Size(40, 16)
        Me.CursorLabelX.TabIndex = 1
        Me.CursorLabelX.Tag = "Displays the position of the cursor over your letterhead."
        Me.CursorLabelX.Text = "0"
        Me.CursorLabelX.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PinNumbersBut
        '
        Me.PinNumbersBut.BackColor = System.Drawing.Color.Transparent
        Me.PinNumbersBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.PinNumbersBut.FlatAppearance.BorderSize = 0
        Me.PinNumbersBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.PinNumbersBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.PinNumbersBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PinNumbersBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PinNumbersBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PinNumbersBut.Image = CType(resources.GetObject("PinNumbersBut.Image"), System.Drawing.Image)
        Me.PinNumbersBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PinNumbersBut.Location = New System.Drawing.Point(643, 167)
        Me.PinNumbersBut.Name = "PinNumbersBut"
        Me.PinNumbersBut.Size = New System.Drawing.Size(131, 48)
        Me.PinNumbersBut.TabIndex = 1
        Me.PinNumbersBut.Tag = "Set or change your PIN numbers."
        Me.PinNumbersBut.Text = "        Pin &Numbers "
        Me.PinNumbersBut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PinNumbersBut.UseVisualStyleBackColor = False
        '
        'copyBut
        '
        Me.copyBut.BackColor = System.Drawing.Color.Transparent
        Me.copyBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.copyBut.FlatAppearance.BorderSize = 0
        Me.copyBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.copyBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.copyBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.copyBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.copyBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.copyBut.Image = CType(resources.GetObject("copyBut.Image"), System.Drawing.Image)
        Me.copyBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.copyBut.Location = New System.Drawing.Point(643, 114)
        Me.copyBut.Name = "copyBut"
        Me.copyBut.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.copyBut.Size = New System.Drawing.Size(131, 48)
        Me.copyBut.TabIndex = 2
        Me.copyBut.Tag = "Copy a letterhead to the current number."
        Me.copyBut.Text = "   Cop&y a Letter " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Head "
        Me.copyBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.copyBut.UseCompatibleTextRendering = True
        Me.copyBut.UseVisualStyleBackColor = False
        '
        'PrintBut
        '
        Me.PrintBut.BackColor = System.Drawing.Color.Transparent
        Me.PrintBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.PrintBut.FlatAppearance.BorderSize = 0
        Me.PrintBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.PrintBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.PrintBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrintBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PrintBut.Image = CType(resources.GetObject("PrintBut.Image"), System.Drawing.Image)
        Me.PrintBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrintBut.Location = New System.Drawing.Point(643, 61)
        Me.PrintBut.Name = "PrintBut"
        Me.PrintBut.Size = New System.Drawing.Size(131, 48)
        Me.PrintBut.TabIndex = 3
        Me.PrintBut.Tag = "Print your letterhead."
        Me.PrintBut.Text = "        &Print"
        Me.PrintBut.UseVisualStyleBackColor = False
        '
        'HelpPanel
        '
        Me.HelpPanel.BackColor = System.Drawing.Color.Silver
        Me.HelpPanel.BackgroundImage = Global.Designer.My.Resources.Resources.butbarB2
        Me.HelpPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HelpPanel.Controls.Add(Me.helpbox)
        Me.HelpPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.HelpPanel.Location = New System.Drawing.Point(0, 654)
        Me.HelpPanel.Name = "HelpPanel"
        Me.HelpPanel.Size = New System.Drawing.Size(779, 39)
        Me.HelpPanel.TabIndex = 69
        Me.HelpPanel.Tag = "Hover your mouse over "
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.Location = New System.Drawing.Point(19, PAY1PIC)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(748, 16)
        Me.helpbox.TabIndex = 7
        Me.helpbox.Tag = "Hover your mouse over "
        Me.helpbox.Text = "Help Bar"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Letterhead
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(779, 693)
        Me.ControlBox = False
        Me.Controls.Add(Me.DisplayPanel)
        Me.Controls.Add(Me.topbarPanel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.HelpPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(795, 732)
        Me.MinimumSize = New System.Drawing.Size(795, 732)
        Me.Name = "Letterhead"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Help Bar"
        Me.Text = "Letterhead Designer"
        Me.DisplayPanel.ResumeLayout(False)
        Me.DisplayPanel.PerformLayout()
        Me.LogoImagePanel.ResumeLayout(False)
        Me.topbarPanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.Pay4PicBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pay3PicBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pay2PicBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pay1PicBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.LogoBackPanel.ResumeLayout(False)
        CType(Me.LogoPicThumb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.HelpPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
