Namespace Point
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pointForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pointForm))
        Me.toppanel = New System.Windows.Forms.Panel()
        Me.titleLabel = New System.Windows.Forms.Label()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.custBut = New System.Windows.Forms.Button()
        Me.custLabel = New System.Windows.Forms.Label()
        Me.findwebbut = New System.Windows.Forms.Button()
        Me.emailBut = New System.Windows.Forms.Button()
        Me.bookLabel = New System.Windows.Forms.Label()
        Me.creditLabel = New System.Windows.Forms.Label()
        Me.dueLabel = New System.Windows.Forms.Label()
        Me.odueLabel = New System.Windows.Forms.Label()
        Me.totLabel = New System.Windows.Forms.Label()
        Me.bookBox = New System.Windows.Forms.TextBox()
        Me.CreditBox = New System.Windows.Forms.TextBox()
        Me.duebox = New System.Windows.Forms.TextBox()
        Me.oduebox = New System.Windows.Forms.TextBox()
        Me.totbox = New System.Windows.Forms.TextBox()
        Me.duecntLab = New System.Windows.Forms.Label()
        Me.ovDueLb = New System.Windows.Forms.Label()
        Me.totLb = New System.Windows.Forms.Label()
        Me.staffBut = New System.Windows.Forms.Button()
        Me.salesCombo = New System.Windows.Forms.ComboBox()
        Me.taxexempCk = New System.Windows.Forms.CheckBox()
        Me.RetailCk = New System.Windows.Forms.RadioButton()
        Me.TradeCk = New System.Windows.Forms.RadioButton()
        Me.bulkCk = New System.Windows.Forms.RadioButton()
        Me.WholeCk = New System.Windows.Forms.RadioButton()
        Me.qtyLabel = New System.Windows.Forms.Label()
        Me.qtyBox = New System.Windows.Forms.TextBox()
        Me.entryBox = New System.Windows.Forms.TextBox()
        Me.helpLabel = New System.Windows.Forms.Label()
        Me.saleList = New System.Windows.Forms.ListView()
        Me.hotList = New System.Windows.Forms.ListView()
        Me.deleteBut = New System.Windows.Forms.Button()
        Me.qtyEditBut = New System.Windows.Forms.Button()
        Me.priceEditBut = New System.Windows.Forms.Button()
        Me.discountBut = New System.Windows.Forms.Button()
        Me.cashoutBut = New System.Windows.Forms.Button()
        Me.newSaleBut = New System.Windows.Forms.Button()
        Me.totalCap = New System.Windows.Forms.Label()
        Me.GtotLabel = New System.Windows.Forms.Label()
        Me.taxCap = New System.Windows.Forms.Label()
        Me.taxtotLabel = New System.Windows.Forms.Label()
        Me.changeCap = New System.Windows.Forms.Label()
        Me.changeLabel = New System.Windows.Forms.Label()
        Me.ppaylabel = New System.Windows.Forms.Label()
        Me.payBut = New System.Windows.Forms.Button()
        Me.quickCashBut = New System.Windows.Forms.Button()
        Me.quickEftBut = New System.Windows.Forms.Button()
        Me.chequeBut = New System.Windows.Forms.Button()
        Me.accountBut = New System.Windows.Forms.Button()
        Me.laybyBut = New System.Windows.Forms.Button()
        Me.onholdbut = New System.Windows.Forms.Button()
        Me.listBut = New System.Windows.Forms.Button()
        Me.arcBut = New System.Windows.Forms.Button()
        Me.setupBut = New System.Windows.Forms.Button()
        Me.keybut = New System.Windows.Forms.Button()
        Me.hotEditBut = New System.Windows.Forms.Button()
        Me.hotPanel = New System.Windows.Forms.Panel()
        Me.b1 = New System.Windows.Forms.Button()
        Me.b2 = New System.Windows.Forms.Button()
        Me.b3 = New System.Windows.Forms.Button()
        Me.b4 = New System.Windows.Forms.Button()
        Me.b5 = New System.Windows.Forms.Button()
        Me.b6 = New System.Windows.Forms.Button()
        Me.b7 = New System.Windows.Forms.Button()
        Me.b8 = New System.Windows.Forms.Button()
        Me.b9 = New System.Windows.Forms.Button()
        Me.b10 = New System.Windows.Forms.Button()
        Me.b11 = New System.Windows.Forms.Button()
        Me.b12 = New System.Windows.Forms.Button()
        Me.b13 = New System.Windows.Forms.Button()
        Me.b14 = New System.Windows.Forms.Button()
        Me.b15 = New System.Windows.Forms.Button()
        Me.b16 = New System.Windows.Forms.Button()
        Me.b17 = New System.Windows.Forms.Button()
        Me.b18 = New System.Windows.Forms.Button()
        Me.b19 = New System.Windows.Forms.Button()
        Me.b20 = New System.Windows.Forms.Button()
        Me.b21 = New System.Windows.Forms.Button()
        Me.b22 = New System.Windows.Forms.Button()
        Me.b23 = New System.Windows.Forms.Button()
        Me.b24 = New System.Windows.Forms.Button()
        Me.b25 = New System.Windows.Forms.Button()
        Me.b26 = New System.Windows.Forms.Button()
        Me.b27 = New System.Windows.Forms.Button()
        Me.b28 = New System.Windows.Forms.Button()
        Me.b29 = New System.Windows.Forms.Button()
        Me.b30 = New System.Windows.Forms.Button()
        Me.b31 = New System.Windows.Forms.Button()
        Me.b32 = New System.Windows.Forms.Button()
        Me.b33 = New System.Windows.Forms.Button()
        Me.b34 = New System.Windows.Forms.Button()
        Me.b35 = New System.Windows.Forms.Button()
        Me.b36 = New System.Windows.Forms.Button()
        Me.b37 = New System.Windows.Forms.Button()
        Me.b38 = New System.Windows.Forms.Button()
        Me.b39 = New System.Windows.Forms.Button()
        Me.b40 = New System.Windows.Forms.Button()
        Me.m1 = New System.Windows.Forms.Button()
        Me.m2 = New System.Windows.Forms.Button()
        Me.m3 = New System.Windows.Forms.Button()
        Me.m4 = New System.Windows.Forms.Button()
        Me.staffPanel = New System.Windows.Forms.Panel()
        Me.staffLabel = New System.Windows.Forms.Label()
        Me.payPanel = New System.Windows.Forms.Panel()
        Me.tenderLabel = New System.Windows.Forms.Label()
        Me.tenderBox = New System.Windows.Forms.TextBox()
        Me.cashOpt = New System.Windows.Forms.RadioButton()
        Me.chequeOpt = New System.Windows.Forms.RadioButton()
        Me.eftposOpt = New System.Windows.Forms.RadioButton()
        Me.card1Opt = New System.Windows.Forms.RadioButton()
        Me.card2Opt = New System.Windows.Forms.RadioButton()
        Me.card3Opt = New System.Windows.Forms.RadioButton()
        Me.card4Opt = New System.Windows.Forms.RadioButton()
        Me.card5Opt = New System.Windows.Forms.RadioButton()
        Me.accountOpt = New System.Windows.Forms.RadioButton()
        Me.laybyOpt = New System.Windows.Forms.RadioButton()
        Me.payOkBut = New System.Windows.Forms.Button()
        Me.payCancelBut = New System.Windows.Forms.Button()
        Me.TimerPole = New System.Windows.Forms.Timer(Me.components)
        Me.signPanel = New System.Windows.Forms.Panel()
        Me.signLabel = New System.Windows.Forms.Label()
        Me.signBox = New System.Windows.Forms.PictureBox()
        Me.signOkBut = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.toppanel.Location = New System.Drawing.Point(0, 0)
        Me.toppanel.Size = New System.Drawing.Size(1016, 32)
        Me.toppanel.Name = "toppanel"
        Me.toppanel.BackgroundImage = Global.My.Resources.Resources.butbarB3
        Me.toppanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.toppanel)
        Me.titleLabel.Location = New System.Drawing.Point(8, 8)
        Me.titleLabel.Size = New System.Drawing.Size(300, 18)
        Me.titleLabel.Name = "titleLabel"
        Me.titleLabel.Text = "Point of Sale"
        Me.titleLabel.BackColor = System.Drawing.Color.Transparent
        Me.toppanel.Controls.Add(Me.titleLabel)
        Me.helpBut.Location = New System.Drawing.Point(900, 4)
        Me.helpBut.Size = New System.Drawing.Size(26, 24)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Text = "?"
        Me.toppanel.Controls.Add(Me.helpBut)
        Me.Tminbut.Location = New System.Drawing.Point(928, 4)
        Me.Tminbut.Size = New System.Drawing.Size(26, 24)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Text = "_"
        Me.toppanel.Controls.Add(Me.Tminbut)
        Me.tmaxbut.Location = New System.Drawing.Point(956, 4)
        Me.tmaxbut.Size = New System.Drawing.Size(26, 24)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Text = "[]"
        Me.toppanel.Controls.Add(Me.tmaxbut)
        Me.texitbut.Location = New System.Drawing.Point(984, 4)
        Me.texitbut.Size = New System.Drawing.Size(26, 24)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Text = "X"
        Me.toppanel.Controls.Add(Me.texitbut)
        Me.custBut.Location = New System.Drawing.Point(8, 40)
        Me.custBut.Size = New System.Drawing.Size(90, 28)
        Me.custBut.Name = "custBut"
        Me.custBut.Text = "&Customer"
        Me.Controls.Add(Me.custBut)
        Me.custLabel.Location = New System.Drawing.Point(104, 40)
        Me.custLabel.Size = New System.Drawing.Size(420, 28)
        Me.custLabel.Name = "custLabel"
        Me.custLabel.Text = "Cash Sale"
        Me.custLabel.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Controls.Add(Me.custLabel)
        Me.findwebbut.Location = New System.Drawing.Point(530, 40)
        Me.findwebbut.Size = New System.Drawing.Size(50, 28)
        Me.findwebbut.Name = "findwebbut"
        Me.findwebbut.Text = "Web"
        Me.Controls.Add(Me.findwebbut)
        Me.emailBut.Location = New System.Drawing.Point(584, 40)
        Me.emailBut.Size = New System.Drawing.Size(60, 28)
        Me.emailBut.Name = "emailBut"
        Me.emailBut.Text = "E-mail"
        Me.Controls.Add(Me.emailBut)
        Me.bookLabel.Location = New System.Drawing.Point(8, 72)
        Me.bookLabel.Size = New System.Drawing.Size(100, 16)
        Me.bookLabel.Name = "bookLabel"
        Me.bookLabel.Text = "Books"
        Me.Controls.Add(Me.bookLabel)
        Me.creditLabel.Location = New System.Drawing.Point(110, 72)
        Me.creditLabel.Size = New System.Drawing.Size(100, 16)
        Me.creditLabel.Name = "creditLabel"
        Me.creditLabel.Text = "Credit"
        Me.Controls.Add(Me.creditLabel)
        Me.dueLabel.Location = New System.Drawing.Point(212, 72)
        Me.dueLabel.Size = New System.Drawing.Size(100, 16)
        Me.dueLabel.Name = "dueLabel"
        Me.dueLabel.Text = "Due"
        Me.Controls.Add(Me.dueLabel)
        Me.odueLabel.Location = New System.Drawing.Point(314, 72)
        Me.odueLabel.Size = New System.Drawing.Size(100, 16)
        Me.odueLabel.Name = "odueLabel"
        Me.odueLabel.Text = "Overdue"
        Me.Controls.Add(Me.odueLabel)
        Me.totLabel.Location = New System.Drawing.Point(416, 72)
        Me.totLabel.Size = New System.Drawing.Size(100, 16)
        Me.totLabel.Name = "totLabel"
        Me.totLabel.Text = "Total owed"
        Me.Controls.Add(Me.totLabel)
        Me.bookBox.Location = New System.Drawing.Point(8, 88)
        Me.bookBox.Size = New System.Drawing.Size(98, 20)
        Me.bookBox.Name = "bookBox"
        Me.bookBox.ReadOnly = True
        Me.Controls.Add(Me.bookBox)
        Me.CreditBox.Location = New System.Drawing.Point(110, 88)
        Me.CreditBox.Size = New System.Drawing.Size(98, 20)
        Me.CreditBox.Name = "CreditBox"
        Me.CreditBox.ReadOnly = True
        Me.Controls.Add(Me.CreditBox)
        Me.duebox.Location = New System.Drawing.Point(212, 88)
        Me.duebox.Size = New System.Drawing.Size(98, 20)
        Me.duebox.Name = "duebox"
        Me.duebox.ReadOnly = True
        Me.Controls.Add(Me.duebox)
        Me.oduebox.Location = New System.Drawing.Point(314, 88)
        Me.oduebox.Size = New System.Drawing.Size(98, 20)
        Me.oduebox.Name = "oduebox"
        Me.oduebox.ReadOnly = True
        Me.Controls.Add(Me.oduebox)
        Me.totbox.Location = New System.Drawing.Point(416, 88)
        Me.totbox.Size = New System.Drawing.Size(98, 20)
        Me.totbox.Name = "totbox"
        Me.totbox.ReadOnly = True
        Me.Controls.Add(Me.totbox)
        Me.duecntLab.Location = New System.Drawing.Point(272, 72)
        Me.duecntLab.Size = New System.Drawing.Size(40, 16)
        Me.duecntLab.Name = "duecntLab"
        Me.duecntLab.Text = ""
        Me.Controls.Add(Me.duecntLab)
        Me.ovDueLb.Location = New System.Drawing.Point(374, 72)
        Me.ovDueLb.Size = New System.Drawing.Size(40, 16)
        Me.ovDueLb.Name = "ovDueLb"
        Me.ovDueLb.Text = ""
        Me.Controls.Add(Me.ovDueLb)
        Me.totLb.Location = New System.Drawing.Point(476, 72)
        Me.totLb.Size = New System.Drawing.Size(40, 16)
        Me.totLb.Name = "totLb"
        Me.totLb.Text = ""
        Me.Controls.Add(Me.totLb)
        Me.staffBut.Location = New System.Drawing.Point(660, 40)
        Me.staffBut.Size = New System.Drawing.Size(60, 28)
        Me.staffBut.Name = "staffBut"
        Me.staffBut.Text = "Staff"
        Me.Controls.Add(Me.staffBut)
        Me.salesCombo.Location = New System.Drawing.Point(724, 44)
        Me.salesCombo.Size = New System.Drawing.Size(170, 21)
        Me.salesCombo.Name = "salesCombo"
        Me.salesCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Controls.Add(Me.salesCombo)
        Me.taxexempCk.Location = New System.Drawing.Point(900, 44)
        Me.taxexempCk.Size = New System.Drawing.Size(110, 20)
        Me.taxexempCk.Name = "taxexempCk"
        Me.taxexempCk.Text = "Tax exempt"
        Me.Controls.Add(Me.taxexempCk)
        Me.RetailCk.Location = New System.Drawing.Point(660, 80)
        Me.RetailCk.Size = New System.Drawing.Size(86, 20)
        Me.RetailCk.Name = "RetailCk"
        Me.RetailCk.Text = "Retail"
        Me.RetailCk.Checked = True
        Me.Controls.Add(Me.RetailCk)
        Me.TradeCk.Location = New System.Drawing.Point(748, 80)
        Me.TradeCk.Size = New System.Drawing.Size(86, 20)
        Me.TradeCk.Name = "TradeCk"
        Me.TradeCk.Text = "Trade"
        Me.Controls.Add(Me.TradeCk)
        Me.bulkCk.Location = New System.Drawing.Point(836, 80)
        Me.bulkCk.Size = New System.Drawing.Size(86, 20)
        Me.bulkCk.Name = "bulkCk"
        Me.bulkCk.Text = "Bulk"
        Me.Controls.Add(Me.bulkCk)
        Me.WholeCk.Location = New System.Drawing.Point(924, 80)
        Me.WholeCk.Size = New System.Drawing.Size(86, 20)
        Me.WholeCk.Name = "WholeCk"
        Me.WholeCk.Text = "Wholesale"
        Me.Controls.Add(Me.WholeCk)
        Me.qtyLabel.Location = New System.Drawing.Point(8, 118)
        Me.qtyLabel.Size = New System.Drawing.Size(40, 20)
        Me.qtyLabel.Name = "qtyLabel"
        Me.qtyLabel.Text = "Qty"
        Me.Controls.Add(Me.qtyLabel)
        Me.qtyBox.Location = New System.Drawing.Point(48, 114)
        Me.qtyBox.Size = New System.Drawing.Size(50, 26)
        Me.qtyBox.Name = "qtyBox"
        Me.qtyBox.Text = "1"
        Me.qtyBox.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Controls.Add(Me.qtyBox)
        Me.entryBox.Location = New System.Drawing.Point(104, 114)
        Me.entryBox.Size = New System.Drawing.Size(300, 26)
        Me.entryBox.Name = "entryBox"
        Me.entryBox.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Controls.Add(Me.entryBox)
        Me.helpLabel.Location = New System.Drawing.Point(410, 118)
        Me.helpLabel.Size = New System.Drawing.Size(245, 20)
        Me.helpLabel.Name = "helpLabel"
        Me.helpLabel.Text = "Part number, barcode or hot key"
        Me.Controls.Add(Me.helpLabel)
        Me.saleList.Location = New System.Drawing.Point(8, 146)
        Me.saleList.Size = New System.Drawing.Size(640, 360)
        Me.saleList.Name = "saleList"
        Me.saleList.View = System.Windows.Forms.View.Details
        Me.saleList.FullRowSelect = True
        Me.saleList.HideSelection = False
        Me.saleList.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.saleList.Columns.Add("Part", 110)
        Me.saleList.Columns.Add("Description", 300)
        Me.saleList.Columns.Add("Qty", 60, System.Windows.Forms.HorizontalAlignment.Right)
        Me.saleList.Columns.Add("Price", 75, System.Windows.Forms.HorizontalAlignment.Right)
        Me.saleList.Columns.Add("Total", 80, System.Windows.Forms.HorizontalAlignment.Right)
        Me.Controls.Add(Me.saleList)
        Me.hotList.Location = New System.Drawing.Point(660, 110)
        Me.hotList.Size = New System.Drawing.Size(350, 300)
        Me.hotList.Name = "hotList"
        Me.hotList.View = System.Windows.Forms.View.Details
        Me.hotList.FullRowSelect = True
        Me.hotList.Visible = False
        Me.hotList.Columns.Add("Part", 90)
        Me.hotList.Columns.Add("Description", 180)
        Me.hotList.Columns.Add("Price", 70)
        Me.Controls.Add(Me.hotList)
        Me.deleteBut.Location = New System.Drawing.Point(8, 512)
        Me.deleteBut.Size = New System.Drawing.Size(102, 30)
        Me.deleteBut.Name = "deleteBut"
        Me.deleteBut.Text = "Delete line"
        Me.Controls.Add(Me.deleteBut)
        Me.qtyEditBut.Location = New System.Drawing.Point(114, 512)
        Me.qtyEditBut.Size = New System.Drawing.Size(102, 30)
        Me.qtyEditBut.Name = "qtyEditBut"
        Me.qtyEditBut.Text = "Qty"
        Me.Controls.Add(Me.qtyEditBut)
        Me.priceEditBut.Location = New System.Drawing.Point(220, 512)
        Me.priceEditBut.Size = New System.Drawing.Size(102, 30)
        Me.priceEditBut.Name = "priceEditBut"
        Me.priceEditBut.Text = "Price"
        Me.Controls.Add(Me.priceEditBut)
        Me.discountBut.Location = New System.Drawing.Point(326, 512)
        Me.discountBut.Size = New System.Drawing.Size(102, 30)
        Me.discountBut.Name = "discountBut"
        Me.discountBut.Text = "Discount"
        Me.Controls.Add(Me.discountBut)
        Me.cashoutBut.Location = New System.Drawing.Point(432, 512)
        Me.cashoutBut.Size = New System.Drawing.Size(102, 30)
        Me.cashoutBut.Name = "cashoutBut"
        Me.cashoutBut.Text = "Cash out"
        Me.Controls.Add(Me.cashoutBut)
        Me.newSaleBut.Location = New System.Drawing.Point(538, 512)
        Me.newSaleBut.Size = New System.Drawing.Size(102, 30)
        Me.newSaleBut.Name = "newSaleBut"
        Me.newSaleBut.Text = "New sale"
        Me.Controls.Add(Me.newSaleBut)
        Me.totalCap.Location = New System.Drawing.Point(8, 552)
        Me.totalCap.Size = New System.Drawing.Size(80, 30)
        Me.totalCap.Name = "totalCap"
        Me.totalCap.Text = "Total"
        Me.totalCap.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Controls.Add(Me.totalCap)
        Me.GtotLabel.Location = New System.Drawing.Point(90, 548)
        Me.GtotLabel.Size = New System.Drawing.Size(200, 36)
        Me.GtotLabel.Name = "GtotLabel"
        Me.GtotLabel.Text = "$0.00"
        Me.GtotLabel.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold)
        Me.GtotLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Controls.Add(Me.GtotLabel)
        Me.taxCap.Location = New System.Drawing.Point(300, 556)
        Me.taxCap.Size = New System.Drawing.Size(40, 20)
        Me.taxCap.Name = "taxCap"
        Me.taxCap.Text = "GST"
        Me.Controls.Add(Me.taxCap)
        Me.taxtotLabel.Location = New System.Drawing.Point(340, 556)
        Me.taxtotLabel.Size = New System.Drawing.Size(100, 20)
        Me.taxtotLabel.Name = "taxtotLabel"
        Me.taxtotLabel.Text = "$0.00"
        Me.Controls.Add(Me.taxtotLabel)
        Me.changeCap.Location = New System.Drawing.Point(450, 552)
        Me.changeCap.Size = New System.Drawing.Size(80, 30)
        Me.changeCap.Name = "changeCap"
        Me.changeCap.Text = "Change"
        Me.changeCap.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Controls.Add(Me.changeCap)
        Me.changeLabel.Location = New System.Drawing.Point(530, 548)
        Me.changeLabel.Size = New System.Drawing.Size(118, 36)
        Me.changeLabel.Name = "changeLabel"
        Me.changeLabel.Text = "$0.00"
        Me.changeLabel.Font = New System.Drawing.Font("Arial", 20.0!, System.Drawing.FontStyle.Bold)
        Me.Controls.Add(Me.changeLabel)
        Me.ppaylabel.Location = New System.Drawing.Point(8, 588)
        Me.ppaylabel.Size = New System.Drawing.Size(640, 20)
        Me.ppaylabel.Name = "ppaylabel"
        Me.ppaylabel.Text = ""
        Me.ppaylabel.Visible = False
        Me.ppaylabel.ForeColor = System.Drawing.Color.Red
        Me.Controls.Add(Me.ppaylabel)
        Me.payBut.Location = New System.Drawing.Point(8, 612)
        Me.payBut.Size = New System.Drawing.Size(102, 44)
        Me.payBut.Name = "payBut"
        Me.payBut.Text = "&Pay (F5)"
        Me.payBut.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Controls.Add(Me.payBut)
        Me.quickCashBut.Location = New System.Drawing.Point(114, 612)
        Me.quickCashBut.Size = New System.Drawing.Size(102, 44)
        Me.quickCashBut.Name = "quickCashBut"
        Me.quickCashBut.Text = "Cash"
        Me.Controls.Add(Me.quickCashBut)
        Me.quickEftBut.Location = New System.Drawing.Point(220, 612)
        Me.quickEftBut.Size = New System.Drawing.Size(102, 44)
        Me.quickEftBut.Name = "quickEftBut"
        Me.quickEftBut.Text = "Eftpos"
        Me.Controls.Add(Me.quickEftBut)
        Me.chequeBut.Location = New System.Drawing.Point(326, 612)
        Me.chequeBut.Size = New System.Drawing.Size(102, 44)
        Me.chequeBut.Name = "chequeBut"
        Me.chequeBut.Text = "Cheque"
        Me.Controls.Add(Me.chequeBut)
        Me.accountBut.Location = New System.Drawing.Point(432, 612)
        Me.accountBut.Size = New System.Drawing.Size(102, 44)
        Me.accountBut.Name = "accountBut"
        Me.accountBut.Text = "&Account"
        Me.Controls.Add(Me.accountBut)
        Me.laybyBut.Location = New System.Drawing.Point(538, 612)
        Me.laybyBut.Size = New System.Drawing.Size(102, 44)
        Me.laybyBut.Name = "laybyBut"
        Me.laybyBut.Text = "&Lay-by"
        Me.Controls.Add(Me.laybyBut)
        Me.onholdbut.Location = New System.Drawing.Point(8, 662)
        Me.onholdbut.Size = New System.Drawing.Size(102, 30)
        Me.onholdbut.Name = "onholdbut"
        Me.onholdbut.Text = "&Hold"
        Me.Controls.Add(Me.onholdbut)
        Me.listBut.Location = New System.Drawing.Point(114, 662)
        Me.listBut.Size = New System.Drawing.Size(102, 30)
        Me.listBut.Name = "listBut"
        Me.listBut.Text = "&Invoices"
        Me.Controls.Add(Me.listBut)
        Me.arcBut.Location = New System.Drawing.Point(220, 662)
        Me.arcBut.Size = New System.Drawing.Size(102, 30)
        Me.arcBut.Name = "arcBut"
        Me.arcBut.Text = "A&rchives"
        Me.Controls.Add(Me.arcBut)
        Me.setupBut.Location = New System.Drawing.Point(326, 662)
        Me.setupBut.Size = New System.Drawing.Size(102, 30)
        Me.setupBut.Name = "setupBut"
        Me.setupBut.Text = "&Setup"
        Me.Controls.Add(Me.setupBut)
        Me.keybut.Location = New System.Drawing.Point(432, 662)
        Me.keybut.Size = New System.Drawing.Size(102, 30)
        Me.keybut.Name = "keybut"
        Me.keybut.Text = "&Keypad"
        Me.Controls.Add(Me.keybut)
        Me.hotEditBut.Location = New System.Drawing.Point(538, 662)
        Me.hotEditBut.Size = New System.Drawing.Size(102, 30)
        Me.hotEditBut.Name = "hotEditBut"
        Me.hotEditBut.Text = "Edit hot key"
        Me.Controls.Add(Me.hotEditBut)
        Me.hotPanel.Location = New System.Drawing.Point(660, 110)
        Me.hotPanel.Size = New System.Drawing.Size(350, 580)
        Me.hotPanel.Name = "hotPanel"
        Me.hotPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.hotPanel)
        Me.b1.Location = New System.Drawing.Point(4, 40)
        Me.b1.Size = New System.Drawing.Size(84, 50)
        Me.b1.Name = "b1"
        Me.b1.Text = "1"
        AddHandler Me.b1.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b1)
        Me.b2.Location = New System.Drawing.Point(90, 40)
        Me.b2.Size = New System.Drawing.Size(84, 50)
        Me.b2.Name = "b2"
        Me.b2.Text = "2"
        AddHandler Me.b2.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b2)
        Me.b3.Location = New System.Drawing.Point(176, 40)
        Me.b3.Size = New System.Drawing.Size(84, 50)
        Me.b3.Name = "b3"
        Me.b3.Text = "3"
        AddHandler Me.b3.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b3)
        Me.b4.Location = New System.Drawing.Point(262, 40)
        Me.b4.Size = New System.Drawing.Size(84, 50)
        Me.b4.Name = "b4"
        Me.b4.Text = "4"
        AddHandler Me.b4.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b4)
        Me.b5.Location = New System.Drawing.Point(4, 92)
        Me.b5.Size = New System.Drawing.Size(84, 50)
        Me.b5.Name = "b5"
        Me.b5.Text = "5"
        AddHandler Me.b5.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b5)
        Me.b6.Location = New System.Drawing.Point(90, 92)
        Me.b6.Size = New System.Drawing.Size(84, 50)
        Me.b6.Name = "b6"
        Me.b6.Text = "6"
        AddHandler Me.b6.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b6)
        Me.b7.Location = New System.Drawing.Point(176, 92)
        Me.b7.Size = New System.Drawing.Size(84, 50)
        Me.b7.Name = "b7"
        Me.b7.Text = "7"
        AddHandler Me.b7.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b7)
        Me.b8.Location = New System.Drawing.Point(262, 92)
        Me.b8.Size = New System.Drawing.Size(84, 50)
        Me.b8.Name = "b8"
        Me.b8.Text = "8"
        AddHandler Me.b8.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b8)
        Me.b9.Location = New System.Drawing.Point(4, 144)
        Me.b9.Size = New System.Drawing.Size(84, 50)
        Me.b9.Name = "b9"
        Me.b9.Text = "9"
        AddHandler Me.b9.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b9)
        Me.b10.Location = New System.Drawing.Point(90, 144)
        Me.b10.Size = New System.Drawing.Size(84, 50)
        Me.b10.Name = "b10"
        Me.b10.Text = "10"
        AddHandler Me.b10.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b10)
        Me.b11.Location = New System.Drawing.Point(176, 144)
        Me.b11.Size = New System.Drawing.Size(84, 50)
        Me.b11.Name = "b11"
        Me.b11.Text = "11"
        AddHandler Me.b11.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b11)
        Me.b12.Location = New System.Drawing.Point(262, 144)
        Me.b12.Size = New System.Drawing.Size(84, 50)
        Me.b12.Name = "b12"
        Me.b12.Text = "12"
        AddHandler Me.b12.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b12)
        Me.b13.Location = New System.Drawing.Point(4, 196)
        Me.b13.Size = New System.Drawing.Size(84, 50)
        Me.b13.Name = "b13"
        Me.b13.Text = "13"
        AddHandler Me.b13.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b13)
        Me.b14.Location = New System.Drawing.Point(90, 196)
        Me.b14.Size = New System.Drawing.Size(84, 50)
        Me.b14.Name = "b14"
        Me.b14.Text = "14"
        AddHandler Me.b14.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b14)
        Me.b15.Location = New System.Drawing.Point(176, 196)
        Me.b15.Size = New System.Drawing.Size(84, 50)
        Me.b15.Name = "b15"
        Me.b15.Text = "15"
        AddHandler Me.b15.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b15)
        Me.b16.Location = New System.Drawing.Point(262, 196)
        Me.b16.Size = New System.Drawing.Size(84, 50)
        Me.b16.Name = "b16"
        Me.b16.Text = "16"
        AddHandler Me.b16.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b16)
        Me.b17.Location = New System.Drawing.Point(4, 248)
        Me.b17.Size = New System.Drawing.Size(84, 50)
        Me.b17.Name = "b17"
        Me.b17.Text = "17"
        AddHandler Me.b17.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b17)
        Me.b18.Location = New System.Drawing.Point(90, 248)
        Me.b18.Size = New System.Drawing.Size(84, 50)
        Me.b18.Name = "b18"
        Me.b18.Text = "18"
        AddHandler Me.b18.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b18)
        Me.b19.Location = New System.Drawing.Point(176, 248)
        Me.b19.Size = New System.Drawing.Size(84, 50)
        Me.b19.Name = "b19"
        Me.b19.Text = "19"
        AddHandler Me.b19.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b19)
        Me.b20.Location = New System.Drawing.Point(262, 248)
        Me.b20.Size = New System.Drawing.Size(84, 50)
        Me.b20.Name = "b20"
        Me.b20.Text = "20"
        AddHandler Me.b20.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b20)
        Me.b21.Location = New System.Drawing.Point(4, 300)
        Me.b21.Size = New System.Drawing.Size(84, 50)
        Me.b21.Name = "b21"
        Me.b21.Text = "21"
        AddHandler Me.b21.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b21)
        Me.b22.Location = New System.Drawing.Point(90, 300)
        Me.b22.Size = New System.Drawing.Size(84, 50)
        Me.b22.Name = "b22"
        Me.b22.Text = "22"
        AddHandler Me.b22.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b22)
        Me.b23.Location = New System.Drawing.Point(176, 300)
        Me.b23.Size = New System.Drawing.Size(84, 50)
        Me.b23.Name = "b23"
        Me.b23.Text = "23"
        AddHandler Me.b23.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b23)
        Me.b24.Location = New System.Drawing.Point(262, 300)
        Me.b24.Size = New System.Drawing.Size(84, 50)
        Me.b24.Name = "b24"
        Me.b24.Text = "24"
        AddHandler Me.b24.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b24)
        Me.b25.Location = New System.Drawing.Point(4, 352)
        Me.b25.Size = New System.Drawing.Size(84, 50)
        Me.b25.Name = "b25"
        Me.b25.Text = "25"
        AddHandler Me.b25.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b25)
        Me.b26.Location = New System.Drawing.Point(90, 352)
        Me.b26.Size = New System.Drawing.Size(84, 50)
        Me.b26.Name = "b26"
        Me.b26.Text = "26"
        AddHandler Me.b26.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b26)
        Me.b27.Location = New System.Drawing.Point(176, 352)
        Me.b27.Size = New System.Drawing.Size(84, 50)
        Me.b27.Name = "b27"
        Me.b27.Text = "27"
        AddHandler Me.b27.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b27)
        Me.b28.Location = New System.Drawing.Point(262, 352)
        Me.b28.Size = New System.Drawing.Size(84, 50)
        Me.b28.Name = "b28"
        Me.b28.Text = "28"
        AddHandler Me.b28.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b28)
        Me.b29.Location = New System.Drawing.Point(4, 404)
        Me.b29.Size = New System.Drawing.Size(84, 50)
        Me.b29.Name = "b29"
        Me.b29.Text = "29"
        AddHandler Me.b29.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b29)
        Me.b30.Location = New System.Drawing.Point(90, 404)
        Me.b30.Size = New System.Drawing.Size(84, 50)
        Me.b30.Name = "b30"
        Me.b30.Text = "30"
        AddHandler Me.b30.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b30)
        Me.b31.Location = New System.Drawing.Point(176, 404)
        Me.b31.Size = New System.Drawing.Size(84, 50)
        Me.b31.Name = "b31"
        Me.b31.Text = "31"
        AddHandler Me.b31.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b31)
        Me.b32.Location = New System.Drawing.Point(262, 404)
        Me.b32.Size = New System.Drawing.Size(84, 50)
        Me.b32.Name = "b32"
        Me.b32.Text = "32"
        AddHandler Me.b32.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b32)
        Me.b33.Location = New System.Drawing.Point(4, 456)
        Me.b33.Size = New System.Drawing.Size(84, 50)
        Me.b33.Name = "b33"
        Me.b33.Text = "33"
        AddHandler Me.b33.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b33)
        Me.b34.Location = New System.Drawing.Point(90, 456)
        Me.b34.Size = New System.Drawing.Size(84, 50)
        Me.b34.Name = "b34"
        Me.b34.Text = "34"
        AddHandler Me.b34.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b34)
        Me.b35.Location = New System.Drawing.Point(176, 456)
        Me.b35.Size = New System.Drawing.Size(84, 50)
        Me.b35.Name = "b35"
        Me.b35.Text = "35"
        AddHandler Me.b35.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b35)
        Me.b36.Location = New System.Drawing.Point(262, 456)
        Me.b36.Size = New System.Drawing.Size(84, 50)
        Me.b36.Name = "b36"
        Me.b36.Text = "36"
        AddHandler Me.b36.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b36)
        Me.b37.Location = New System.Drawing.Point(4, 508)
        Me.b37.Size = New System.Drawing.Size(84, 50)
        Me.b37.Name = "b37"
        Me.b37.Text = "37"
        AddHandler Me.b37.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b37)
        Me.b38.Location = New System.Drawing.Point(90, 508)
        Me.b38.Size = New System.Drawing.Size(84, 50)
        Me.b38.Name = "b38"
        Me.b38.Text = "38"
        AddHandler Me.b38.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b38)
        Me.b39.Location = New System.Drawing.Point(176, 508)
        Me.b39.Size = New System.Drawing.Size(84, 50)
        Me.b39.Name = "b39"
        Me.b39.Text = "39"
        AddHandler Me.b39.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b39)
        Me.b40.Location = New System.Drawing.Point(262, 508)
        Me.b40.Size = New System.Drawing.Size(84, 50)
        Me.b40.Name = "b40"
        Me.b40.Text = "40"
        AddHandler Me.b40.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.b40)
        Me.m1.Location = New System.Drawing.Point(4, 4)
        Me.m1.Size = New System.Drawing.Size(84, 32)
        Me.m1.Name = "m1"
        Me.m1.Text = "Menu 1"
        AddHandler Me.m1.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.m1)
        Me.m2.Location = New System.Drawing.Point(90, 4)
        Me.m2.Size = New System.Drawing.Size(84, 32)
        Me.m2.Name = "m2"
        Me.m2.Text = "Menu 2"
        AddHandler Me.m2.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.m2)
        Me.m3.Location = New System.Drawing.Point(176, 4)
        Me.m3.Size = New System.Drawing.Size(84, 32)
        Me.m3.Name = "m3"
        Me.m3.Text = "Menu 3"
        AddHandler Me.m3.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.m3)
        Me.m4.Location = New System.Drawing.Point(262, 4)
        Me.m4.Size = New System.Drawing.Size(84, 32)
        Me.m4.Name = "m4"
        Me.m4.Text = "Menu 4"
        AddHandler Me.m4.Click, AddressOf hotBut_Click
        Me.hotPanel.Controls.Add(Me.m4)
        Me.staffPanel.Location = New System.Drawing.Point(660, 40)
        Me.staffPanel.Size = New System.Drawing.Size(350, 60)
        Me.staffPanel.Name = "staffPanel"
        Me.staffPanel.Visible = False
        Me.staffPanel.BackColor = System.Drawing.Color.LightYellow
        Me.Controls.Add(Me.staffPanel)
        Me.staffLabel.Location = New System.Drawing.Point(4, 4)
        Me.staffLabel.Size = New System.Drawing.Size(340, 40)
        Me.staffLabel.Name = "staffLabel"
        Me.staffLabel.Text = "Choose the staff member for this sale in the list above."
        Me.staffPanel.Controls.Add(Me.staffLabel)
        Me.payPanel.Location = New System.Drawing.Point(200, 160)
        Me.payPanel.Size = New System.Drawing.Size(420, 340)
        Me.payPanel.Name = "payPanel"
        Me.payPanel.Visible = False
        Me.payPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.payPanel.BackColor = System.Drawing.Color.Beige
        Me.Controls.Add(Me.payPanel)
        Me.tenderLabel.Location = New System.Drawing.Point(10, 14)
        Me.tenderLabel.Size = New System.Drawing.Size(120, 24)
        Me.tenderLabel.Name = "tenderLabel"
        Me.tenderLabel.Text = "Amount"
        Me.tenderLabel.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.payPanel.Controls.Add(Me.tenderLabel)
        Me.tenderBox.Location = New System.Drawing.Point(140, 10)
        Me.tenderBox.Size = New System.Drawing.Size(150, 30)
        Me.tenderBox.Name = "tenderBox"
        Me.tenderBox.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.payPanel.Controls.Add(Me.tenderBox)
        Me.cashOpt.Location = New System.Drawing.Point(10, 54)
        Me.cashOpt.Size = New System.Drawing.Size(190, 30)
        Me.cashOpt.Name = "cashOpt"
        Me.cashOpt.Text = "Cash"
        Me.payPanel.Controls.Add(Me.cashOpt)
        Me.chequeOpt.Location = New System.Drawing.Point(210, 54)
        Me.chequeOpt.Size = New System.Drawing.Size(190, 30)
        Me.chequeOpt.Name = "chequeOpt"
        Me.chequeOpt.Text = "Cheque"
        Me.payPanel.Controls.Add(Me.chequeOpt)
        Me.eftposOpt.Location = New System.Drawing.Point(10, 88)
        Me.eftposOpt.Size = New System.Drawing.Size(190, 30)
        Me.eftposOpt.Name = "eftposOpt"
        Me.eftposOpt.Text = "Eftpos"
        Me.payPanel.Controls.Add(Me.eftposOpt)
        Me.card1Opt.Location = New System.Drawing.Point(210, 88)
        Me.card1Opt.Size = New System.Drawing.Size(190, 30)
        Me.card1Opt.Name = "card1Opt"
        Me.card1Opt.Text = "Card 1"
        Me.payPanel.Controls.Add(Me.card1Opt)
        Me.card2Opt.Location = New System.Drawing.Point(10, 122)
        Me.card2Opt.Size = New System.Drawing.Size(190, 30)
        Me.card2Opt.Name = "card2Opt"
        Me.card2Opt.Text = "Card 2"
        Me.payPanel.Controls.Add(Me.card2Opt)
        Me.card3Opt.Location = New System.Drawing.Point(210, 122)
        Me.card3Opt.Size = New System.Drawing.Size(190, 30)
        Me.card3Opt.Name = "card3Opt"
        Me.card3Opt.Text = "Card 3"
        Me.payPanel.Controls.Add(Me.card3Opt)
        Me.card4Opt.Location = New System.Drawing.Point(10, 156)
        Me.card4Opt.Size = New System.Drawing.Size(190, 30)
        Me.card4Opt.Name = "card4Opt"
        Me.card4Opt.Text = "Card 4"
        Me.payPanel.Controls.Add(Me.card4Opt)
        Me.card5Opt.Location = New System.Drawing.Point(210, 156)
        Me.card5Opt.Size = New System.Drawing.Size(190, 30)
        Me.card5Opt.Name = "card5Opt"
        Me.card5Opt.Text = "Card 5"
        Me.payPanel.Controls.Add(Me.card5Opt)
        Me.accountOpt.Location = New System.Drawing.Point(10, 190)
        Me.accountOpt.Size = New System.Drawing.Size(190, 30)
        Me.accountOpt.Name = "accountOpt"
        Me.accountOpt.Text = "Account"
        Me.payPanel.Controls.Add(Me.accountOpt)
        Me.laybyOpt.Location = New System.Drawing.Point(210, 190)
        Me.laybyOpt.Size = New System.Drawing.Size(190, 30)
        Me.laybyOpt.Name = "laybyOpt"
        Me.laybyOpt.Text = "Lay-by"
        Me.payPanel.Controls.Add(Me.laybyOpt)
        Me.payOkBut.Location = New System.Drawing.Point(10, 230)
        Me.payOkBut.Size = New System.Drawing.Size(190, 50)
        Me.payOkBut.Name = "payOkBut"
        Me.payOkBut.Text = "OK"
        Me.payPanel.Controls.Add(Me.payOkBut)
        Me.payCancelBut.Location = New System.Drawing.Point(210, 230)
        Me.payCancelBut.Size = New System.Drawing.Size(190, 50)
        Me.payCancelBut.Name = "payCancelBut"
        Me.payCancelBut.Text = "Cancel"
        Me.payPanel.Controls.Add(Me.payCancelBut)
        Me.TimerPole.Interval = 30000
        Me.signPanel.Location = New System.Drawing.Point(150, 200)
        Me.signPanel.Size = New System.Drawing.Size(480, 230)
        Me.signPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.signPanel.Visible = False
        Me.signPanel.Name = "signPanel"
        Me.signLabel.Location = New System.Drawing.Point(8, 6)
        Me.signLabel.Size = New System.Drawing.Size(460, 20)
        Me.signLabel.Text = "Please sign below with the mouse"
        Me.signBox.Location = New System.Drawing.Point(8, 30)
        Me.signBox.Size = New System.Drawing.Size(460, 150)
        Me.signBox.BackColor = System.Drawing.Color.White
        Me.signBox.Name = "signBox"
        Me.signOkBut.Location = New System.Drawing.Point(180, 186)
        Me.signOkBut.Size = New System.Drawing.Size(120, 32)
        Me.signOkBut.Text = "OK"
        Me.signOkBut.Name = "signOkBut"
        Me.signPanel.Controls.Add(Me.signLabel)
        Me.signPanel.Controls.Add(Me.signBox)
        Me.signPanel.Controls.Add(Me.signOkBut)
        Me.Controls.Add(Me.signPanel)
        Me.signPanel.BringToFront()
        Me.payPanel.BringToFront()
        Me.staffPanel.BringToFront()
        Me.hotList.BringToFront()
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1016, 700)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "pointForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "POS"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents toppanel As System.Windows.Forms.Panel
    Friend WithEvents titleLabel As System.Windows.Forms.Label
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents custBut As System.Windows.Forms.Button
    Friend WithEvents custLabel As System.Windows.Forms.Label
    Friend WithEvents findwebbut As System.Windows.Forms.Button
    Friend WithEvents emailBut As System.Windows.Forms.Button
    Friend WithEvents bookLabel As System.Windows.Forms.Label
    Friend WithEvents creditLabel As System.Windows.Forms.Label
    Friend WithEvents dueLabel As System.Windows.Forms.Label
    Friend WithEvents odueLabel As System.Windows.Forms.Label
    Friend WithEvents totLabel As System.Windows.Forms.Label
    Friend WithEvents bookBox As System.Windows.Forms.TextBox
    Friend WithEvents CreditBox As System.Windows.Forms.TextBox
    Friend WithEvents duebox As System.Windows.Forms.TextBox
    Friend WithEvents oduebox As System.Windows.Forms.TextBox
    Friend WithEvents totbox As System.Windows.Forms.TextBox
    Friend WithEvents duecntLab As System.Windows.Forms.Label
    Friend WithEvents ovDueLb As System.Windows.Forms.Label
    Friend WithEvents totLb As System.Windows.Forms.Label
    Friend WithEvents staffBut As System.Windows.Forms.Button
    Friend WithEvents salesCombo As System.Windows.Forms.ComboBox
    Friend WithEvents taxexempCk As System.Windows.Forms.CheckBox
    Friend WithEvents RetailCk As System.Windows.Forms.RadioButton
    Friend WithEvents TradeCk As System.Windows.Forms.RadioButton
    Friend WithEvents bulkCk As System.Windows.Forms.RadioButton
    Friend WithEvents WholeCk As System.Windows.Forms.RadioButton
    Friend WithEvents qtyLabel As System.Windows.Forms.Label
    Friend WithEvents qtyBox As System.Windows.Forms.TextBox
    Friend WithEvents entryBox As System.Windows.Forms.TextBox
    Friend WithEvents helpLabel As System.Windows.Forms.Label
    Friend WithEvents saleList As System.Windows.Forms.ListView
    Friend WithEvents hotList As System.Windows.Forms.ListView
    Friend WithEvents deleteBut As System.Windows.Forms.Button
    Friend WithEvents qtyEditBut As System.Windows.Forms.Button
    Friend WithEvents priceEditBut As System.Windows.Forms.Button
    Friend WithEvents discountBut As System.Windows.Forms.Button
    Friend WithEvents cashoutBut As System.Windows.Forms.Button
    Friend WithEvents newSaleBut As System.Windows.Forms.Button
    Friend WithEvents totalCap As System.Windows.Forms.Label
    Friend WithEvents GtotLabel As System.Windows.Forms.Label
    Friend WithEvents taxCap As System.Windows.Forms.Label
    Friend WithEvents taxtotLabel As System.Windows.Forms.Label
    Friend WithEvents changeCap As System.Windows.Forms.Label
    Friend WithEvents changeLabel As System.Windows.Forms.Label
    Friend WithEvents ppaylabel As System.Windows.Forms.Label
    Friend WithEvents payBut As System.Windows.Forms.Button
    Friend WithEvents quickCashBut As System.Windows.Forms.Button
    Friend WithEvents quickEftBut As System.Windows.Forms.Button
    Friend WithEvents chequeBut As System.Windows.Forms.Button
    Friend WithEvents accountBut As System.Windows.Forms.Button
    Friend WithEvents laybyBut As System.Windows.Forms.Button
    Friend WithEvents onholdbut As System.Windows.Forms.Button
    Friend WithEvents listBut As System.Windows.Forms.Button
    Friend WithEvents arcBut As System.Windows.Forms.Button
    Friend WithEvents setupBut As System.Windows.Forms.Button
    Friend WithEvents keybut As System.Windows.Forms.Button
    Friend WithEvents hotEditBut As System.Windows.Forms.Button
    Friend WithEvents hotPanel As System.Windows.Forms.Panel
    Friend WithEvents b1 As System.Windows.Forms.Button
    Friend WithEvents b2 As System.Windows.Forms.Button
    Friend WithEvents b3 As System.Windows.Forms.Button
    Friend WithEvents b4 As System.Windows.Forms.Button
    Friend WithEvents b5 As System.Windows.Forms.Button
    Friend WithEvents b6 As System.Windows.Forms.Button
    Friend WithEvents b7 As System.Windows.Forms.Button
    Friend WithEvents b8 As System.Windows.Forms.Button
    Friend WithEvents b9 As System.Windows.Forms.Button
    Friend WithEvents b10 As System.Windows.Forms.Button
    Friend WithEvents b11 As System.Windows.Forms.Button
    Friend WithEvents b12 As System.Windows.Forms.Button
    Friend WithEvents b13 As System.Windows.Forms.Button
    Friend WithEvents b14 As System.Windows.Forms.Button
    Friend WithEvents b15 As System.Windows.Forms.Button
    Friend WithEvents b16 As System.Windows.Forms.Button
    Friend WithEvents b17 As System.Windows.Forms.Button
    Friend WithEvents b18 As System.Windows.Forms.Button
    Friend WithEvents b19 As System.Windows.Forms.Button
    Friend WithEvents b20 As System.Windows.Forms.Button
    Friend WithEvents b21 As System.Windows.Forms.Button
    Friend WithEvents b22 As System.Windows.Forms.Button
    Friend WithEvents b23 As System.Windows.Forms.Button
    Friend WithEvents b24 As System.Windows.Forms.Button
    Friend WithEvents b25 As System.Windows.Forms.Button
    Friend WithEvents b26 As System.Windows.Forms.Button
    Friend WithEvents b27 As System.Windows.Forms.Button
    Friend WithEvents b28 As System.Windows.Forms.Button
    Friend WithEvents b29 As System.Windows.Forms.Button
    Friend WithEvents b30 As System.Windows.Forms.Button
    Friend WithEvents b31 As System.Windows.Forms.Button
    Friend WithEvents b32 As System.Windows.Forms.Button
    Friend WithEvents b33 As System.Windows.Forms.Button
    Friend WithEvents b34 As System.Windows.Forms.Button
    Friend WithEvents b35 As System.Windows.Forms.Button
    Friend WithEvents b36 As System.Windows.Forms.Button
    Friend WithEvents b37 As System.Windows.Forms.Button
    Friend WithEvents b38 As System.Windows.Forms.Button
    Friend WithEvents b39 As System.Windows.Forms.Button
    Friend WithEvents b40 As System.Windows.Forms.Button
    Friend WithEvents m1 As System.Windows.Forms.Button
    Friend WithEvents m2 As System.Windows.Forms.Button
    Friend WithEvents m3 As System.Windows.Forms.Button
    Friend WithEvents m4 As System.Windows.Forms.Button
    Friend WithEvents staffPanel As System.Windows.Forms.Panel
    Friend WithEvents staffLabel As System.Windows.Forms.Label
    Friend WithEvents payPanel As System.Windows.Forms.Panel
    Friend WithEvents tenderLabel As System.Windows.Forms.Label
    Friend WithEvents tenderBox As System.Windows.Forms.TextBox
    Friend WithEvents cashOpt As System.Windows.Forms.RadioButton
    Friend WithEvents chequeOpt As System.Windows.Forms.RadioButton
    Friend WithEvents eftposOpt As System.Windows.Forms.RadioButton
    Friend WithEvents card1Opt As System.Windows.Forms.RadioButton
    Friend WithEvents card2Opt As System.Windows.Forms.RadioButton
    Friend WithEvents card3Opt As System.Windows.Forms.RadioButton
    Friend WithEvents card4Opt As System.Windows.Forms.RadioButton
    Friend WithEvents card5Opt As System.Windows.Forms.RadioButton
    Friend WithEvents accountOpt As System.Windows.Forms.RadioButton
    Friend WithEvents laybyOpt As System.Windows.Forms.RadioButton
    Friend WithEvents payOkBut As System.Windows.Forms.Button
    Friend WithEvents payCancelBut As System.Windows.Forms.Button
    Friend WithEvents TimerPole As System.Windows.Forms.Timer
    Friend WithEvents signPanel As System.Windows.Forms.Panel
    Friend WithEvents signLabel As System.Windows.Forms.Label
    Friend WithEvents signBox As System.Windows.Forms.PictureBox
    Friend WithEvents signOkBut As System.Windows.Forms.Button
End Class
End Namespace
