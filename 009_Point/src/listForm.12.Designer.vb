Namespace Point
Partial Class listForm

    ' The layout: the list fills the form between its top bar, filter panel, buttons and help line.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.listPanel = New System.Windows.Forms.Panel()
        Me.Listall = New System.Windows.Forms.ListView()
        Me.PayBut = New System.Windows.Forms.Button()
        Me.cashbut = New System.Windows.Forms.Button()
        Me.printBut = New System.Windows.Forms.Button()
        Me.OneActBut = New System.Windows.Forms.Button()
        Me.showbut = New System.Windows.Forms.Button()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.chokbut = New System.Windows.Forms.Button()
        Me.exitchbut = New System.Windows.Forms.Button()
        Me.totalPanel = New System.Windows.Forms.Panel()
        Me.taggedbut = New System.Windows.Forms.Button()
        Me.nottagbut = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PaidLabel = New System.Windows.Forms.Label()
        Me.NotPaidLabel = New System.Windows.Forms.Label()
        Me.totLabel = New System.Windows.Forms.Label()
        Me.toppanel = New System.Windows.Forms.Panel()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.toplabel = New System.Windows.Forms.Label()
        Me.botpanel = New System.Windows.Forms.Panel()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.newIvListPanel = New System.Windows.Forms.Panel()
        Me.salesCombo = New System.Windows.Forms.ComboBox()
        Me.UserLabel = New System.Windows.Forms.Label()
        Me.IvCk = New System.Windows.Forms.CheckBox()
        Me.findBox = New System.Windows.Forms.TextBox()
        Me.orderLabel = New System.Windows.Forms.Label()
        Me.ExitListSetupBut = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.bookBox = New System.Windows.Forms.TextBox()
        Me.AllActBut = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PayAllCk = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FormAllCk = New System.Windows.Forms.CheckBox()
        Me.PaidCk = New System.Windows.Forms.CheckBox()
        Me.NotPaidCk = New System.Windows.Forms.CheckBox()
        Me.EstCk = New System.Windows.Forms.CheckBox()
        Me.QuoteCk = New System.Windows.Forms.CheckBox()
        Me.BorderCk = New System.Windows.Forms.CheckBox()
        Me.JobCk = New System.Windows.Forms.CheckBox()
        Me.HireCk = New System.Windows.Forms.CheckBox()
        Me.LaybuyCk = New System.Windows.Forms.CheckBox()
        Me.BookAllCk = New System.Windows.Forms.CheckBox()
        Me.SalesCk = New System.Windows.Forms.CheckBox()
        Me.salesTrigerlabel = New System.Windows.Forms.Label()
        Me.bookTrigerLabel = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.EnteredBkCk = New System.Windows.Forms.CheckBox()
        Me.CurrentBkCk = New System.Windows.Forms.CheckBox()
        Me.OkAllBut = New System.Windows.Forms.Button()
        Me.Ok20But = New System.Windows.Forms.Button()
        Me.OkTopBut = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.araynumcol = New System.Windows.Forms.ColumnHeader()
        Me.InvNumcol = New System.Windows.Forms.ColumnHeader()
        Me.actcol = New System.Windows.Forms.ColumnHeader()
        Me.Statcol = New System.Windows.Forms.ColumnHeader()
        Me.TermCol = New System.Windows.Forms.ColumnHeader()
        Me.crDateCol = New System.Windows.Forms.ColumnHeader()
        Me.DateCol = New System.Windows.Forms.ColumnHeader()
        Me.NameCol = New System.Windows.Forms.ColumnHeader()
        Me.TotalCol = New System.Windows.Forms.ColumnHeader()
        Me.JobCol = New System.Windows.Forms.ColumnHeader()
        Me.OrderCol = New System.Windows.Forms.ColumnHeader()
        Me.printcol = New System.Windows.Forms.ColumnHeader()
        Me.PHBox = New System.Windows.Forms.Label()
        Me.Mobbox = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.contactCol = New System.Windows.Forms.ColumnHeader()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LoadingLabel = New System.Windows.Forms.Label()
        Me.countLabel = New System.Windows.Forms.Label()
        Me.paycol = New System.Windows.Forms.ColumnHeader()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.AllBut = New System.Windows.Forms.Button()
        Me.paidBut = New System.Windows.Forms.Button()
        Me.npaidBut = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.savebookBut = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.qkLaybuyBut = New System.Windows.Forms.Button()
        Me.loadInvProBut = New System.Windows.Forms.Button()
        Me.LoadunpaidCk = New System.Windows.Forms.CheckBox()
        Me.paynumberBut = New System.Windows.Forms.Button()
        Me.salescol = New System.Windows.Forms.ColumnHeader()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.FindTopLabel = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.openSBarBut = New System.Windows.Forms.Button()
        Me.scrollPanel = New System.Windows.Forms.Panel()
        Me.openBut = New System.Windows.Forms.Button()
        Me.LeftBut = New System.Windows.Forms.Button()
        Me.PDnBut = New System.Windows.Forms.Button()
        Me.DnBut = New System.Windows.Forms.Button()
        Me.RighBut = New System.Windows.Forms.Button()
        Me.PUpBut = New System.Windows.Forms.Button()
        Me.upBut = New System.Windows.Forms.Button()
        Me.PBotBut = New System.Windows.Forms.Button()
        Me.PTopBut = New System.Windows.Forms.Button()
        Me.keybut = New System.Windows.Forms.Button()
        Me.keysBut = New System.Windows.Forms.Button()
        Me.QQuoteBut = New System.Windows.Forms.Button()
        Me.QJobsBut = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.Listall.Name = "Listall"
        Me.Listall.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Listall.View = System.Windows.Forms.View.Details
        Me.Listall.FullRowSelect = True
        Me.Listall.VirtualMode = True
        Me.Listall.HideSelection = False
        Me.Listall.MultiSelect = True
        Me.toppanel.Name = "toppanel"
        Me.toppanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toppanel.Size = New System.Drawing.Size(1016, 32)
        Me.toppanel.BackgroundImage = Global.My.Resources.Resources.butbarB3
        Me.toplabel.Name = "toplabel"
        Me.toplabel.Location = New System.Drawing.Point(4, 4)
        Me.toplabel.Size = New System.Drawing.Size(600, 24)
        Me.toplabel.Text = "Invoice List"
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.topbutpanel.Size = New System.Drawing.Size(120, 32)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Location = New System.Drawing.Point(4, 4)
        Me.helpBut.Size = New System.Drawing.Size(26, 24)
        Me.helpBut.Text = "?"
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Location = New System.Drawing.Point(32, 4)
        Me.Tminbut.Size = New System.Drawing.Size(26, 24)
        Me.Tminbut.Text = "_"
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Location = New System.Drawing.Point(60, 4)
        Me.tmaxbut.Size = New System.Drawing.Size(26, 24)
        Me.tmaxbut.Text = "[]"
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Location = New System.Drawing.Point(88, 4)
        Me.texitbut.Size = New System.Drawing.Size(26, 24)
        Me.texitbut.Text = "X"
        Me.newIvListPanel.Name = "newIvListPanel"
        Me.newIvListPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.newIvListPanel.Size = New System.Drawing.Size(236, 600)
        Me.Label8.Name = "Label8"
        Me.Label8.Location = New System.Drawing.Point(4, 4)
        Me.Label8.Size = New System.Drawing.Size(44, 22)
        Me.Label8.Text = "Books"
        Me.bookBox.Name = "bookBox"
        Me.bookBox.Location = New System.Drawing.Point(50, 4)
        Me.bookBox.Size = New System.Drawing.Size(184, 22)
        Me.BookAllCk.Name = "BookAllCk"
        Me.BookAllCk.Location = New System.Drawing.Point(4, 28)
        Me.BookAllCk.Size = New System.Drawing.Size(114, 22)
        Me.BookAllCk.Text = "All Books"
        Me.CurrentBkCk.Name = "CurrentBkCk"
        Me.CurrentBkCk.Location = New System.Drawing.Point(120, 28)
        Me.CurrentBkCk.Size = New System.Drawing.Size(114, 22)
        Me.CurrentBkCk.Text = "Current Book"
        Me.EnteredBkCk.Name = "EnteredBkCk"
        Me.EnteredBkCk.Location = New System.Drawing.Point(4, 52)
        Me.EnteredBkCk.Size = New System.Drawing.Size(114, 22)
        Me.EnteredBkCk.Text = "Entered Book"
        Me.savebookBut.Name = "savebookBut"
        Me.savebookBut.Location = New System.Drawing.Point(120, 52)
        Me.savebookBut.Size = New System.Drawing.Size(114, 22)
        Me.savebookBut.Text = "savebook"
        Me.PaidCk.Name = "PaidCk"
        Me.PaidCk.Location = New System.Drawing.Point(4, 76)
        Me.PaidCk.Size = New System.Drawing.Size(114, 22)
        Me.PaidCk.Text = "Paid"
        Me.NotPaidCk.Name = "NotPaidCk"
        Me.NotPaidCk.Location = New System.Drawing.Point(120, 76)
        Me.NotPaidCk.Size = New System.Drawing.Size(114, 22)
        Me.NotPaidCk.Text = "Not Paid"
        Me.LaybuyCk.Name = "LaybuyCk"
        Me.LaybuyCk.Location = New System.Drawing.Point(4, 100)
        Me.LaybuyCk.Size = New System.Drawing.Size(114, 22)
        Me.LaybuyCk.Text = "Laybuy"
        Me.QuoteCk.Name = "QuoteCk"
        Me.QuoteCk.Location = New System.Drawing.Point(120, 100)
        Me.QuoteCk.Size = New System.Drawing.Size(114, 22)
        Me.QuoteCk.Text = "Quote"
        Me.JobCk.Name = "JobCk"
        Me.JobCk.Location = New System.Drawing.Point(4, 124)
        Me.JobCk.Size = New System.Drawing.Size(114, 22)
        Me.JobCk.Text = "Job"
        Me.EstCk.Name = "EstCk"
        Me.EstCk.Location = New System.Drawing.Point(120, 124)
        Me.EstCk.Size = New System.Drawing.Size(114, 22)
        Me.EstCk.Text = "Estimate"
        Me.BorderCk.Name = "BorderCk"
        Me.BorderCk.Location = New System.Drawing.Point(4, 148)
        Me.BorderCk.Size = New System.Drawing.Size(114, 22)
        Me.BorderCk.Text = "Back Order"
        Me.HireCk.Name = "HireCk"
        Me.HireCk.Location = New System.Drawing.Point(120, 148)
        Me.HireCk.Size = New System.Drawing.Size(114, 22)
        Me.HireCk.Text = "Hire"
        Me.SalesCk.Name = "SalesCk"
        Me.SalesCk.Location = New System.Drawing.Point(4, 172)
        Me.SalesCk.Size = New System.Drawing.Size(114, 22)
        Me.SalesCk.Text = "Sales"
        Me.IvCk.Name = "IvCk"
        Me.IvCk.Location = New System.Drawing.Point(120, 172)
        Me.IvCk.Size = New System.Drawing.Size(114, 22)
        Me.IvCk.Text = "Invoice"
        Me.PayAllCk.Name = "PayAllCk"
        Me.PayAllCk.Location = New System.Drawing.Point(4, 196)
        Me.PayAllCk.Size = New System.Drawing.Size(114, 22)
        Me.PayAllCk.Text = "Paid + Not Paid"
        Me.FormAllCk.Name = "FormAllCk"
        Me.FormAllCk.Location = New System.Drawing.Point(120, 196)
        Me.FormAllCk.Size = New System.Drawing.Size(114, 22)
        Me.FormAllCk.Text = "All Types"
        Me.LoadunpaidCk.Name = "LoadunpaidCk"
        Me.LoadunpaidCk.Location = New System.Drawing.Point(4, 220)
        Me.LoadunpaidCk.Size = New System.Drawing.Size(114, 22)
        Me.LoadunpaidCk.Text = "Open on Unpaid"
        Me.UserLabel.Name = "UserLabel"
        Me.UserLabel.Location = New System.Drawing.Point(120, 220)
        Me.UserLabel.Size = New System.Drawing.Size(114, 22)
        Me.UserLabel.Text = "User"
        Me.salesCombo.Name = "salesCombo"
        Me.salesCombo.Location = New System.Drawing.Point(4, 244)
        Me.salesCombo.Size = New System.Drawing.Size(114, 22)
        Me.FindTopLabel.Name = "FindTopLabel"
        Me.FindTopLabel.Location = New System.Drawing.Point(120, 244)
        Me.FindTopLabel.Size = New System.Drawing.Size(114, 22)
        Me.FindTopLabel.Text = "Find"
        Me.findBox.Name = "findBox"
        Me.findBox.Location = New System.Drawing.Point(4, 268)
        Me.findBox.Size = New System.Drawing.Size(114, 22)
        Me.OkAllBut.Name = "OkAllBut"
        Me.OkAllBut.Location = New System.Drawing.Point(120, 268)
        Me.OkAllBut.Size = New System.Drawing.Size(114, 22)
        Me.OkAllBut.Text = "OK All"
        Me.Ok20But.Name = "Ok20But"
        Me.Ok20But.Location = New System.Drawing.Point(4, 292)
        Me.Ok20But.Size = New System.Drawing.Size(114, 22)
        Me.Ok20But.Text = "OK Last 20"
        Me.OkTopBut.Name = "OkTopBut"
        Me.OkTopBut.Location = New System.Drawing.Point(120, 292)
        Me.OkTopBut.Size = New System.Drawing.Size(114, 22)
        Me.OkTopBut.Text = "OK"
        Me.qkLaybuyBut.Name = "qkLaybuyBut"
        Me.qkLaybuyBut.Location = New System.Drawing.Point(4, 316)
        Me.qkLaybuyBut.Size = New System.Drawing.Size(114, 22)
        Me.qkLaybuyBut.Text = "qkLaybuy"
        Me.QQuoteBut.Name = "QQuoteBut"
        Me.QQuoteBut.Location = New System.Drawing.Point(120, 316)
        Me.QQuoteBut.Size = New System.Drawing.Size(114, 22)
        Me.QQuoteBut.Text = "Quotes"
        Me.QJobsBut.Name = "QJobsBut"
        Me.QJobsBut.Location = New System.Drawing.Point(4, 340)
        Me.QJobsBut.Size = New System.Drawing.Size(114, 22)
        Me.QJobsBut.Text = "Jobs"
        Me.loadInvProBut.Name = "loadInvProBut"
        Me.loadInvProBut.Location = New System.Drawing.Point(120, 340)
        Me.loadInvProBut.Size = New System.Drawing.Size(114, 22)
        Me.loadInvProBut.Text = "loadInvPro"
        Me.ExitListSetupBut.Name = "ExitListSetupBut"
        Me.ExitListSetupBut.Location = New System.Drawing.Point(4, 364)
        Me.ExitListSetupBut.Size = New System.Drawing.Size(114, 22)
        Me.ExitListSetupBut.Text = "Exit"
        Me.PHBox.Name = "PHBox"
        Me.PHBox.Location = New System.Drawing.Point(120, 364)
        Me.PHBox.Size = New System.Drawing.Size(114, 22)
        Me.PHBox.Text = "PH"
        Me.Mobbox.Name = "Mobbox"
        Me.Mobbox.Location = New System.Drawing.Point(4, 388)
        Me.Mobbox.Size = New System.Drawing.Size(114, 22)
        Me.Mobbox.Text = "Mob"
        Me.orderLabel.Name = "orderLabel"
        Me.orderLabel.Location = New System.Drawing.Point(120, 388)
        Me.orderLabel.Size = New System.Drawing.Size(114, 22)
        Me.orderLabel.Text = "order"
        Me.LoadingLabel.Name = "LoadingLabel"
        Me.LoadingLabel.Location = New System.Drawing.Point(4, 412)
        Me.LoadingLabel.Size = New System.Drawing.Size(114, 22)
        Me.LoadingLabel.Text = "Loading"
        Me.countLabel.Name = "countLabel"
        Me.countLabel.Location = New System.Drawing.Point(120, 412)
        Me.countLabel.Size = New System.Drawing.Size(114, 22)
        Me.countLabel.Text = "count"
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Size = New System.Drawing.Size(1016, 24)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Location = New System.Drawing.Point(4, 4)
        Me.helpbox.Size = New System.Drawing.Size(1000, 20)
        Me.helpbox.Text = "help"
        Me.listPanel.Name = "listPanel"
        Me.listPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.listPanel.Size = New System.Drawing.Size(1016, 36)
        Me.PayBut.Name = "PayBut"
        Me.PayBut.Location = New System.Drawing.Point(4, 4)
        Me.PayBut.Size = New System.Drawing.Size(66, 30)
        Me.PayBut.Text = "&Pay"
        Me.paynumberBut.Name = "paynumberBut"
        Me.paynumberBut.Location = New System.Drawing.Point(72, 4)
        Me.paynumberBut.Size = New System.Drawing.Size(66, 30)
        Me.paynumberBut.Text = "Pay No."
        Me.cashbut.Name = "cashbut"
        Me.cashbut.Location = New System.Drawing.Point(140, 4)
        Me.cashbut.Size = New System.Drawing.Size(66, 30)
        Me.cashbut.Text = "Cash"
        Me.printBut.Name = "printBut"
        Me.printBut.Location = New System.Drawing.Point(208, 4)
        Me.printBut.Size = New System.Drawing.Size(66, 30)
        Me.printBut.Text = "&Print"
        Me.OneActBut.Name = "OneActBut"
        Me.OneActBut.Location = New System.Drawing.Point(276, 4)
        Me.OneActBut.Size = New System.Drawing.Size(66, 30)
        Me.OneActBut.Text = "One Acct"
        Me.AllActBut.Name = "AllActBut"
        Me.AllActBut.Location = New System.Drawing.Point(344, 4)
        Me.AllActBut.Size = New System.Drawing.Size(66, 30)
        Me.AllActBut.Text = "All Accts"
        Me.AllBut.Name = "AllBut"
        Me.AllBut.Location = New System.Drawing.Point(412, 4)
        Me.AllBut.Size = New System.Drawing.Size(66, 30)
        Me.AllBut.Text = "All"
        Me.paidBut.Name = "paidBut"
        Me.paidBut.Location = New System.Drawing.Point(480, 4)
        Me.paidBut.Size = New System.Drawing.Size(66, 30)
        Me.paidBut.Text = "Paid"
        Me.npaidBut.Name = "npaidBut"
        Me.npaidBut.Location = New System.Drawing.Point(548, 4)
        Me.npaidBut.Size = New System.Drawing.Size(66, 30)
        Me.npaidBut.Text = "Not paid"
        Me.showbut.Name = "showbut"
        Me.showbut.Location = New System.Drawing.Point(616, 4)
        Me.showbut.Size = New System.Drawing.Size(66, 30)
        Me.showbut.Text = "&Show"
        Me.keybut.Name = "keybut"
        Me.keybut.Location = New System.Drawing.Point(684, 4)
        Me.keybut.Size = New System.Drawing.Size(66, 30)
        Me.keybut.Text = "key"
        Me.Button1.Name = "Button1"
        Me.Button1.Location = New System.Drawing.Point(752, 4)
        Me.Button1.Size = New System.Drawing.Size(66, 30)
        Me.Button1.Text = "Clear find"
        Me.Button2.Name = "Button2"
        Me.Button2.Location = New System.Drawing.Point(820, 4)
        Me.Button2.Size = New System.Drawing.Size(66, 30)
        Me.Button2.Text = "Help"
        Me.openSBarBut.Name = "openSBarBut"
        Me.openSBarBut.Location = New System.Drawing.Point(888, 4)
        Me.openSBarBut.Size = New System.Drawing.Size(66, 30)
        Me.openSBarBut.Text = "openSBar"
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Location = New System.Drawing.Point(4, 36)
        Me.exitbut.Size = New System.Drawing.Size(66, 30)
        Me.exitbut.Text = "E&xit"
        Me.totalPanel.Name = "totalPanel"
        Me.totalPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.totalPanel.Size = New System.Drawing.Size(1016, 28)
        Me.taggedbut.Name = "taggedbut"
        Me.taggedbut.Location = New System.Drawing.Point(4, 4)
        Me.taggedbut.Size = New System.Drawing.Size(110, 24)
        Me.taggedbut.Text = "Tagged"
        Me.nottagbut.Name = "nottagbut"
        Me.nottagbut.Location = New System.Drawing.Point(116, 4)
        Me.nottagbut.Size = New System.Drawing.Size(110, 24)
        Me.nottagbut.Text = "All listed"
        Me.Label5.Name = "Label5"
        Me.Label5.Location = New System.Drawing.Point(228, 4)
        Me.Label5.Size = New System.Drawing.Size(110, 24)
        Me.Label5.Text = "Total"
        Me.totLabel.Name = "totLabel"
        Me.totLabel.Location = New System.Drawing.Point(340, 4)
        Me.totLabel.Size = New System.Drawing.Size(110, 24)
        Me.totLabel.Text = "tot"
        Me.Label6.Name = "Label6"
        Me.Label6.Location = New System.Drawing.Point(452, 4)
        Me.Label6.Size = New System.Drawing.Size(110, 24)
        Me.Label6.Text = "Paid"
        Me.PaidLabel.Name = "PaidLabel"
        Me.PaidLabel.Location = New System.Drawing.Point(564, 4)
        Me.PaidLabel.Size = New System.Drawing.Size(110, 24)
        Me.PaidLabel.Text = "Paid"
        Me.Label7.Name = "Label7"
        Me.Label7.Location = New System.Drawing.Point(676, 4)
        Me.Label7.Size = New System.Drawing.Size(110, 24)
        Me.Label7.Text = "Not paid"
        Me.NotPaidLabel.Name = "NotPaidLabel"
        Me.NotPaidLabel.Location = New System.Drawing.Point(788, 4)
        Me.NotPaidLabel.Size = New System.Drawing.Size(110, 24)
        Me.NotPaidLabel.Text = "NotPaid"
        Me.scrollPanel.Name = "scrollPanel"
        Me.scrollPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.scrollPanel.Size = New System.Drawing.Size(40, 400)
        Me.scrollPanel.Visible = False
        Me.openBut.Name = "openBut"
        Me.openBut.Location = New System.Drawing.Point(4, 4)
        Me.openBut.Size = New System.Drawing.Size(36, 30)
        Me.openBut.Text = "open"
        Me.PTopBut.Name = "PTopBut"
        Me.PTopBut.Location = New System.Drawing.Point(4, 36)
        Me.PTopBut.Size = New System.Drawing.Size(36, 30)
        Me.PTopBut.Text = "Top"
        Me.PUpBut.Name = "PUpBut"
        Me.PUpBut.Location = New System.Drawing.Point(4, 68)
        Me.PUpBut.Size = New System.Drawing.Size(36, 30)
        Me.PUpBut.Text = "Up"
        Me.upBut.Name = "upBut"
        Me.upBut.Location = New System.Drawing.Point(4, 100)
        Me.upBut.Size = New System.Drawing.Size(36, 30)
        Me.upBut.Text = "up"
        Me.DnBut.Name = "DnBut"
        Me.DnBut.Location = New System.Drawing.Point(4, 132)
        Me.DnBut.Size = New System.Drawing.Size(36, 30)
        Me.DnBut.Text = "Dn"
        Me.PDnBut.Name = "PDnBut"
        Me.PDnBut.Location = New System.Drawing.Point(4, 164)
        Me.PDnBut.Size = New System.Drawing.Size(36, 30)
        Me.PDnBut.Text = "Down"
        Me.PBotBut.Name = "PBotBut"
        Me.PBotBut.Location = New System.Drawing.Point(4, 196)
        Me.PBotBut.Size = New System.Drawing.Size(36, 30)
        Me.PBotBut.Text = "Bottom"
        Me.LeftBut.Name = "LeftBut"
        Me.LeftBut.Location = New System.Drawing.Point(4, 228)
        Me.LeftBut.Size = New System.Drawing.Size(36, 30)
        Me.LeftBut.Text = "Left"
        Me.RighBut.Name = "RighBut"
        Me.RighBut.Location = New System.Drawing.Point(4, 260)
        Me.RighBut.Size = New System.Drawing.Size(36, 30)
        Me.RighBut.Text = "Righ"
        Me.chokbut.Name = "chokbut"
        Me.chokbut.Visible = False
        Me.exitchbut.Name = "exitchbut"
        Me.exitchbut.Visible = False
        Me.Label2.Name = "Label2"
        Me.Label2.Visible = False
        Me.Label9.Name = "Label9"
        Me.Label9.Visible = False
        Me.Label10.Name = "Label10"
        Me.Label10.Visible = False
        Me.Label4.Name = "Label4"
        Me.Label4.Visible = False
        Me.Label12.Name = "Label12"
        Me.Label12.Visible = False
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Visible = False
        Me.salesTrigerlabel.Name = "salesTrigerlabel"
        Me.salesTrigerlabel.Visible = False
        Me.bookTrigerLabel.Name = "bookTrigerLabel"
        Me.bookTrigerLabel.Visible = False
        Me.Label3.Name = "Label3"
        Me.Label3.Visible = False
        Me.Label13.Name = "Label13"
        Me.Label13.Visible = False
        Me.Label15.Name = "Label15"
        Me.Label15.Visible = False
        Me.Label16.Name = "Label16"
        Me.Label16.Visible = False
        Me.Label19.Name = "Label19"
        Me.Label19.Visible = False
        Me.Label14.Name = "Label14"
        Me.Label14.Visible = False
        Me.Label17.Name = "Label17"
        Me.Label17.Visible = False
        Me.Label20.Name = "Label20"
        Me.Label20.Visible = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Visible = False
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Visible = False
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Visible = False
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Visible = False
        Me.Button3.Name = "Button3"
        Me.Button3.Visible = False
        Me.Label18.Name = "Label18"
        Me.Label18.Visible = False
        Me.Label11.Name = "Label11"
        Me.Label11.Visible = False
        Me.Label1.Name = "Label1"
        Me.Label1.Visible = False
        Me.keysBut.Name = "keysBut"
        Me.keysBut.Visible = False
        Me.Listall.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Statcol, Me.InvNumcol, Me.actcol, Me.NameCol, Me.DateCol, Me.TermCol, Me.crDateCol, Me.araynumcol, Me.printcol, Me.TotalCol, Me.paycol, Me.JobCol, Me.OrderCol, Me.contactCol, Me.salescol})
        Me.Statcol.Text = "No."
        Me.Statcol.Width = 45
        Me.InvNumcol.Text = "Invoice"
        Me.InvNumcol.Width = 65
        Me.actcol.Text = "Acct"
        Me.actcol.Width = 40
        Me.NameCol.Text = "Name"
        Me.NameCol.Width = 190
        Me.DateCol.Text = "Type"
        Me.DateCol.Width = 60
        Me.TermCol.Text = "Terms"
        Me.TermCol.Width = 45
        Me.crDateCol.Text = "Created"
        Me.crDateCol.Width = 110
        Me.araynumcol.Text = "Inv date"
        Me.araynumcol.Width = 80
        Me.printcol.Text = "Printed"
        Me.printcol.Width = 70
        Me.TotalCol.Text = "Owing"
        Me.TotalCol.Width = 80
        Me.paycol.Text = "Job"
        Me.paycol.Width = 60
        Me.JobCol.Text = "Order"
        Me.JobCol.Width = 60
        Me.OrderCol.Text = "Contact"
        Me.OrderCol.Width = 80
        Me.contactCol.Text = "Paid by"
        Me.contactCol.Width = 70
        Me.salescol.Text = "Staff"
        Me.salescol.Width = 70
        Me.Controls.Add(Me.Listall)
        Me.Controls.Add(Me.toppanel)
        Me.toppanel.Controls.Add(Me.toplabel)
        Me.toppanel.Controls.Add(Me.topbutpanel)
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.Controls.Add(Me.newIvListPanel)
        Me.newIvListPanel.Controls.Add(Me.Label8)
        Me.newIvListPanel.Controls.Add(Me.bookBox)
        Me.newIvListPanel.Controls.Add(Me.BookAllCk)
        Me.newIvListPanel.Controls.Add(Me.CurrentBkCk)
        Me.newIvListPanel.Controls.Add(Me.EnteredBkCk)
        Me.newIvListPanel.Controls.Add(Me.savebookBut)
        Me.newIvListPanel.Controls.Add(Me.PaidCk)
        Me.newIvListPanel.Controls.Add(Me.NotPaidCk)
        Me.newIvListPanel.Controls.Add(Me.LaybuyCk)
        Me.newIvListPanel.Controls.Add(Me.QuoteCk)
        Me.newIvListPanel.Controls.Add(Me.JobCk)
        Me.newIvListPanel.Controls.Add(Me.EstCk)
        Me.newIvListPanel.Controls.Add(Me.BorderCk)
        Me.newIvListPanel.Controls.Add(Me.HireCk)
        Me.newIvListPanel.Controls.Add(Me.SalesCk)
        Me.newIvListPanel.Controls.Add(Me.IvCk)
        Me.newIvListPanel.Controls.Add(Me.PayAllCk)
        Me.newIvListPanel.Controls.Add(Me.FormAllCk)
        Me.newIvListPanel.Controls.Add(Me.LoadunpaidCk)
        Me.newIvListPanel.Controls.Add(Me.UserLabel)
        Me.newIvListPanel.Controls.Add(Me.salesCombo)
        Me.newIvListPanel.Controls.Add(Me.FindTopLabel)
        Me.newIvListPanel.Controls.Add(Me.findBox)
        Me.newIvListPanel.Controls.Add(Me.OkAllBut)
        Me.newIvListPanel.Controls.Add(Me.Ok20But)
        Me.newIvListPanel.Controls.Add(Me.OkTopBut)
        Me.newIvListPanel.Controls.Add(Me.qkLaybuyBut)
        Me.newIvListPanel.Controls.Add(Me.QQuoteBut)
        Me.newIvListPanel.Controls.Add(Me.QJobsBut)
        Me.newIvListPanel.Controls.Add(Me.loadInvProBut)
        Me.newIvListPanel.Controls.Add(Me.ExitListSetupBut)
        Me.newIvListPanel.Controls.Add(Me.PHBox)
        Me.newIvListPanel.Controls.Add(Me.Mobbox)
        Me.newIvListPanel.Controls.Add(Me.orderLabel)
        Me.newIvListPanel.Controls.Add(Me.LoadingLabel)
        Me.newIvListPanel.Controls.Add(Me.countLabel)
        Me.Controls.Add(Me.botpanel)
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.Controls.Add(Me.listPanel)
        Me.listPanel.Controls.Add(Me.PayBut)
        Me.listPanel.Controls.Add(Me.paynumberBut)
        Me.listPanel.Controls.Add(Me.cashbut)
        Me.listPanel.Controls.Add(Me.printBut)
        Me.listPanel.Controls.Add(Me.OneActBut)
        Me.listPanel.Controls.Add(Me.AllActBut)
        Me.listPanel.Controls.Add(Me.AllBut)
        Me.listPanel.Controls.Add(Me.paidBut)
        Me.listPanel.Controls.Add(Me.npaidBut)
        Me.listPanel.Controls.Add(Me.showbut)
        Me.listPanel.Controls.Add(Me.keybut)
        Me.listPanel.Controls.Add(Me.Button1)
        Me.listPanel.Controls.Add(Me.Button2)
        Me.listPanel.Controls.Add(Me.openSBarBut)
        Me.listPanel.Controls.Add(Me.exitbut)
        Me.Controls.Add(Me.totalPanel)
        Me.totalPanel.Controls.Add(Me.taggedbut)
        Me.totalPanel.Controls.Add(Me.nottagbut)
        Me.totalPanel.Controls.Add(Me.Label5)
        Me.totalPanel.Controls.Add(Me.totLabel)
        Me.totalPanel.Controls.Add(Me.Label6)
        Me.totalPanel.Controls.Add(Me.PaidLabel)
        Me.totalPanel.Controls.Add(Me.Label7)
        Me.totalPanel.Controls.Add(Me.NotPaidLabel)
        Me.Controls.Add(Me.scrollPanel)
        Me.scrollPanel.Controls.Add(Me.openBut)
        Me.scrollPanel.Controls.Add(Me.PTopBut)
        Me.scrollPanel.Controls.Add(Me.PUpBut)
        Me.scrollPanel.Controls.Add(Me.upBut)
        Me.scrollPanel.Controls.Add(Me.DnBut)
        Me.scrollPanel.Controls.Add(Me.PDnBut)
        Me.scrollPanel.Controls.Add(Me.PBotBut)
        Me.scrollPanel.Controls.Add(Me.LeftBut)
        Me.scrollPanel.Controls.Add(Me.RighBut)
        Me.Controls.Add(Me.chokbut)
        Me.Controls.Add(Me.exitchbut)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.salesTrigerlabel)
        Me.Controls.Add(Me.bookTrigerLabel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.keysBut)
        Me.ClientSize = New System.Drawing.Size(1016, 730)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "listForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
    End Sub

End Class
End Namespace
