Namespace Ledger
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class abkform
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Label20 and Label19 get size 0 at point 0,0, Visible False, and sit in botpanel, so they
    ''' take no room in the status bar unless code sizes and shows them.
    ''' </summary>
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' FBTck, wageck, gstck and taxinck sit on baspanel, which starts hidden. Their Checked state
    ''' can still be read while the panel is not shown, and they start unchecked because no Checked
    ''' value is set.
    ''' </summary>
    Friend WithEvents FBTck As System.Windows.Forms.CheckBox
    Friend WithEvents wageck As System.Windows.Forms.CheckBox
    Friend WithEvents gstck As System.Windows.Forms.CheckBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents taxinck As System.Windows.Forms.CheckBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    ''' <summary>
    ''' okbasbut and basexitbut sit side by side at the foot of baspanel, at y 260, below every box
    ''' and check box of that panel.
    ''' </summary>
    Friend WithEvents okbasbut As System.Windows.Forms.Button
    ''' <summary>
    ''' PictureBox2 is placed at 620,10 on aSetuppanel, and InitializeComponent assigns it no Image.
    ''' </summary>
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' LalineBox and TalineBox are also plain text. A failed parse must be handled before a value
    ''' is saved.
    ''' </summary>
    Friend WithEvents LalineBox As System.Windows.Forms.TextBox
    Friend WithEvents TalineBox As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    ''' <summary>
    ''' savealinebut sits at 545,318, in line with TalineBox. LalineBox, one row lower, has no Save
    ''' button of its own.
    ''' </summary>
    Friend WithEvents savealinebut As System.Windows.Forms.Button
    Friend WithEvents basexitbut As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    ''' <summary>
    ''' G21Box is one of four text boxes on baspanel, with F1Box, T2Box and t7Box. None of them has
    ''' a mask, so any numeric use must parse the text.
    ''' </summary>
    Friend WithEvents G21Box As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents gcodebut As System.Windows.Forms.Button
    Friend WithEvents Label46 As System.Windows.Forms.Label
    ''' <summary>
    ''' The graph and ledger buttons share x 540 with the bank list buttons. They do not clash
    ''' because they live in aReportPanel and aBankpanel, and both panels start hidden while
    ''' aMainpanel docks to fill.
    ''' </summary>
    Friend WithEvents YYExGraphBut As System.Windows.Forms.Button
    Friend WithEvents YYInGraphBut As System.Windows.Forms.Button
    Friend WithEvents graphInExBut As System.Windows.Forms.Button
    Friend WithEvents GraphTotBut As System.Windows.Forms.Button
    Friend WithEvents YYTotGraphBut As System.Windows.Forms.Button
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents helpBut As System.Windows.Forms.Button
    ''' <summary>
    ''' expirybox and cardnamebox on aSetuppanel take free text with no format or length limit.
    ''' </summary>
    Friend WithEvents expirybox As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents cardnamebox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' VerLabel draws white text on topbutpanel at 10,24. Its Text is not set here, so it is empty
    ''' until assigned.
    ''' </summary>
    Friend WithEvents VerLabel As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' Label52 to Label55 caption setup rows. Label56 and Label57 are zero-size hidden labels in
    ''' botpanel.
    ''' </summary>
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    ''' <summary>
    ''' Button2 to Button5 are zero-size, hidden buttons in topbutpanel, so a user cannot click
    ''' them.
    ''' </summary>
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label57 As System.Windows.Forms.Label
    ''' <summary>
    ''' BSBBox, bankcodeBox and userNoBox hold text, so leading zeros survive only while the value
    ''' stays a string. Converting to a number drops them, for example "012" becomes 12.
    ''' </summary>
    Friend WithEvents BSBBox As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents bankcodeBox As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents userNoBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' StatementDateBox is 100 wide at 280,380, and reconDatebox is 20 wide at 380,380. The picker
    ''' butts onto the box's right edge and shows little more than its drop-down button.
    ''' </summary>
    Friend WithEvents StatementDateBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A DateTimePicker always holds a DateTime. StatementDateBox, declared above, is a TextBox
    ''' holding free text, which must be parsed and checked before it is used as a date.
    ''' </summary>
    Friend WithEvents reconDatebox As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' menuBut lives in menupanel inside aMainpanel, so it is shown only while the main panel is.
    ''' </summary>
    Friend WithEvents menuBut As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' Button8, Button10 and Button11 are hidden and zero-size. Button9, by contrast, is a visible
    ''' "Remote help" button in menupanel.
    ''' </summary>
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    ''' <summary>
    ''' noStockCk sits under the stock Count and Save buttons on aReportPanel and starts unchecked.
    ''' </summary>
    Friend WithEvents noStockCk As System.Windows.Forms.CheckBox
    Friend WithEvents IncLedgerBut As System.Windows.Forms.Button
    Friend WithEvents ExpLedgerBut As System.Windows.Forms.Button
    Friend WithEvents genLedgerBut As System.Windows.Forms.Button
    Friend WithEvents graphcatBut As System.Windows.Forms.Button
    ''' <summary>
    ''' Button16 to Button18 are zero-size, hidden buttons in topbutpanel.
    ''' </summary>
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    ''' <summary>
    ''' howToLabel is only 8 pixels high and has no text. It sits inside TipPanel, which starts
    ''' hidden on a LightYellow background.
    ''' </summary>
    Friend WithEvents howToLabel As System.Windows.Forms.Label
    Friend WithEvents TipPanel As System.Windows.Forms.Panel
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    ''' <summary>
    ''' wageBut sits directly below wagesbut in menupanel. Because VB names ignore case, neither may
    ''' be renamed to match the other.
    ''' </summary>
    Friend WithEvents wageBut As System.Windows.Forms.Button
    Friend WithEvents allRecDateBut As System.Windows.Forms.Button
    Friend WithEvents ListStatementBut As System.Windows.Forms.Button
    ''' <summary>
    ''' Button12 sits in datefram below datetodaybut and carries the same "Today" text and Tag.
    ''' </summary>
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents importBut As System.Windows.Forms.Button
    ''' <summary>
    ''' AskMonWageCk is the last check box on baspanel, above okbasbut, and starts unchecked.
    ''' </summary>
    Friend WithEvents AskMonWageCk As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Dim at class level is Private, so D is reachable only inside this class, unlike the Friend
    ''' controls above. Until assigned it is Nothing, so calling a String member on it throws.
    ''' </summary>
    Dim D As String
    ''' <summary>
    ''' Private like D. It starts at 0 on every new instance of the form and is not carried over
    ''' when the form is opened again as a new instance.
    ''' </summary>
    Dim bkck As Integer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.topPanel = New System.Windows.Forms.Panel()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.topbarPanel = New System.Windows.Forms.Panel()
        Me.botpanel = New System.Windows.Forms.Panel()
        Me.aMainpanel = New System.Windows.Forms.Panel()
        Me.aBankpanel = New System.Windows.Forms.Panel()
        Me.aReportPanel = New System.Windows.Forms.Panel()
        Me.aSetuppanel = New System.Windows.Forms.Panel()
        Me.mainbut = New System.Windows.Forms.Button()
        Me.bankbut = New System.Windows.Forms.Button()
        Me.reportsbut = New System.Windows.Forms.Button()
        Me.setupbut = New System.Windows.Forms.Button()
        Me.biznamelabel = New System.Windows.Forms.Label()
        Me.VerLabel = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.mainExitbut = New System.Windows.Forms.Button()
        Me.botdatepan = New System.Windows.Forms.Label()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.TipPanel = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.howToLabel = New System.Windows.Forms.Label()
        Me.datefram = New System.Windows.Forms.Panel()
        Me.dateMupbut = New System.Windows.Forms.Button()
        Me.dateMdnbut = New System.Windows.Forms.Button()
        Me.datelabel = New System.Windows.Forms.Label()
        Me.dateyupbut = New System.Windows.Forms.Button()
        Me.dateydnbut = New System.Windows.Forms.Button()
        Me.datetodaybut = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Monthlistbut = New System.Windows.Forms.RadioButton()
        Me.yearlistbut = New System.Windows.Forms.RadioButton()
        Me.YearFram = New System.Windows.Forms.Panel()
        Me.dnyearbut = New System.Windows.Forms.Button()
        Me.yearLabel = New System.Windows.Forms.Label()
        Me.upyearbut = New System.Windows.Forms.Button()
        Me.firstQck = New System.Windows.Forms.CheckBox()
        Me.secondQck = New System.Windows.Forms.CheckBox()
        Me.thirdQck = New System.Windows.Forms.CheckBox()
        Me.ForthQck = New System.Windows.Forms.CheckBox()
        Me.monlistbut1 = New System.Windows.Forms.RadioButton()
        Me.yearlistbut1 = New System.Windows.Forms.RadioButton()
        Me.banklist = New System.Windows.Forms.ListView()
        Me.addbut = New System.Windows.Forms.Button()
        Me.allbut = New System.Windows.Forms.Button()
        Me.expbut = New System.Windows.Forms.Button()
        Me.incbut = New System.Windows.Forms.Button()
        Me.MONTHFINDBUT = New System.Windows.Forms.Button()
        Me.catbut = New System.Windows.Forms.Button()
        Me.onedayBut = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.menupanel = New System.Windows.Forms.Panel()
        Me.creditorsbut = New System.Windows.Forms.Button()
        Me.lettbut = New System.Windows.Forms.Button()
        Me.invbut = New System.Windows.Forms.Button()
        Me.pricebut = New System.Windows.Forms.Button()
        Me.diraybut = New System.Windows.Forms.Button()
        Me.phonebut = New System.Windows.Forms.Button()
        Me.pointbut = New System.Windows.Forms.Button()
        Me.ordbut = New System.Windows.Forms.Button()
        Me.wagesbut = New System.Windows.Forms.Button()
        Me.wageBut = New System.Windows.Forms.Button()
        Me.menuBut = New System.Windows.Forms.Button()
        Me.calcubut = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.yearendbut = New System.Windows.Forms.Button()
        Me.bankallBut = New System.Windows.Forms.Button()
        Me.bankfindbut = New System.Windows.Forms.Button()
        Me.allexpbkbut = New System.Windows.Forms.Button()
        Me.allincbkbut = New System.Windows.Forms.Button()
        Me.allunrecbut = New System.Windows.Forms.Button()
        Me.allrecbut = New System.Windows.Forms.Button()
        Me.allRecDateBut = New System.Windows.Forms.Button()
        Me.ListStatementBut = New System.Windows.Forms.Button()
        Me.exprecbut = New System.Windows.Forms.Button()
        Me.increcbut = New System.Windows.Forms.Button()
        Me.expunrecbut = New System.Windows.Forms.Button()
        Me.incunrecbut = New System.Windows.Forms.Button()
        Me.depbut = New System.Windows.Forms.Button()
        Me.importBut = New System.Windows.Forms.Button()
        Me.lockbut = New System.Windows.Forms.Button()
        Me.startbalbut = New System.Windows.Forms.Button()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.StatementDateBox = New System.Windows.Forms.TextBox()
        Me.reconDatebox = New System.Windows.Forms.DateTimePicker()
        Me.Picturebank = New System.Windows.Forms.PictureBox()
        Me.categorybut = New System.Windows.Forms.Button()
        Me.spreadbut = New System.Windows.Forms.Button()
        Me.credlistBut = New System.Windows.Forms.Button()
        Me.Deblistbut = New System.Windows.Forms.Button()
        Me.ProfLossbut = New System.Windows.Forms.Button()
        Me.BalanceBut = New System.Windows.Forms.Button()
        Me.cashflowbut = New System.Windows.Forms.Button()
        Me.basGSTBut = New System.Windows.Forms.Button()
        Me.gcodebut = New System.Windows.Forms.Button()
        Me.totalsbut = New System.Windows.Forms.Button()
        Me.graphInExBut = New System.Windows.Forms.Button()
        Me.GraphTotBut = New System.Windows.Forms.Button()
        Me.YYInGraphBut = New System.Windows.Forms.Button()
        Me.YYExGraphBut = New System.Windows.Forms.Button()
        Me.YYTotGraphBut = New System.Windows.Forms.Button()
        Me.graphcatBut = New System.Windows.Forms.Button()
        Me.genLedgerBut = New System.Windows.Forms.Button()
        Me.IncLedgerBut = New System.Windows.Forms.Button()
        Me.ExpLedgerBut = New System.Windows.Forms.Button()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.stocktotBox = New System.Windows.Forms.TextBox()
        Me.setstockbut = New System.Windows.Forms.Button()
        Me.savestockbut = New System.Windows.Forms.Button()
        Me.noStockCk = New System.Windows.Forms.CheckBox()
        Me.baspanel = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.F1Box = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.T2Box = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.t7Box = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.G21Box = New System.Windows.Forms.TextBox()
        Me.FBTck = New System.Windows.Forms.CheckBox()
        Me.wageck = New System.Windows.Forms.CheckBox()
        Me.gstck = New System.Windows.Forms.CheckBox()
        Me.taxinck = New System.Windows.Forms.CheckBox()
        Me.accCk = New System.Windows.Forms.CheckBox()
        Me.AskMonWageCk = New System.Windows.Forms.CheckBox()
        Me.okbasbut = New System.Windows.Forms.Button()
        Me.basexitbut = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.banknambox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.accnumbox = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.BSBBox = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cardnamebox = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.expirybox = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.userNoBox = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.bankcodeBox = New System.Windows.Forms.TextBox()
        Me.chbankbut = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.taxbox = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Accrualck = New System.Windows.Forms.CheckBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.monthUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TalineBox = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.LalineBox = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.prefixBox = New System.Windows.Forms.TextBox()
        Me.savetaxbut = New System.Windows.Forms.Button()
        Me.savestartbut = New System.Windows.Forms.Button()
        Me.savealinebut = New System.Windows.Forms.Button()
        Me.saveprefixbut = New System.Windows.Forms.Button()
        Me.catchbut = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.SuspendLayout()
        'topPanel
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Size = New System.Drawing.Size(732, 100)
        'topbutpanel
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Location = New System.Drawing.Point(0, 0)
        Me.topbutpanel.Size = New System.Drawing.Size(732, 46)
        'topbarPanel
        Me.topbarPanel.Name = "topbarPanel"
        Me.topbarPanel.Location = New System.Drawing.Point(560, 0)
        Me.topbarPanel.Size = New System.Drawing.Size(172, 46)
        'botpanel
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Location = New System.Drawing.Point(0, 636)
        Me.botpanel.Size = New System.Drawing.Size(732, 30)
        'aMainpanel
        Me.aMainpanel.Name = "aMainpanel"
        Me.aMainpanel.Location = New System.Drawing.Point(0, 100)
        Me.aMainpanel.Size = New System.Drawing.Size(732, 536)
        Me.aMainpanel.Tag = "Move the mouse over a button to see what it does"
        'aBankpanel
        Me.aBankpanel.Name = "aBankpanel"
        Me.aBankpanel.Location = New System.Drawing.Point(0, 100)
        Me.aBankpanel.Size = New System.Drawing.Size(732, 536)
        Me.aBankpanel.Tag = "Move the mouse over a button to see what it does"
        'aReportPanel
        Me.aReportPanel.Name = "aReportPanel"
        Me.aReportPanel.Location = New System.Drawing.Point(0, 100)
        Me.aReportPanel.Size = New System.Drawing.Size(732, 536)
        Me.aReportPanel.Tag = "Move the mouse over a button to see what it does"
        'aSetuppanel
        Me.aSetuppanel.Name = "aSetuppanel"
        Me.aSetuppanel.Location = New System.Drawing.Point(0, 100)
        Me.aSetuppanel.Size = New System.Drawing.Size(732, 536)
        Me.aSetuppanel.Tag = "Move the mouse over a button to see what it does"
        'mainbut
        Me.mainbut.Name = "mainbut"
        Me.mainbut.Location = New System.Drawing.Point(10, 50)
        Me.mainbut.Size = New System.Drawing.Size(110, 30)
        Me.mainbut.Text = "Main"
        Me.mainbut.Tag = "Transactions: add, list and find entries of the working month"
        Me.mainbut.UseVisualStyleBackColor = False
        'bankbut
        Me.bankbut.Name = "bankbut"
        Me.bankbut.Location = New System.Drawing.Point(125, 50)
        Me.bankbut.Size = New System.Drawing.Size(110, 30)
        Me.bankbut.Text = "Banks"
        Me.bankbut.Tag = "Bank listings, reconciling, deposit slips and statement import"
        Me.bankbut.UseVisualStyleBackColor = False
        'reportsbut
        Me.reportsbut.Name = "reportsbut"
        Me.reportsbut.Location = New System.Drawing.Point(240, 50)
        Me.reportsbut.Size = New System.Drawing.Size(110, 30)
        Me.reportsbut.Text = "Reports"
        Me.reportsbut.Tag = "Reports, BAS/GST, graphs and stock value"
        Me.reportsbut.UseVisualStyleBackColor = False
        'setupbut
        Me.setupbut.Name = "setupbut"
        Me.setupbut.Location = New System.Drawing.Point(355, 50)
        Me.setupbut.Size = New System.Drawing.Size(110, 30)
        Me.setupbut.Text = "Setup"
        Me.setupbut.Tag = "Banks, tax rate, tax year, print offsets, invoice books and categories"
        Me.setupbut.UseVisualStyleBackColor = False
        'biznamelabel
        Me.biznamelabel.Name = "biznamelabel"
        Me.biznamelabel.Location = New System.Drawing.Point(10, 4)
        Me.biznamelabel.Size = New System.Drawing.Size(300, 20)
        'VerLabel
        Me.VerLabel.Name = "VerLabel"
        Me.VerLabel.Location = New System.Drawing.Point(10, 24)
        Me.VerLabel.Size = New System.Drawing.Size(200, 16)
        'Label17
        Me.Label17.Name = "Label17"
        Me.Label17.Location = New System.Drawing.Point(320, 4)
        Me.Label17.Size = New System.Drawing.Size(400, 20)
        Me.Label17.Text = "Cash Book"
        'Label18
        Me.Label18.Name = "Label18"
        Me.Label18.Location = New System.Drawing.Point(320, 24)
        Me.Label18.Size = New System.Drawing.Size(400, 16)
        Me.Label18.Text = "Ledger"
        'Tminbut
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Location = New System.Drawing.Point(70, 4)
        Me.Tminbut.Size = New System.Drawing.Size(30, 24)
        Me.Tminbut.Text = "_"
        Me.Tminbut.Tag = "Minimise"
        Me.Tminbut.UseVisualStyleBackColor = False
        'tmaxbut
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Location = New System.Drawing.Point(103, 4)
        Me.tmaxbut.Size = New System.Drawing.Size(30, 24)
        Me.tmaxbut.Text = "[]"
        Me.tmaxbut.Tag = "Maximise / restore"
        Me.tmaxbut.UseVisualStyleBackColor = False
        'texitbut
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Location = New System.Drawing.Point(136, 4)
        Me.texitbut.Size = New System.Drawing.Size(30, 24)
        Me.texitbut.Text = "X"
        Me.texitbut.Tag = "Exit the Ledger"
        Me.texitbut.UseVisualStyleBackColor = False
        'helpBut
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Location = New System.Drawing.Point(480, 50)
        Me.helpBut.Size = New System.Drawing.Size(70, 30)
        Me.helpBut.Text = "Help"
        Me.helpBut.Tag = "Opens the help pages"
        Me.helpBut.UseVisualStyleBackColor = False
        'mainExitbut
        Me.mainExitbut.Name = "mainExitbut"
        Me.mainExitbut.Location = New System.Drawing.Point(560, 50)
        Me.mainExitbut.Size = New System.Drawing.Size(70, 30)
        Me.mainExitbut.Text = "Exit"
        Me.mainExitbut.Tag = "Exit the Ledger"
        Me.mainExitbut.UseVisualStyleBackColor = False
        'botdatepan
        Me.botdatepan.Name = "botdatepan"
        Me.botdatepan.Location = New System.Drawing.Point(520, 6)
        Me.botdatepan.Size = New System.Drawing.Size(200, 18)
        'helpbox
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Location = New System.Drawing.Point(8, 6)
        Me.helpbox.Size = New System.Drawing.Size(500, 18)
        'TipPanel
        Me.TipPanel.Name = "TipPanel"
        Me.TipPanel.Location = New System.Drawing.Point(480, 500)
        Me.TipPanel.Size = New System.Drawing.Size(240, 100)
        'Label60
        Me.Label60.Name = "Label60"
        Me.Label60.Location = New System.Drawing.Point(4, 4)
        Me.Label60.Size = New System.Drawing.Size(230, 40)
        Me.Label60.Text = "Tip: move the mouse over a button"
        'Label61
        Me.Label61.Name = "Label61"
        Me.Label61.Location = New System.Drawing.Point(4, 50)
        Me.Label61.Size = New System.Drawing.Size(230, 40)
        Me.Label61.Text = "and read its help at the bottom"
        'howToLabel
        Me.howToLabel.Name = "howToLabel"
        Me.howToLabel.Location = New System.Drawing.Point(4, 90)
        Me.howToLabel.Size = New System.Drawing.Size(230, 8)
        'datefram
        Me.datefram.Name = "datefram"
        Me.datefram.Location = New System.Drawing.Point(274, 112)
        Me.datefram.Size = New System.Drawing.Size(200, 96)
        Me.datefram.Tag = "Working month: the month the lists and new entries use"
        'dateMupbut
        Me.dateMupbut.Name = "dateMupbut"
        Me.dateMupbut.Location = New System.Drawing.Point(150, 6)
        Me.dateMupbut.Size = New System.Drawing.Size(40, 24)
        Me.dateMupbut.Text = ">"
        Me.dateMupbut.Tag = "Next month"
        Me.dateMupbut.UseVisualStyleBackColor = False
        'dateMdnbut
        Me.dateMdnbut.Name = "dateMdnbut"
        Me.dateMdnbut.Location = New System.Drawing.Point(10, 6)
        Me.dateMdnbut.Size = New System.Drawing.Size(40, 24)
        Me.dateMdnbut.Text = "<"
        Me.dateMdnbut.Tag = "Previous month"
        Me.dateMdnbut.UseVisualStyleBackColor = False
        'datelabel
        Me.datelabel.Name = "datelabel"
        Me.datelabel.Location = New System.Drawing.Point(52, 6)
        Me.datelabel.Size = New System.Drawing.Size(96, 24)
        Me.datelabel.Tag = "Working month"
        'dateyupbut
        Me.dateyupbut.Name = "dateyupbut"
        Me.dateyupbut.Location = New System.Drawing.Point(150, 34)
        Me.dateyupbut.Size = New System.Drawing.Size(40, 24)
        Me.dateyupbut.Text = ">>"
        Me.dateyupbut.Tag = "Next year"
        Me.dateyupbut.UseVisualStyleBackColor = False
        'dateydnbut
        Me.dateydnbut.Name = "dateydnbut"
        Me.dateydnbut.Location = New System.Drawing.Point(10, 34)
        Me.dateydnbut.Size = New System.Drawing.Size(40, 24)
        Me.dateydnbut.Text = "<<"
        Me.dateydnbut.Tag = "Previous year"
        Me.dateydnbut.UseVisualStyleBackColor = False
        'datetodaybut
        Me.datetodaybut.Name = "datetodaybut"
        Me.datetodaybut.Location = New System.Drawing.Point(52, 34)
        Me.datetodaybut.Size = New System.Drawing.Size(96, 24)
        Me.datetodaybut.Text = "Today"
        Me.datetodaybut.Tag = "Back to this month"
        Me.datetodaybut.UseVisualStyleBackColor = False
        'Button12
        Me.Button12.Name = "Button12"
        Me.Button12.Location = New System.Drawing.Point(52, 62)
        Me.Button12.Size = New System.Drawing.Size(96, 24)
        Me.Button12.Text = "Today"
        Me.Button12.Tag = "Back to this month"
        Me.Button12.UseVisualStyleBackColor = False
        'Monthlistbut
        Me.Monthlistbut.Name = "Monthlistbut"
        Me.Monthlistbut.Location = New System.Drawing.Point(4, 64)
        Me.Monthlistbut.Size = New System.Drawing.Size(46, 24)
        Me.Monthlistbut.Text = "Mon"
        Me.Monthlistbut.Tag = "List by month"
        Me.Monthlistbut.UseVisualStyleBackColor = True
        'yearlistbut
        Me.yearlistbut.Name = "yearlistbut"
        Me.yearlistbut.Location = New System.Drawing.Point(150, 64)
        Me.yearlistbut.Size = New System.Drawing.Size(46, 24)
        Me.yearlistbut.Text = "Year"
        Me.yearlistbut.Tag = "List by tax year"
        Me.yearlistbut.UseVisualStyleBackColor = True
        'YearFram
        Me.YearFram.Name = "YearFram"
        Me.YearFram.Location = New System.Drawing.Point(274, 112)
        Me.YearFram.Size = New System.Drawing.Size(200, 96)
        Me.YearFram.Tag = "Working tax year and quarters"
        'dnyearbut
        Me.dnyearbut.Name = "dnyearbut"
        Me.dnyearbut.Location = New System.Drawing.Point(10, 6)
        Me.dnyearbut.Size = New System.Drawing.Size(40, 24)
        Me.dnyearbut.Text = "<"
        Me.dnyearbut.Tag = "Previous tax year"
        Me.dnyearbut.UseVisualStyleBackColor = False
        'yearLabel
        Me.yearLabel.Name = "yearLabel"
        Me.yearLabel.Location = New System.Drawing.Point(52, 6)
        Me.yearLabel.Size = New System.Drawing.Size(96, 24)
        Me.yearLabel.Tag = "Working tax year"
        'upyearbut
        Me.upyearbut.Name = "upyearbut"
        Me.upyearbut.Location = New System.Drawing.Point(150, 6)
        Me.upyearbut.Size = New System.Drawing.Size(40, 24)
        Me.upyearbut.Text = ">"
        Me.upyearbut.Tag = "Next tax year"
        Me.upyearbut.UseVisualStyleBackColor = False
        'firstQck
        Me.firstQck.Name = "firstQck"
        Me.firstQck.Location = New System.Drawing.Point(6, 34)
        Me.firstQck.Size = New System.Drawing.Size(46, 22)
        Me.firstQck.Text = "Q1"
        Me.firstQck.Tag = "First quarter"
        Me.firstQck.UseVisualStyleBackColor = True
        'secondQck
        Me.secondQck.Name = "secondQck"
        Me.secondQck.Location = New System.Drawing.Point(53, 34)
        Me.secondQck.Size = New System.Drawing.Size(46, 22)
        Me.secondQck.Text = "Q2"
        Me.secondQck.Tag = "Second quarter"
        Me.secondQck.UseVisualStyleBackColor = True
        'thirdQck
        Me.thirdQck.Name = "thirdQck"
        Me.thirdQck.Location = New System.Drawing.Point(100, 34)
        Me.thirdQck.Size = New System.Drawing.Size(46, 22)
        Me.thirdQck.Text = "Q3"
        Me.thirdQck.Tag = "Third quarter"
        Me.thirdQck.UseVisualStyleBackColor = True
        'ForthQck
        Me.ForthQck.Name = "ForthQck"
        Me.ForthQck.Location = New System.Drawing.Point(147, 34)
        Me.ForthQck.Size = New System.Drawing.Size(46, 22)
        Me.ForthQck.Text = "Q4"
        Me.ForthQck.Tag = "Fourth quarter"
        Me.ForthQck.UseVisualStyleBackColor = True
        'monlistbut1
        Me.monlistbut1.Name = "monlistbut1"
        Me.monlistbut1.Location = New System.Drawing.Point(4, 64)
        Me.monlistbut1.Size = New System.Drawing.Size(46, 24)
        Me.monlistbut1.Text = "Mon"
        Me.monlistbut1.Tag = "List by month"
        Me.monlistbut1.UseVisualStyleBackColor = True
        'yearlistbut1
        Me.yearlistbut1.Name = "yearlistbut1"
        Me.yearlistbut1.Location = New System.Drawing.Point(150, 64)
        Me.yearlistbut1.Size = New System.Drawing.Size(46, 24)
        Me.yearlistbut1.Text = "Year"
        Me.yearlistbut1.Tag = "List by tax year"
        Me.yearlistbut1.UseVisualStyleBackColor = True
        'banklist
        Me.banklist.Name = "banklist"
        Me.banklist.Location = New System.Drawing.Point(29, 288)
        Me.banklist.Size = New System.Drawing.Size(200, 226)
        Me.banklist.Tag = "Pick a bank: Enter or right click locks it for reconciling"
        'addbut
        Me.addbut.Name = "addbut"
        Me.addbut.Location = New System.Drawing.Point(30, 20)
        Me.addbut.Size = New System.Drawing.Size(200, 30)
        Me.addbut.Text = "Add"
        Me.addbut.Tag = "Add a new transaction to the working month"
        Me.addbut.UseVisualStyleBackColor = False
        'allbut
        Me.allbut.Name = "allbut"
        Me.allbut.Location = New System.Drawing.Point(30, 56)
        Me.allbut.Size = New System.Drawing.Size(200, 30)
        Me.allbut.Text = "All"
        Me.allbut.Tag = "List all transactions of the month"
        Me.allbut.UseVisualStyleBackColor = False
        'expbut
        Me.expbut.Name = "expbut"
        Me.expbut.Location = New System.Drawing.Point(30, 92)
        Me.expbut.Size = New System.Drawing.Size(200, 30)
        Me.expbut.Text = "Expenses"
        Me.expbut.Tag = "List the expenses"
        Me.expbut.UseVisualStyleBackColor = False
        'incbut
        Me.incbut.Name = "incbut"
        Me.incbut.Location = New System.Drawing.Point(30, 128)
        Me.incbut.Size = New System.Drawing.Size(200, 30)
        Me.incbut.Text = "Income"
        Me.incbut.Tag = "List the income"
        Me.incbut.UseVisualStyleBackColor = False
        'MONTHFINDBUT
        Me.MONTHFINDBUT.Name = "MONTHFINDBUT"
        Me.MONTHFINDBUT.Location = New System.Drawing.Point(30, 164)
        Me.MONTHFINDBUT.Size = New System.Drawing.Size(200, 30)
        Me.MONTHFINDBUT.Text = "Find"
        Me.MONTHFINDBUT.Tag = "Find transactions"
        Me.MONTHFINDBUT.UseVisualStyleBackColor = False
        'catbut
        Me.catbut.Name = "catbut"
        Me.catbut.Location = New System.Drawing.Point(30, 200)
        Me.catbut.Size = New System.Drawing.Size(200, 30)
        Me.catbut.Text = "Category"
        Me.catbut.Tag = "List one category"
        Me.catbut.UseVisualStyleBackColor = False
        'onedayBut
        Me.onedayBut.Name = "onedayBut"
        Me.onedayBut.Location = New System.Drawing.Point(30, 236)
        Me.onedayBut.Size = New System.Drawing.Size(200, 30)
        Me.onedayBut.Text = "One Day"
        Me.onedayBut.Tag = "List one day of the month"
        Me.onedayBut.UseVisualStyleBackColor = False
        'PictureBox1
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Location = New System.Drawing.Point(30, 280)
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.Tag = "Add a new transaction"
        'menupanel
        Me.menupanel.Name = "menupanel"
        Me.menupanel.Location = New System.Drawing.Point(500, 120)
        Me.menupanel.Size = New System.Drawing.Size(210, 400)
        'creditorsbut
        Me.creditorsbut.Name = "creditorsbut"
        Me.creditorsbut.Location = New System.Drawing.Point(5, 5)
        Me.creditorsbut.Size = New System.Drawing.Size(200, 26)
        Me.creditorsbut.Text = "Creditors"
        Me.creditorsbut.Tag = "Start Creditors"
        Me.creditorsbut.UseVisualStyleBackColor = False
        'lettbut
        Me.lettbut.Name = "lettbut"
        Me.lettbut.Location = New System.Drawing.Point(5, 33)
        Me.lettbut.Size = New System.Drawing.Size(200, 26)
        Me.lettbut.Text = "Letters"
        Me.lettbut.Tag = "Start MemoMail letters"
        Me.lettbut.UseVisualStyleBackColor = False
        'invbut
        Me.invbut.Name = "invbut"
        Me.invbut.Location = New System.Drawing.Point(5, 61)
        Me.invbut.Size = New System.Drawing.Size(200, 26)
        Me.invbut.Text = "Invoices"
        Me.invbut.Tag = "Start Invoicing"
        Me.invbut.UseVisualStyleBackColor = False
        'pricebut
        Me.pricebut.Name = "pricebut"
        Me.pricebut.Location = New System.Drawing.Point(5, 89)
        Me.pricebut.Size = New System.Drawing.Size(200, 26)
        Me.pricebut.Text = "Stock"
        Me.pricebut.Tag = "Start the price book"
        Me.pricebut.UseVisualStyleBackColor = False
        'diraybut
        Me.diraybut.Name = "diraybut"
        Me.diraybut.Location = New System.Drawing.Point(5, 117)
        Me.diraybut.Size = New System.Drawing.Size(200, 26)
        Me.diraybut.Text = "Diary"
        Me.diraybut.Tag = "Start the Diary"
        Me.diraybut.UseVisualStyleBackColor = False
        'phonebut
        Me.phonebut.Name = "phonebut"
        Me.phonebut.Location = New System.Drawing.Point(5, 145)
        Me.phonebut.Size = New System.Drawing.Size(200, 26)
        Me.phonebut.Text = "Phone"
        Me.phonebut.Tag = "Start the phone book"
        Me.phonebut.UseVisualStyleBackColor = False
        'pointbut
        Me.pointbut.Name = "pointbut"
        Me.pointbut.Location = New System.Drawing.Point(5, 173)
        Me.pointbut.Size = New System.Drawing.Size(200, 26)
        Me.pointbut.Text = "Point of sale"
        Me.pointbut.Tag = "Start point of sale"
        Me.pointbut.UseVisualStyleBackColor = False
        'ordbut
        Me.ordbut.Name = "ordbut"
        Me.ordbut.Location = New System.Drawing.Point(5, 201)
        Me.ordbut.Size = New System.Drawing.Size(200, 26)
        Me.ordbut.Text = "Orders"
        Me.ordbut.Tag = "Start Orders"
        Me.ordbut.UseVisualStyleBackColor = False
        'wagesbut
        Me.wagesbut.Name = "wagesbut"
        Me.wagesbut.Location = New System.Drawing.Point(5, 229)
        Me.wagesbut.Size = New System.Drawing.Size(200, 26)
        Me.wagesbut.Text = "Wages"
        Me.wagesbut.Tag = "Start Wages"
        Me.wagesbut.UseVisualStyleBackColor = False
        'wageBut
        Me.wageBut.Name = "wageBut"
        Me.wageBut.Location = New System.Drawing.Point(5, 257)
        Me.wageBut.Size = New System.Drawing.Size(200, 26)
        Me.wageBut.Text = "Wage entry"
        Me.wageBut.Tag = "Start Wages on the entry screen"
        Me.wageBut.UseVisualStyleBackColor = False
        'menuBut
        Me.menuBut.Name = "menuBut"
        Me.menuBut.Location = New System.Drawing.Point(5, 285)
        Me.menuBut.Size = New System.Drawing.Size(200, 26)
        Me.menuBut.Text = "Menu"
        Me.menuBut.Tag = "Back to the main menu"
        Me.menuBut.UseVisualStyleBackColor = False
        'calcubut
        Me.calcubut.Name = "calcubut"
        Me.calcubut.Location = New System.Drawing.Point(5, 313)
        Me.calcubut.Size = New System.Drawing.Size(200, 26)
        Me.calcubut.Text = "Calculator"
        Me.calcubut.Tag = "Start the calculator"
        Me.calcubut.UseVisualStyleBackColor = False
        'Button9
        Me.Button9.Name = "Button9"
        Me.Button9.Location = New System.Drawing.Point(5, 341)
        Me.Button9.Size = New System.Drawing.Size(200, 26)
        Me.Button9.Text = "Remote help"
        Me.Button9.Tag = "Start remote support"
        Me.Button9.UseVisualStyleBackColor = False
        'yearendbut
        Me.yearendbut.Name = "yearendbut"
        Me.yearendbut.Location = New System.Drawing.Point(5, 369)
        Me.yearendbut.Size = New System.Drawing.Size(200, 26)
        Me.yearendbut.Text = "Year end"
        Me.yearendbut.Tag = "How to do the year end"
        Me.yearendbut.UseVisualStyleBackColor = False
        'bankallBut
        Me.bankallBut.Name = "bankallBut"
        Me.bankallBut.Location = New System.Drawing.Point(540, 10)
        Me.bankallBut.Size = New System.Drawing.Size(170, 26)
        Me.bankallBut.Text = "All"
        Me.bankallBut.Tag = "All entries of this bank"
        Me.bankallBut.UseVisualStyleBackColor = False
        'bankfindbut
        Me.bankfindbut.Name = "bankfindbut"
        Me.bankfindbut.Location = New System.Drawing.Point(540, 40)
        Me.bankfindbut.Size = New System.Drawing.Size(170, 26)
        Me.bankfindbut.Text = "Find"
        Me.bankfindbut.Tag = "Find in this bank"
        Me.bankfindbut.UseVisualStyleBackColor = False
        'allexpbkbut
        Me.allexpbkbut.Name = "allexpbkbut"
        Me.allexpbkbut.Location = New System.Drawing.Point(540, 70)
        Me.allexpbkbut.Size = New System.Drawing.Size(170, 26)
        Me.allexpbkbut.Text = "Expenses"
        Me.allexpbkbut.Tag = "Expenses of this bank"
        Me.allexpbkbut.UseVisualStyleBackColor = False
        'allincbkbut
        Me.allincbkbut.Name = "allincbkbut"
        Me.allincbkbut.Location = New System.Drawing.Point(540, 100)
        Me.allincbkbut.Size = New System.Drawing.Size(170, 26)
        Me.allincbkbut.Text = "Income"
        Me.allincbkbut.Tag = "Income of this bank"
        Me.allincbkbut.UseVisualStyleBackColor = False
        'allunrecbut
        Me.allunrecbut.Name = "allunrecbut"
        Me.allunrecbut.Location = New System.Drawing.Point(540, 130)
        Me.allunrecbut.Size = New System.Drawing.Size(170, 26)
        Me.allunrecbut.Text = "Unreconciled"
        Me.allunrecbut.Tag = "Unreconciled entries"
        Me.allunrecbut.UseVisualStyleBackColor = False
        'allrecbut
        Me.allrecbut.Name = "allrecbut"
        Me.allrecbut.Location = New System.Drawing.Point(540, 160)
        Me.allrecbut.Size = New System.Drawing.Size(170, 26)
        Me.allrecbut.Text = "Reconciled"
        Me.allrecbut.Tag = "Reconciled entries"
        Me.allrecbut.UseVisualStyleBackColor = False
        'allRecDateBut
        Me.allRecDateBut.Name = "allRecDateBut"
        Me.allRecDateBut.Location = New System.Drawing.Point(540, 190)
        Me.allRecDateBut.Size = New System.Drawing.Size(170, 26)
        Me.allRecDateBut.Text = "Up to statement"
        Me.allRecDateBut.Tag = "Reconciled up to the statement date"
        Me.allRecDateBut.UseVisualStyleBackColor = False
        'ListStatementBut
        Me.ListStatementBut.Name = "ListStatementBut"
        Me.ListStatementBut.Location = New System.Drawing.Point(540, 220)
        Me.ListStatementBut.Size = New System.Drawing.Size(170, 26)
        Me.ListStatementBut.Text = "Statement"
        Me.ListStatementBut.Tag = "Entries up to the statement date"
        Me.ListStatementBut.UseVisualStyleBackColor = False
        'exprecbut
        Me.exprecbut.Name = "exprecbut"
        Me.exprecbut.Location = New System.Drawing.Point(540, 250)
        Me.exprecbut.Size = New System.Drawing.Size(170, 26)
        Me.exprecbut.Text = "Exp. reconciled"
        Me.exprecbut.Tag = "Reconciled expenses"
        Me.exprecbut.UseVisualStyleBackColor = False
        'increcbut
        Me.increcbut.Name = "increcbut"
        Me.increcbut.Location = New System.Drawing.Point(540, 280)
        Me.increcbut.Size = New System.Drawing.Size(170, 26)
        Me.increcbut.Text = "Inc. reconciled"
        Me.increcbut.Tag = "Reconciled income"
        Me.increcbut.UseVisualStyleBackColor = False
        'expunrecbut
        Me.expunrecbut.Name = "expunrecbut"
        Me.expunrecbut.Location = New System.Drawing.Point(540, 310)
        Me.expunrecbut.Size = New System.Drawing.Size(170, 26)
        Me.expunrecbut.Text = "Exp. unreconciled"
        Me.expunrecbut.Tag = "Unreconciled expenses"
        Me.expunrecbut.UseVisualStyleBackColor = False
        'incunrecbut
        Me.incunrecbut.Name = "incunrecbut"
        Me.incunrecbut.Location = New System.Drawing.Point(540, 340)
        Me.incunrecbut.Size = New System.Drawing.Size(170, 26)
        Me.incunrecbut.Text = "Inc. unreconciled"
        Me.incunrecbut.Tag = "Unreconciled income"
        Me.incunrecbut.UseVisualStyleBackColor = False
        'depbut
        Me.depbut.Name = "depbut"
        Me.depbut.Location = New System.Drawing.Point(280, 220)
        Me.depbut.Size = New System.Drawing.Size(170, 28)
        Me.depbut.Text = "Deposit slips"
        Me.depbut.Tag = "Make a deposit slip"
        Me.depbut.UseVisualStyleBackColor = False
        'importBut
        Me.importBut.Name = "importBut"
        Me.importBut.Location = New System.Drawing.Point(280, 252)
        Me.importBut.Size = New System.Drawing.Size(170, 28)
        Me.importBut.Text = "Import statement"
        Me.importBut.Tag = "Import a bank statement (.qif) and match it"
        Me.importBut.UseVisualStyleBackColor = False
        'lockbut
        Me.lockbut.Name = "lockbut"
        Me.lockbut.Location = New System.Drawing.Point(280, 284)
        Me.lockbut.Size = New System.Drawing.Size(170, 28)
        Me.lockbut.Text = "Lock bank"
        Me.lockbut.Tag = "Lock this bank for reconciling"
        Me.lockbut.UseVisualStyleBackColor = False
        'startbalbut
        Me.startbalbut.Name = "startbalbut"
        Me.startbalbut.Location = New System.Drawing.Point(280, 316)
        Me.startbalbut.Size = New System.Drawing.Size(170, 28)
        Me.startbalbut.Text = "Opening balance"
        Me.startbalbut.Tag = "Set the opening balance of this bank"
        Me.startbalbut.UseVisualStyleBackColor = False
        'Label59
        Me.Label59.Name = "Label59"
        Me.Label59.Location = New System.Drawing.Point(280, 360)
        Me.Label59.Size = New System.Drawing.Size(170, 18)
        Me.Label59.Text = "Statement date"
        'StatementDateBox
        Me.StatementDateBox.Name = "StatementDateBox"
        Me.StatementDateBox.Location = New System.Drawing.Point(280, 380)
        Me.StatementDateBox.Size = New System.Drawing.Size(100, 22)
        Me.StatementDateBox.Tag = "Statement date of this bank"
        'reconDatebox
        Me.reconDatebox.Name = "reconDatebox"
        Me.reconDatebox.Location = New System.Drawing.Point(380, 380)
        Me.reconDatebox.Size = New System.Drawing.Size(20, 22)
        Me.reconDatebox.Tag = "Pick the statement date"
        Me.reconDatebox.CalendarFont = New System.Drawing.Font("Arial", 8.25!)
        'Picturebank
        Me.Picturebank.Name = "Picturebank"
        Me.Picturebank.Location = New System.Drawing.Point(280, 420)
        Me.Picturebank.Size = New System.Drawing.Size(48, 48)
        'categorybut
        Me.categorybut.Name = "categorybut"
        Me.categorybut.Location = New System.Drawing.Point(30, 230)
        Me.categorybut.Size = New System.Drawing.Size(160, 26)
        Me.categorybut.Text = "Categories"
        Me.categorybut.Tag = "Totals by category"
        Me.categorybut.UseVisualStyleBackColor = False
        'spreadbut
        Me.spreadbut.Name = "spreadbut"
        Me.spreadbut.Location = New System.Drawing.Point(30, 260)
        Me.spreadbut.Size = New System.Drawing.Size(160, 26)
        Me.spreadbut.Text = "Spread"
        Me.spreadbut.Tag = "Spread sheet of the year"
        Me.spreadbut.UseVisualStyleBackColor = False
        'credlistBut
        Me.credlistBut.Name = "credlistBut"
        Me.credlistBut.Location = New System.Drawing.Point(30, 290)
        Me.credlistBut.Size = New System.Drawing.Size(160, 26)
        Me.credlistBut.Text = "Creditors"
        Me.credlistBut.Tag = "Creditors list"
        Me.credlistBut.UseVisualStyleBackColor = False
        'Deblistbut
        Me.Deblistbut.Name = "Deblistbut"
        Me.Deblistbut.Location = New System.Drawing.Point(30, 320)
        Me.Deblistbut.Size = New System.Drawing.Size(160, 26)
        Me.Deblistbut.Text = "Debtors"
        Me.Deblistbut.Tag = "Debtors list"
        Me.Deblistbut.UseVisualStyleBackColor = False
        'ProfLossbut
        Me.ProfLossbut.Name = "ProfLossbut"
        Me.ProfLossbut.Location = New System.Drawing.Point(30, 350)
        Me.ProfLossbut.Size = New System.Drawing.Size(160, 26)
        Me.ProfLossbut.Text = "Profit && Loss"
        Me.ProfLossbut.Tag = "Profit and loss"
        Me.ProfLossbut.UseVisualStyleBackColor = False
        'BalanceBut
        Me.BalanceBut.Name = "BalanceBut"
        Me.BalanceBut.Location = New System.Drawing.Point(30, 380)
        Me.BalanceBut.Size = New System.Drawing.Size(160, 26)
        Me.BalanceBut.Text = "Balance sheet"
        Me.BalanceBut.Tag = "Balance sheet"
        Me.BalanceBut.UseVisualStyleBackColor = False
        'cashflowbut
        Me.cashflowbut.Name = "cashflowbut"
        Me.cashflowbut.Location = New System.Drawing.Point(30, 410)
        Me.cashflowbut.Size = New System.Drawing.Size(160, 26)
        Me.cashflowbut.Text = "Cash flow"
        Me.cashflowbut.Tag = "Cash flow"
        Me.cashflowbut.UseVisualStyleBackColor = False
        'basGSTBut
        Me.basGSTBut.Name = "basGSTBut"
        Me.basGSTBut.Location = New System.Drawing.Point(30, 440)
        Me.basGSTBut.Size = New System.Drawing.Size(160, 26)
        Me.basGSTBut.Text = "BAS / GST"
        Me.basGSTBut.Tag = "Business activity statement"
        Me.basGSTBut.UseVisualStyleBackColor = False
        'gcodebut
        Me.gcodebut.Name = "gcodebut"
        Me.gcodebut.Location = New System.Drawing.Point(30, 470)
        Me.gcodebut.Size = New System.Drawing.Size(160, 26)
        Me.gcodebut.Text = "G code"
        Me.gcodebut.Tag = "Totals of one BAS code"
        Me.gcodebut.UseVisualStyleBackColor = False
        'totalsbut
        Me.totalsbut.Name = "totalsbut"
        Me.totalsbut.Location = New System.Drawing.Point(30, 500)
        Me.totalsbut.Size = New System.Drawing.Size(160, 26)
        Me.totalsbut.Text = "Totals"
        Me.totalsbut.Tag = "Bank totals"
        Me.totalsbut.UseVisualStyleBackColor = False
        'graphInExBut
        Me.graphInExBut.Name = "graphInExBut"
        Me.graphInExBut.Location = New System.Drawing.Point(540, 10)
        Me.graphInExBut.Size = New System.Drawing.Size(170, 26)
        Me.graphInExBut.Text = "Graph in/ex"
        Me.graphInExBut.Tag = "Graph income and expenses"
        Me.graphInExBut.UseVisualStyleBackColor = False
        'GraphTotBut
        Me.GraphTotBut.Name = "GraphTotBut"
        Me.GraphTotBut.Location = New System.Drawing.Point(540, 40)
        Me.GraphTotBut.Size = New System.Drawing.Size(170, 26)
        Me.GraphTotBut.Text = "Graph totals"
        Me.GraphTotBut.Tag = "Graph the totals"
        Me.GraphTotBut.UseVisualStyleBackColor = False
        'YYInGraphBut
        Me.YYInGraphBut.Name = "YYInGraphBut"
        Me.YYInGraphBut.Location = New System.Drawing.Point(540, 70)
        Me.YYInGraphBut.Size = New System.Drawing.Size(170, 26)
        Me.YYInGraphBut.Text = "Year/year income"
        Me.YYInGraphBut.Tag = "Income year by year"
        Me.YYInGraphBut.UseVisualStyleBackColor = False
        'YYExGraphBut
        Me.YYExGraphBut.Name = "YYExGraphBut"
        Me.YYExGraphBut.Location = New System.Drawing.Point(540, 100)
        Me.YYExGraphBut.Size = New System.Drawing.Size(170, 26)
        Me.YYExGraphBut.Text = "Year/year expenses"
        Me.YYExGraphBut.Tag = "Expenses year by year"
        Me.YYExGraphBut.UseVisualStyleBackColor = False
        'YYTotGraphBut
        Me.YYTotGraphBut.Name = "YYTotGraphBut"
        Me.YYTotGraphBut.Location = New System.Drawing.Point(540, 130)
        Me.YYTotGraphBut.Size = New System.Drawing.Size(170, 26)
        Me.YYTotGraphBut.Text = "Year/year totals"
        Me.YYTotGraphBut.Tag = "Totals year by year"
        Me.YYTotGraphBut.UseVisualStyleBackColor = False
        'graphcatBut
        Me.graphcatBut.Name = "graphcatBut"
        Me.graphcatBut.Location = New System.Drawing.Point(540, 160)
        Me.graphcatBut.Size = New System.Drawing.Size(170, 26)
        Me.graphcatBut.Text = "Graph category"
        Me.graphcatBut.Tag = "Graph one category"
        Me.graphcatBut.UseVisualStyleBackColor = False
        'genLedgerBut
        Me.genLedgerBut.Name = "genLedgerBut"
        Me.genLedgerBut.Location = New System.Drawing.Point(540, 190)
        Me.genLedgerBut.Size = New System.Drawing.Size(170, 26)
        Me.genLedgerBut.Text = "General ledger"
        Me.genLedgerBut.Tag = "Print the general ledger"
        Me.genLedgerBut.UseVisualStyleBackColor = False
        'IncLedgerBut
        Me.IncLedgerBut.Name = "IncLedgerBut"
        Me.IncLedgerBut.Location = New System.Drawing.Point(540, 220)
        Me.IncLedgerBut.Size = New System.Drawing.Size(170, 26)
        Me.IncLedgerBut.Text = "Income ledger"
        Me.IncLedgerBut.Tag = "Print the income ledger"
        Me.IncLedgerBut.UseVisualStyleBackColor = False
        'ExpLedgerBut
        Me.ExpLedgerBut.Name = "ExpLedgerBut"
        Me.ExpLedgerBut.Location = New System.Drawing.Point(540, 250)
        Me.ExpLedgerBut.Size = New System.Drawing.Size(170, 26)
        Me.ExpLedgerBut.Text = "Expense ledger"
        Me.ExpLedgerBut.Tag = "Print the expense ledger"
        Me.ExpLedgerBut.UseVisualStyleBackColor = False
        'Label58
        Me.Label58.Name = "Label58"
        Me.Label58.Location = New System.Drawing.Point(540, 300)
        Me.Label58.Size = New System.Drawing.Size(170, 18)
        Me.Label58.Text = "Stock value"
        'stocktotBox
        Me.stocktotBox.Name = "stocktotBox"
        Me.stocktotBox.Location = New System.Drawing.Point(540, 320)
        Me.stocktotBox.Size = New System.Drawing.Size(170, 22)
        Me.stocktotBox.Tag = "Value of stock at the end of the tax year"
        'setstockbut
        Me.setstockbut.Name = "setstockbut"
        Me.setstockbut.Location = New System.Drawing.Point(540, 346)
        Me.setstockbut.Size = New System.Drawing.Size(84, 26)
        Me.setstockbut.Text = "Count"
        Me.setstockbut.Tag = "Add up the price books"
        Me.setstockbut.UseVisualStyleBackColor = False
        'savestockbut
        Me.savestockbut.Name = "savestockbut"
        Me.savestockbut.Location = New System.Drawing.Point(626, 346)
        Me.savestockbut.Size = New System.Drawing.Size(84, 26)
        Me.savestockbut.Text = "Save"
        Me.savestockbut.Tag = "Save the stock value"
        Me.savestockbut.UseVisualStyleBackColor = False
        'noStockCk
        Me.noStockCk.Name = "noStockCk"
        Me.noStockCk.Location = New System.Drawing.Point(540, 376)
        Me.noStockCk.Size = New System.Drawing.Size(170, 22)
        Me.noStockCk.Text = "No stock"
        Me.noStockCk.Tag = "No stock in the reports"
        Me.noStockCk.UseVisualStyleBackColor = True
        'baspanel
        Me.baspanel.Name = "baspanel"
        Me.baspanel.Location = New System.Drawing.Point(225, 60)
        Me.baspanel.Size = New System.Drawing.Size(300, 300)
        Me.baspanel.Tag = "Business activity statement setup"
        'Label39
        Me.Label39.Name = "Label39"
        Me.Label39.Location = New System.Drawing.Point(10, 10)
        Me.Label39.Size = New System.Drawing.Size(120, 22)
        Me.Label39.Text = "G1 total sales"
        'F1Box
        Me.F1Box.Name = "F1Box"
        Me.F1Box.Location = New System.Drawing.Point(140, 10)
        Me.F1Box.Size = New System.Drawing.Size(150, 22)
        Me.F1Box.Tag = "Fuel tax credit amount (F1)"
        'Label40
        Me.Label40.Name = "Label40"
        Me.Label40.Location = New System.Drawing.Point(10, 38)
        Me.Label40.Size = New System.Drawing.Size(120, 22)
        Me.Label40.Text = "T2 rate"
        'T2Box
        Me.T2Box.Name = "T2Box"
        Me.T2Box.Location = New System.Drawing.Point(140, 38)
        Me.T2Box.Size = New System.Drawing.Size(150, 22)
        Me.T2Box.Tag = "Instalment rate (T2)"
        'Label41
        Me.Label41.Name = "Label41"
        Me.Label41.Location = New System.Drawing.Point(10, 66)
        Me.Label41.Size = New System.Drawing.Size(120, 22)
        Me.Label41.Text = "T7 amount"
        't7Box
        Me.t7Box.Name = "t7Box"
        Me.t7Box.Location = New System.Drawing.Point(140, 66)
        Me.t7Box.Size = New System.Drawing.Size(150, 22)
        Me.t7Box.Tag = "Instalment amount (T7)"
        'Label44
        Me.Label44.Name = "Label44"
        Me.Label44.Location = New System.Drawing.Point(10, 94)
        Me.Label44.Size = New System.Drawing.Size(120, 22)
        Me.Label44.Text = "G21"
        'G21Box
        Me.G21Box.Name = "G21Box"
        Me.G21Box.Location = New System.Drawing.Point(140, 94)
        Me.G21Box.Size = New System.Drawing.Size(150, 22)
        Me.G21Box.Tag = "G21 amount"
        'FBTck
        Me.FBTck.Name = "FBTck"
        Me.FBTck.Location = New System.Drawing.Point(10, 124)
        Me.FBTck.Size = New System.Drawing.Size(280, 20)
        Me.FBTck.Text = "Fringe benefits tax"
        Me.FBTck.Tag = "FBT"
        Me.FBTck.UseVisualStyleBackColor = True
        'wageck
        Me.wageck.Name = "wageck"
        Me.wageck.Location = New System.Drawing.Point(10, 146)
        Me.wageck.Size = New System.Drawing.Size(280, 20)
        Me.wageck.Text = "Wages"
        Me.wageck.Tag = "Include wages (W1, W2)"
        Me.wageck.UseVisualStyleBackColor = True
        'gstck
        Me.gstck.Name = "gstck"
        Me.gstck.Location = New System.Drawing.Point(10, 168)
        Me.gstck.Size = New System.Drawing.Size(280, 20)
        Me.gstck.Text = "GST"
        Me.gstck.Tag = "Include GST"
        Me.gstck.UseVisualStyleBackColor = True
        'taxinck
        Me.taxinck.Name = "taxinck"
        Me.taxinck.Location = New System.Drawing.Point(10, 190)
        Me.taxinck.Size = New System.Drawing.Size(280, 20)
        Me.taxinck.Text = "Income tax instalment"
        Me.taxinck.Tag = "PAYG instalment"
        Me.taxinck.UseVisualStyleBackColor = True
        'accCk
        Me.accCk.Name = "accCk"
        Me.accCk.Location = New System.Drawing.Point(10, 212)
        Me.accCk.Size = New System.Drawing.Size(280, 20)
        Me.accCk.Text = "Accrual"
        Me.accCk.Tag = "Accrual basis"
        Me.accCk.UseVisualStyleBackColor = True
        'AskMonWageCk
        Me.AskMonWageCk.Name = "AskMonWageCk"
        Me.AskMonWageCk.Location = New System.Drawing.Point(10, 234)
        Me.AskMonWageCk.Size = New System.Drawing.Size(280, 20)
        Me.AskMonWageCk.Text = "Ask wages each month"
        Me.AskMonWageCk.Tag = "Ask for wages"
        Me.AskMonWageCk.UseVisualStyleBackColor = True
        'okbasbut
        Me.okbasbut.Name = "okbasbut"
        Me.okbasbut.Location = New System.Drawing.Point(10, 260)
        Me.okbasbut.Size = New System.Drawing.Size(130, 28)
        Me.okbasbut.Text = "OK"
        Me.okbasbut.Tag = "Make the BAS report"
        Me.okbasbut.UseVisualStyleBackColor = False
        'basexitbut
        Me.basexitbut.Name = "basexitbut"
        Me.basexitbut.Location = New System.Drawing.Point(160, 260)
        Me.basexitbut.Size = New System.Drawing.Size(130, 28)
        Me.basexitbut.Text = "Exit"
        Me.basexitbut.Tag = "Close"
        Me.basexitbut.UseVisualStyleBackColor = False
        'Label2
        Me.Label2.Name = "Label2"
        Me.Label2.Location = New System.Drawing.Point(280, 10)
        Me.Label2.Size = New System.Drawing.Size(105, 22)
        Me.Label2.Text = "Bank name"
        'banknambox
        Me.banknambox.Name = "banknambox"
        Me.banknambox.Location = New System.Drawing.Point(390, 10)
        Me.banknambox.Size = New System.Drawing.Size(150, 22)
        Me.banknambox.Tag = "Bank name"
        'Label12
        Me.Label12.Name = "Label12"
        Me.Label12.Location = New System.Drawing.Point(280, 36)
        Me.Label12.Size = New System.Drawing.Size(105, 22)
        Me.Label12.Text = "Account number"
        'accnumbox
        Me.accnumbox.Name = "accnumbox"
        Me.accnumbox.Location = New System.Drawing.Point(390, 36)
        Me.accnumbox.Size = New System.Drawing.Size(150, 22)
        Me.accnumbox.Tag = "Account number"
        'Label13
        Me.Label13.Name = "Label13"
        Me.Label13.Location = New System.Drawing.Point(280, 62)
        Me.Label13.Size = New System.Drawing.Size(105, 22)
        Me.Label13.Text = "BSB"
        'BSBBox
        Me.BSBBox.Name = "BSBBox"
        Me.BSBBox.Location = New System.Drawing.Point(390, 62)
        Me.BSBBox.Size = New System.Drawing.Size(150, 22)
        Me.BSBBox.Tag = "BSB of the account"
        'Label14
        Me.Label14.Name = "Label14"
        Me.Label14.Location = New System.Drawing.Point(280, 88)
        Me.Label14.Size = New System.Drawing.Size(105, 22)
        Me.Label14.Text = "Card name"
        'cardnamebox
        Me.cardnamebox.Name = "cardnamebox"
        Me.cardnamebox.Location = New System.Drawing.Point(390, 88)
        Me.cardnamebox.Size = New System.Drawing.Size(150, 22)
        Me.cardnamebox.Tag = "Name on the card"
        'Label49
        Me.Label49.Name = "Label49"
        Me.Label49.Location = New System.Drawing.Point(280, 114)
        Me.Label49.Size = New System.Drawing.Size(105, 22)
        Me.Label49.Text = "Card expiry"
        'expirybox
        Me.expirybox.Name = "expirybox"
        Me.expirybox.Location = New System.Drawing.Point(390, 114)
        Me.expirybox.Size = New System.Drawing.Size(150, 22)
        Me.expirybox.Tag = "Card expiry"
        'Label50
        Me.Label50.Name = "Label50"
        Me.Label50.Location = New System.Drawing.Point(280, 140)
        Me.Label50.Size = New System.Drawing.Size(105, 22)
        Me.Label50.Text = "User number"
        'userNoBox
        Me.userNoBox.Name = "userNoBox"
        Me.userNoBox.Location = New System.Drawing.Point(390, 140)
        Me.userNoBox.Size = New System.Drawing.Size(150, 22)
        Me.userNoBox.Tag = "User number for bank files"
        'Label52
        Me.Label52.Name = "Label52"
        Me.Label52.Location = New System.Drawing.Point(280, 166)
        Me.Label52.Size = New System.Drawing.Size(105, 22)
        Me.Label52.Text = "Bank code"
        'bankcodeBox
        Me.bankcodeBox.Name = "bankcodeBox"
        Me.bankcodeBox.Location = New System.Drawing.Point(390, 166)
        Me.bankcodeBox.Size = New System.Drawing.Size(150, 22)
        Me.bankcodeBox.Tag = "Bank code for bank files"
        'chbankbut
        Me.chbankbut.Name = "chbankbut"
        Me.chbankbut.Location = New System.Drawing.Point(390, 196)
        Me.chbankbut.Size = New System.Drawing.Size(150, 26)
        Me.chbankbut.Text = "Save bank"
        Me.chbankbut.Tag = "Save the bank details"
        Me.chbankbut.UseVisualStyleBackColor = False
        'Label15
        Me.Label15.Name = "Label15"
        Me.Label15.Location = New System.Drawing.Point(280, 240)
        Me.Label15.Size = New System.Drawing.Size(105, 22)
        Me.Label15.Text = "Tax rate %"
        'taxbox
        Me.taxbox.Name = "taxbox"
        Me.taxbox.Location = New System.Drawing.Point(390, 240)
        Me.taxbox.Size = New System.Drawing.Size(150, 22)
        Me.taxbox.Tag = "GST rate in percent"
        'Label53
        Me.Label53.Name = "Label53"
        Me.Label53.Location = New System.Drawing.Point(280, 266)
        Me.Label53.Size = New System.Drawing.Size(105, 22)
        Me.Label53.Text = "Accrual"
        'Accrualck
        Me.Accrualck.Name = "Accrualck"
        Me.Accrualck.Location = New System.Drawing.Point(390, 266)
        Me.Accrualck.Size = New System.Drawing.Size(150, 22)
        Me.Accrualck.Text = "Accrual GST"
        Me.Accrualck.Tag = "GST on accrual"
        Me.Accrualck.UseVisualStyleBackColor = True
        'Label54
        Me.Label54.Name = "Label54"
        Me.Label54.Location = New System.Drawing.Point(280, 292)
        Me.Label54.Size = New System.Drawing.Size(105, 22)
        Me.Label54.Text = "Tax year starts"
        'monthUpDown
        Me.monthUpDown.Name = "monthUpDown"
        Me.monthUpDown.Location = New System.Drawing.Point(390, 292)
        Me.monthUpDown.Size = New System.Drawing.Size(150, 22)
        Me.monthUpDown.Tag = "First month of the tax year"
        'Label42
        Me.Label42.Name = "Label42"
        Me.Label42.Location = New System.Drawing.Point(280, 318)
        Me.Label42.Size = New System.Drawing.Size(105, 22)
        Me.Label42.Text = "Top offset"
        'TalineBox
        Me.TalineBox.Name = "TalineBox"
        Me.TalineBox.Location = New System.Drawing.Point(390, 318)
        Me.TalineBox.Size = New System.Drawing.Size(150, 22)
        Me.TalineBox.Tag = "Print offset from the top"
        'Label43
        Me.Label43.Name = "Label43"
        Me.Label43.Location = New System.Drawing.Point(280, 344)
        Me.Label43.Size = New System.Drawing.Size(105, 22)
        Me.Label43.Text = "Left offset"
        'LalineBox
        Me.LalineBox.Name = "LalineBox"
        Me.LalineBox.Location = New System.Drawing.Point(390, 344)
        Me.LalineBox.Size = New System.Drawing.Size(150, 22)
        Me.LalineBox.Tag = "Print offset from the left"
        'Label55
        Me.Label55.Name = "Label55"
        Me.Label55.Location = New System.Drawing.Point(280, 370)
        Me.Label55.Size = New System.Drawing.Size(105, 22)
        Me.Label55.Text = "Invoice books"
        'prefixBox
        Me.prefixBox.Name = "prefixBox"
        Me.prefixBox.Location = New System.Drawing.Point(390, 370)
        Me.prefixBox.Size = New System.Drawing.Size(150, 22)
        Me.prefixBox.Tag = "Invoice book prefixes, e.g. A B"
        'savetaxbut
        Me.savetaxbut.Name = "savetaxbut"
        Me.savetaxbut.Location = New System.Drawing.Point(545, 240)
        Me.savetaxbut.Size = New System.Drawing.Size(70, 22)
        Me.savetaxbut.Text = "Save"
        Me.savetaxbut.Tag = "Save tax rate and accrual"
        Me.savetaxbut.UseVisualStyleBackColor = False
        'savestartbut
        Me.savestartbut.Name = "savestartbut"
        Me.savestartbut.Location = New System.Drawing.Point(545, 292)
        Me.savestartbut.Size = New System.Drawing.Size(70, 22)
        Me.savestartbut.Text = "Save"
        Me.savestartbut.Tag = "Save the tax year start"
        Me.savestartbut.UseVisualStyleBackColor = False
        'savealinebut
        Me.savealinebut.Name = "savealinebut"
        Me.savealinebut.Location = New System.Drawing.Point(545, 318)
        Me.savealinebut.Size = New System.Drawing.Size(70, 22)
        Me.savealinebut.Text = "Save"
        Me.savealinebut.Tag = "Save the print offsets"
        Me.savealinebut.UseVisualStyleBackColor = False
        'saveprefixbut
        Me.saveprefixbut.Name = "saveprefixbut"
        Me.saveprefixbut.Location = New System.Drawing.Point(545, 370)
        Me.saveprefixbut.Size = New System.Drawing.Size(70, 22)
        Me.saveprefixbut.Text = "Save"
        Me.saveprefixbut.Tag = "Save the invoice book prefixes"
        Me.saveprefixbut.UseVisualStyleBackColor = False
        'catchbut
        Me.catchbut.Name = "catchbut"
        Me.catchbut.Location = New System.Drawing.Point(280, 410)
        Me.catchbut.Size = New System.Drawing.Size(200, 28)
        Me.catchbut.Text = "Categories"
        Me.catchbut.Tag = "Change category names and BAS codes"
        Me.catchbut.UseVisualStyleBackColor = False
        'PictureBox2
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Location = New System.Drawing.Point(620, 10)
        Me.PictureBox2.Size = New System.Drawing.Size(64, 64)
        'Button1
        Me.Button1.Name = "Button1"
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Size = New System.Drawing.Size(0, 0)
        Me.Button1.Visible = False
        Me.Button1.UseVisualStyleBackColor = False
        'Button10
        Me.Button10.Name = "Button10"
        Me.Button10.Location = New System.Drawing.Point(0, 0)
        Me.Button10.Size = New System.Drawing.Size(0, 0)
        Me.Button10.Visible = False
        Me.Button10.UseVisualStyleBackColor = False
        'Button11
        Me.Button11.Name = "Button11"
        Me.Button11.Location = New System.Drawing.Point(0, 0)
        Me.Button11.Size = New System.Drawing.Size(0, 0)
        Me.Button11.Visible = False
        Me.Button11.UseVisualStyleBackColor = False
        'Button16
        Me.Button16.Name = "Button16"
        Me.Button16.Location = New System.Drawing.Point(0, 0)
        Me.Button16.Size = New System.Drawing.Size(0, 0)
        Me.Button16.Visible = False
        Me.Button16.UseVisualStyleBackColor = False
        'Button17
        Me.Button17.Name = "Button17"
        Me.Button17.Location = New System.Drawing.Point(0, 0)
        Me.Button17.Size = New System.Drawing.Size(0, 0)
        Me.Button17.Visible = False
        Me.Button17.UseVisualStyleBackColor = False
        'Button18
        Me.Button18.Name = "Button18"
        Me.Button18.Location = New System.Drawing.Point(0, 0)
        Me.Button18.Size = New System.Drawing.Size(0, 0)
        Me.Button18.Visible = False
        Me.Button18.UseVisualStyleBackColor = False
        'Button2
        Me.Button2.Name = "Button2"
        Me.Button2.Location = New System.Drawing.Point(0, 0)
        Me.Button2.Size = New System.Drawing.Size(0, 0)
        Me.Button2.Visible = False
        Me.Button2.UseVisualStyleBackColor = False
        'Button3
        Me.Button3.Name = "Button3"
        Me.Button3.Location = New System.Drawing.Point(0, 0)
        Me.Button3.Size = New System.Drawing.Size(0, 0)
        Me.Button3.Visible = False
        Me.Button3.UseVisualStyleBackColor = False
        'Button4
        Me.Button4.Name = "Button4"
        Me.Button4.Location = New System.Drawing.Point(0, 0)
        Me.Button4.Size = New System.Drawing.Size(0, 0)
        Me.Button4.Visible = False
        Me.Button4.UseVisualStyleBackColor = False
        'Button5
        Me.Button5.Name = "Button5"
        Me.Button5.Location = New System.Drawing.Point(0, 0)
        Me.Button5.Size = New System.Drawing.Size(0, 0)
        Me.Button5.Visible = False
        Me.Button5.UseVisualStyleBackColor = False
        'Button6
        Me.Button6.Name = "Button6"
        Me.Button6.Location = New System.Drawing.Point(0, 0)
        Me.Button6.Size = New System.Drawing.Size(0, 0)
        Me.Button6.Visible = False
        Me.Button6.UseVisualStyleBackColor = False
        'Button7
        Me.Button7.Name = "Button7"
        Me.Button7.Location = New System.Drawing.Point(0, 0)
        Me.Button7.Size = New System.Drawing.Size(0, 0)
        Me.Button7.Visible = False
        Me.Button7.UseVisualStyleBackColor = False
        'Button8
        Me.Button8.Name = "Button8"
        Me.Button8.Location = New System.Drawing.Point(0, 0)
        Me.Button8.Size = New System.Drawing.Size(0, 0)
        Me.Button8.Visible = False
        Me.Button8.UseVisualStyleBackColor = False
        'Label1
        Me.Label1.Name = "Label1"
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Size = New System.Drawing.Size(0, 0)
        Me.Label1.Visible = False
        'Label16
        Me.Label16.Name = "Label16"
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Size = New System.Drawing.Size(0, 0)
        Me.Label16.Visible = False
        'Label19
        Me.Label19.Name = "Label19"
        Me.Label19.Location = New System.Drawing.Point(0, 0)
        Me.Label19.Size = New System.Drawing.Size(0, 0)
        Me.Label19.Visible = False
        'Label20
        Me.Label20.Name = "Label20"
        Me.Label20.Location = New System.Drawing.Point(0, 0)
        Me.Label20.Size = New System.Drawing.Size(0, 0)
        Me.Label20.Visible = False
        'Label21
        Me.Label21.Name = "Label21"
        Me.Label21.Location = New System.Drawing.Point(0, 0)
        Me.Label21.Size = New System.Drawing.Size(0, 0)
        Me.Label21.Visible = False
        'Label22
        Me.Label22.Name = "Label22"
        Me.Label22.Location = New System.Drawing.Point(0, 0)
        Me.Label22.Size = New System.Drawing.Size(0, 0)
        Me.Label22.Visible = False
        'Label23
        Me.Label23.Name = "Label23"
        Me.Label23.Location = New System.Drawing.Point(0, 0)
        Me.Label23.Size = New System.Drawing.Size(0, 0)
        Me.Label23.Visible = False
        'Label24
        Me.Label24.Name = "Label24"
        Me.Label24.Location = New System.Drawing.Point(0, 0)
        Me.Label24.Size = New System.Drawing.Size(0, 0)
        Me.Label24.Visible = False
        'Label25
        Me.Label25.Name = "Label25"
        Me.Label25.Location = New System.Drawing.Point(0, 0)
        Me.Label25.Size = New System.Drawing.Size(0, 0)
        Me.Label25.Visible = False
        'Label26
        Me.Label26.Name = "Label26"
        Me.Label26.Location = New System.Drawing.Point(0, 0)
        Me.Label26.Size = New System.Drawing.Size(0, 0)
        Me.Label26.Visible = False
        'Label27
        Me.Label27.Name = "Label27"
        Me.Label27.Location = New System.Drawing.Point(0, 0)
        Me.Label27.Size = New System.Drawing.Size(0, 0)
        Me.Label27.Visible = False
        'Label28
        Me.Label28.Name = "Label28"
        Me.Label28.Location = New System.Drawing.Point(0, 0)
        Me.Label28.Size = New System.Drawing.Size(0, 0)
        Me.Label28.Visible = False
        'Label29
        Me.Label29.Name = "Label29"
        Me.Label29.Location = New System.Drawing.Point(0, 0)
        Me.Label29.Size = New System.Drawing.Size(0, 0)
        Me.Label29.Visible = False
        'Label30
        Me.Label30.Name = "Label30"
        Me.Label30.Location = New System.Drawing.Point(0, 0)
        Me.Label30.Size = New System.Drawing.Size(0, 0)
        Me.Label30.Visible = False
        'Label31
        Me.Label31.Name = "Label31"
        Me.Label31.Location = New System.Drawing.Point(0, 0)
        Me.Label31.Size = New System.Drawing.Size(0, 0)
        Me.Label31.Visible = False
        'Label32
        Me.Label32.Name = "Label32"
        Me.Label32.Location = New System.Drawing.Point(0, 0)
        Me.Label32.Size = New System.Drawing.Size(0, 0)
        Me.Label32.Visible = False
        'Label33
        Me.Label33.Name = "Label33"
        Me.Label33.Location = New System.Drawing.Point(0, 0)
        Me.Label33.Size = New System.Drawing.Size(0, 0)
        Me.Label33.Visible = False
        'Label34
        Me.Label34.Name = "Label34"
        Me.Label34.Location = New System.Drawing.Point(0, 0)
        Me.Label34.Size = New System.Drawing.Size(0, 0)
        Me.Label34.Visible = False
        'Label35
        Me.Label35.Name = "Label35"
        Me.Label35.Location = New System.Drawing.Point(0, 0)
        Me.Label35.Size = New System.Drawing.Size(0, 0)
        Me.Label35.Visible = False
        'Label36
        Me.Label36.Name = "Label36"
        Me.Label36.Location = New System.Drawing.Point(0, 0)
        Me.Label36.Size = New System.Drawing.Size(0, 0)
        Me.Label36.Visible = False
        'Label37
        Me.Label37.Name = "Label37"
        Me.Label37.Location = New System.Drawing.Point(0, 0)
        Me.Label37.Size = New System.Drawing.Size(0, 0)
        Me.Label37.Visible = False
        'Label38
        Me.Label38.Name = "Label38"
        Me.Label38.Location = New System.Drawing.Point(0, 0)
        Me.Label38.Size = New System.Drawing.Size(0, 0)
        Me.Label38.Visible = False
        'Label4
        Me.Label4.Name = "Label4"
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Size = New System.Drawing.Size(0, 0)
        Me.Label4.Visible = False
        'Label45
        Me.Label45.Name = "Label45"
        Me.Label45.Location = New System.Drawing.Point(0, 0)
        Me.Label45.Size = New System.Drawing.Size(0, 0)
        Me.Label45.Visible = False
        'Label46
        Me.Label46.Name = "Label46"
        Me.Label46.Location = New System.Drawing.Point(0, 0)
        Me.Label46.Size = New System.Drawing.Size(0, 0)
        Me.Label46.Visible = False
        'Label47
        Me.Label47.Name = "Label47"
        Me.Label47.Location = New System.Drawing.Point(0, 0)
        Me.Label47.Size = New System.Drawing.Size(0, 0)
        Me.Label47.Visible = False
        'Label48
        Me.Label48.Name = "Label48"
        Me.Label48.Location = New System.Drawing.Point(0, 0)
        Me.Label48.Size = New System.Drawing.Size(0, 0)
        Me.Label48.Visible = False
        'Label5
        Me.Label5.Name = "Label5"
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Size = New System.Drawing.Size(0, 0)
        Me.Label5.Visible = False
        'Label56
        Me.Label56.Name = "Label56"
        Me.Label56.Location = New System.Drawing.Point(0, 0)
        Me.Label56.Size = New System.Drawing.Size(0, 0)
        Me.Label56.Visible = False
        'Label57
        Me.Label57.Name = "Label57"
        Me.Label57.Location = New System.Drawing.Point(0, 0)
        Me.Label57.Size = New System.Drawing.Size(0, 0)
        Me.Label57.Visible = False
        'Label6
        Me.Label6.Name = "Label6"
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Size = New System.Drawing.Size(0, 0)
        Me.Label6.Visible = False
        'Label7
        Me.Label7.Name = "Label7"
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Size = New System.Drawing.Size(0, 0)
        Me.Label7.Visible = False
        'Label8
        Me.Label8.Name = "Label8"
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Size = New System.Drawing.Size(0, 0)
        Me.Label8.Visible = False
        'Label9
        Me.Label9.Name = "Label9"
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Size = New System.Drawing.Size(0, 0)
        Me.Label9.Visible = False
        Me.aMainpanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.aBankpanel.Visible = False
        Me.aReportPanel.Visible = False
        Me.aSetuppanel.Visible = False
        Me.YearFram.Visible = False
        Me.baspanel.Visible = False
        Me.TipPanel.Visible = False
        Me.banklist.Visible = False
        Me.aMainpanel.BackgroundImage = My.Resources.Resources.butbarG1
        Me.aBankpanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.aMainpanel.BackColor = System.Drawing.Color.FromArgb(244, 224, 161)
        Me.aBankpanel.BackColor = System.Drawing.Color.FromArgb(217, 240, 189)
        Me.aReportPanel.BackColor = System.Drawing.Color.FromArgb(232, 221, 195)
        Me.aSetuppanel.BackColor = System.Drawing.Color.FromArgb(225, 228, 240)
        Me.mainbut.BackColor = System.Drawing.Color.FromArgb(244, 224, 161)
        Me.bankbut.BackColor = System.Drawing.Color.FromArgb(217, 240, 189)
        Me.reportsbut.BackColor = System.Drawing.Color.FromArgb(232, 221, 195)
        Me.setupbut.BackColor = System.Drawing.Color.FromArgb(225, 228, 240)
        Me.topPanel.BackColor = System.Drawing.Color.FromArgb(64, 64, 96)
        Me.biznamelabel.ForeColor = System.Drawing.Color.White : Me.VerLabel.ForeColor = System.Drawing.Color.White
        Me.Label17.ForeColor = System.Drawing.Color.White : Me.Label18.ForeColor = System.Drawing.Color.White
        Me.biznamelabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.datelabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter : Me.yearLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.datefram.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle : Me.YearFram.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.baspanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle : Me.TipPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TipPanel.BackColor = System.Drawing.Color.LightYellow
        Me.banklist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ColumnHeader1.Text = "Banks"
        Me.ColumnHeader1.Width = 176
        Me.banklist.View = System.Windows.Forms.View.Details
        Me.banklist.FullRowSelect = True
        Me.banklist.HideSelection = False
        Me.banklist.MultiSelect = False
        Me.banklist.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.monthUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.monthUpDown.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.reconDatebox.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.topPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.topbutpanel, Me.topbarPanel, Me.mainbut, Me.bankbut, Me.reportsbut, Me.setupbut, Me.helpBut, Me.mainExitbut})
        Me.topbutpanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.biznamelabel, Me.VerLabel, Me.Label17, Me.Label18, Me.Button1, Me.Button10, Me.Button11, Me.Button16, Me.Button17, Me.Button18, Me.Button2, Me.Button3, Me.Button4, Me.Button5, Me.Button6, Me.Button7, Me.Button8})
        Me.topbarPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.Tminbut, Me.tmaxbut, Me.texitbut})
        Me.botpanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.botdatepan, Me.helpbox, Me.Label1, Me.Label16, Me.Label19, Me.Label20, Me.Label21, Me.Label22, Me.Label23, Me.Label24, Me.Label25, Me.Label26, Me.Label27, Me.Label28, Me.Label29, Me.Label30, Me.Label31, Me.Label32, Me.Label33, Me.Label34, Me.Label35, Me.Label36, Me.Label37, Me.Label38, Me.Label4, Me.Label45, Me.Label46, Me.Label47, Me.Label48, Me.Label5, Me.Label56, Me.Label57, Me.Label6, Me.Label7, Me.Label8, Me.Label9})
        Me.TipPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label60, Me.Label61, Me.howToLabel})
        Me.datefram.Controls.AddRange(New System.Windows.Forms.Control() {Me.dateMupbut, Me.dateMdnbut, Me.datelabel, Me.dateyupbut, Me.dateydnbut, Me.datetodaybut, Me.Button12, Me.Monthlistbut, Me.yearlistbut})
        Me.YearFram.Controls.AddRange(New System.Windows.Forms.Control() {Me.dnyearbut, Me.yearLabel, Me.upyearbut, Me.firstQck, Me.secondQck, Me.thirdQck, Me.ForthQck, Me.monlistbut1, Me.yearlistbut1})
        Me.aMainpanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.addbut, Me.allbut, Me.expbut, Me.incbut, Me.MONTHFINDBUT, Me.catbut, Me.onedayBut, Me.PictureBox1, Me.menupanel})
        Me.menupanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.creditorsbut, Me.lettbut, Me.invbut, Me.pricebut, Me.diraybut, Me.phonebut, Me.pointbut, Me.ordbut, Me.wagesbut, Me.wageBut, Me.menuBut, Me.calcubut, Me.Button9, Me.yearendbut})
        Me.aBankpanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.bankallBut, Me.bankfindbut, Me.allexpbkbut, Me.allincbkbut, Me.allunrecbut, Me.allrecbut, Me.allRecDateBut, Me.ListStatementBut, Me.exprecbut, Me.increcbut, Me.expunrecbut, Me.incunrecbut, Me.depbut, Me.importBut, Me.lockbut, Me.startbalbut, Me.Label59, Me.StatementDateBox, Me.reconDatebox, Me.Picturebank})
        Me.aReportPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.categorybut, Me.spreadbut, Me.credlistBut, Me.Deblistbut, Me.ProfLossbut, Me.BalanceBut, Me.cashflowbut, Me.basGSTBut, Me.gcodebut, Me.totalsbut, Me.graphInExBut, Me.GraphTotBut, Me.YYInGraphBut, Me.YYExGraphBut, Me.YYTotGraphBut, Me.graphcatBut, Me.genLedgerBut, Me.IncLedgerBut, Me.ExpLedgerBut, Me.Label58, Me.stocktotBox, Me.setstockbut, Me.savestockbut, Me.noStockCk})
        Me.baspanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label39, Me.F1Box, Me.Label40, Me.T2Box, Me.Label41, Me.t7Box, Me.Label44, Me.G21Box, Me.FBTck, Me.wageck, Me.gstck, Me.taxinck, Me.accCk, Me.AskMonWageCk, Me.okbasbut, Me.basexitbut})
        Me.aSetuppanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label2, Me.banknambox, Me.Label12, Me.accnumbox, Me.Label13, Me.BSBBox, Me.Label14, Me.cardnamebox, Me.Label49, Me.expirybox, Me.Label50, Me.userNoBox, Me.Label52, Me.bankcodeBox, Me.chbankbut, Me.Label15, Me.taxbox, Me.Label53, Me.Accrualck, Me.Label54, Me.monthUpDown, Me.Label42, Me.TalineBox, Me.Label43, Me.LalineBox, Me.Label55, Me.prefixBox, Me.savetaxbut, Me.savestartbut, Me.savealinebut, Me.saveprefixbut, Me.catchbut, Me.PictureBox2})
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.baspanel, Me.datefram, Me.YearFram, Me.banklist, Me.TipPanel, Me.aMainpanel, Me.aBankpanel, Me.aReportPanel, Me.aSetuppanel, Me.topPanel, Me.botpanel})
        'abkform
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(732, 666)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.KeyPreview = True
        Me.Name = "abkform"
        Me.Text = "Ledger"
        Me.ResumeLayout(False)
    End Sub

End Class
End Namespace
