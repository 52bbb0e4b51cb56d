Partial Class listForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BackOrderCk As System.Windows.Forms.CheckBox
    Friend WithEvents BuildCk As System.Windows.Forms.CheckBox
    Friend WithEvents BuyLabel As System.Windows.Forms.Label
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents DepLabel As System.Windows.Forms.Label
    Friend WithEvents DepthLabel As System.Windows.Forms.Label
    Friend WithEvents DnBut As System.Windows.Forms.Button
    Friend WithEvents Findallbut As System.Windows.Forms.Button
    Friend WithEvents HeightLabel As System.Windows.Forms.Label
    Friend WithEvents HotKeyPanel As System.Windows.Forms.Panel
    Friend WithEvents HotkeyExit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LeftBut As System.Windows.Forms.Button
    Friend WithEvents NormLabel As System.Windows.Forms.Label
    Friend WithEvents OrderLabel As System.Windows.Forms.Label
    Friend WithEvents PBotBut As System.Windows.Forms.Button
    Friend WithEvents PDnBut As System.Windows.Forms.Button
    Friend WithEvents PTopBut As System.Windows.Forms.Button
    Friend WithEvents PUpBut As System.Windows.Forms.Button
    Friend WithEvents PackLabel As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PartsSalesBut As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PrintNoteBut As System.Windows.Forms.Button
    Friend WithEvents PrintPanel As System.Windows.Forms.Panel
    Friend WithEvents ReorderLabel As System.Windows.Forms.Label
    Friend WithEvents RetailCk As System.Windows.Forms.CheckBox
    Friend WithEvents RighBut As System.Windows.Forms.Button
    Friend WithEvents StkValueBut As System.Windows.Forms.Button
    Friend WithEvents TaxCk As System.Windows.Forms.CheckBox
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents TradeCk As System.Windows.Forms.CheckBox
    Friend WithEvents WeightLabel As System.Windows.Forms.Label
    Friend WithEvents WidLabel As System.Windows.Forms.Label
    Friend WithEvents WidthLabel As System.Windows.Forms.Label
    Friend WithEvents YearOPT1 As System.Windows.Forms.RadioButton
    Friend WithEvents YearOPT2 As System.Windows.Forms.RadioButton
    Friend WithEvents YearOPT3 As System.Windows.Forms.RadioButton
    Friend WithEvents b1 As System.Windows.Forms.Button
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
    Friend WithEvents b2 As System.Windows.Forms.Button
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
    Friend WithEvents b3 As System.Windows.Forms.Button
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
    Friend WithEvents b4 As System.Windows.Forms.Button
    Friend WithEvents b40 As System.Windows.Forms.Button
    Friend WithEvents b5 As System.Windows.Forms.Button
    Friend WithEvents b6 As System.Windows.Forms.Button
    Friend WithEvents b7 As System.Windows.Forms.Button
    Friend WithEvents b8 As System.Windows.Forms.Button
    Friend WithEvents b9 As System.Windows.Forms.Button
    Friend WithEvents bkorderLabel As System.Windows.Forms.Label
    Friend WithEvents botpanel As System.Windows.Forms.Panel
    Friend WithEvents bulkCk As System.Windows.Forms.CheckBox
    Friend WithEvents bulkLabel As System.Windows.Forms.Label
    Friend WithEvents catLabel As System.Windows.Forms.Label
    Friend WithEvents catalogCk As System.Windows.Forms.CheckBox
    Friend WithEvents catbut As System.Windows.Forms.Button
    Friend WithEvents catck As System.Windows.Forms.CheckBox
    Friend WithEvents clientbut As System.Windows.Forms.Button
    Friend WithEvents costLabel As System.Windows.Forms.Label
    Friend WithEvents deadBut As System.Windows.Forms.Button
    Friend WithEvents descripCk As System.Windows.Forms.CheckBox
    Friend WithEvents diffBut As System.Windows.Forms.Button
    Friend WithEvents exitfindbut As System.Windows.Forms.Button
    Friend WithEvents exitprintbut As System.Windows.Forms.Button
    Friend WithEvents findBox As System.Windows.Forms.TextBox
    Friend WithEvents findLabel As System.Windows.Forms.Label
    Friend WithEvents findPanel As System.Windows.Forms.Panel
    Friend WithEvents grafhsalescatBut As System.Windows.Forms.Button
    Friend WithEvents grafhsalessupplierBut As System.Windows.Forms.Button
    Friend WithEvents groupCk As System.Windows.Forms.CheckBox
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents letterheadCk As System.Windows.Forms.CheckBox
    Friend WithEvents linkCk As System.Windows.Forms.CheckBox
    Friend WithEvents listFindbut As System.Windows.Forms.Button
    Friend WithEvents listPanel As System.Windows.Forms.Panel
    Friend WithEvents m1 As System.Windows.Forms.Button
    Friend WithEvents m2 As System.Windows.Forms.Button
    Friend WithEvents m3 As System.Windows.Forms.Button
    Friend WithEvents m4 As System.Windows.Forms.Button
    Friend WithEvents messageLabel As System.Windows.Forms.Label
    Friend WithEvents messbut As System.Windows.Forms.Button
    Friend WithEvents monthOPT1 As System.Windows.Forms.RadioButton
    Friend WithEvents monthOPT10 As System.Windows.Forms.RadioButton
    Friend WithEvents monthOPT11 As System.Windows.Forms.RadioButton
    Friend WithEvents monthOPT12 As System.Windows.Forms.RadioButton
    Friend WithEvents monthOPT2 As System.Windows.Forms.RadioButton
    Friend WithEvents monthOPT3 As System.Windows.Forms.RadioButton
    Friend WithEvents monthOPT4 As System.Windows.Forms.RadioButton
    Friend WithEvents monthOPT5 As System.Windows.Forms.RadioButton
    Friend WithEvents monthOPT6 As System.Windows.Forms.RadioButton
    Friend WithEvents monthOPT7 As System.Windows.Forms.RadioButton
    Friend WithEvents monthOPT8 As System.Windows.Forms.RadioButton
    Friend WithEvents monthOPT9 As System.Windows.Forms.RadioButton
    Friend WithEvents monthPanel As System.Windows.Forms.Panel
    Friend WithEvents openBut As System.Windows.Forms.Button
    Friend WithEvents openSBarBut As System.Windows.Forms.Button
    Friend WithEvents orderbut As System.Windows.Forms.Button
    Friend WithEvents partnumCk As System.Windows.Forms.CheckBox
    Friend WithEvents partprnBut As System.Windows.Forms.Button
    Friend WithEvents picturePanel As System.Windows.Forms.Panel
    Friend WithEvents printCatGpBut As System.Windows.Forms.Button
    Friend WithEvents printlistbut As System.Windows.Forms.Button
    Friend WithEvents printmarkBut As System.Windows.Forms.Button
    Friend WithEvents qutstockbut As System.Windows.Forms.Button
    Friend WithEvents refreshBut As System.Windows.Forms.Button
    Friend WithEvents reordCk As System.Windows.Forms.CheckBox
    Friend WithEvents retailLabel As System.Windows.Forms.Label
    Friend WithEvents sales1suppBut As System.Windows.Forms.Button
    Friend WithEvents salesAllGraphBut As System.Windows.Forms.Button
    Friend WithEvents salesSpredBut As System.Windows.Forms.Button
    Friend WithEvents savebut As System.Windows.Forms.Button
    Friend WithEvents scrollPanel As System.Windows.Forms.Panel
    Friend WithEvents suppLabel As System.Windows.Forms.Label
    Friend WithEvents suppbut As System.Windows.Forms.Button
    Friend WithEvents suppck As System.Windows.Forms.CheckBox
    Friend WithEvents taxLabel As System.Windows.Forms.Label
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents toplabel As System.Windows.Forms.Label
    Friend WithEvents toppanel As System.Windows.Forms.Panel
    Friend WithEvents totalPanel As System.Windows.Forms.Panel
    Friend WithEvents totvalueBut As System.Windows.Forms.Button
    Friend WithEvents tradeLabel As System.Windows.Forms.Label
    Friend WithEvents upBut As System.Windows.Forms.Button
    Friend WithEvents viewPicCk As System.Windows.Forms.CheckBox
    Friend WithEvents wholesaleCk As System.Windows.Forms.CheckBox
    Friend WithEvents wsaleLabel As System.Windows.Forms.Label
    Friend WithEvents yearCK As System.Windows.Forms.CheckBox
    Friend WithEvents Listall As System.Windows.Forms.ListView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents findBut As System.Windows.Forms.Button
    Friend WithEvents printBut As System.Windows.Forms.Button
    Friend WithEvents barcodeBut As System.Windows.Forms.Button
    Friend WithEvents listexitBut As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    'The parts of InitializeComponent are split over ListForm.Designer.vb and listForm.2-.4.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        InitializeComponentPart1()
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart1()
        Me.components = New System.ComponentModel.Container()
        Me.BackOrderCk = New System.Windows.Forms.CheckBox()
        Me.BuildCk = New System.Windows.Forms.CheckBox()
        Me.BuyLabel = New System.Windows.Forms.Label()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.DepLabel = New System.Windows.Forms.Label()
        Me.DepthLabel = New System.Windows.Forms.Label()
        Me.DnBut = New System.Windows.Forms.Button()
        Me.Findallbut = New System.Windows.Forms.Button()
        Me.HeightLabel = New System.Windows.Forms.Label()
        Me.HotKeyPanel = New System.Windows.Forms.Panel()
        Me.HotkeyExit = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LeftBut = New System.Windows.Forms.Button()
        Me.NormLabel = New System.Windows.Forms.Label()
        Me.OrderLabel = New System.Windows.Forms.Label()
        Me.PBotBut = New System.Windows.Forms.Button()
        Me.PDnBut = New System.Windows.Forms.Button()
        Me.PTopBut = New System.Windows.Forms.Button()
        Me.PUpBut = New System.Windows.Forms.Button()
        Me.PackLabel = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PartsSalesBut = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PrintNoteBut = New System.Windows.Forms.Button()
        Me.PrintPanel = New System.Windows.Forms.Panel()
        Me.ReorderLabel = New System.Windows.Forms.Label()
        Me.RetailCk = New System.Windows.Forms.CheckBox()
        Me.RighBut = New System.Windows.Forms.Button()
        Me.StkValueBut = New System.Windows.Forms.Button()
        Me.TaxCk = New System.Windows.Forms.CheckBox()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.TradeCk = New System.Windows.Forms.CheckBox()
        Me.WeightLabel = New System.Windows.Forms.Label()
        Me.WidLabel = New System.Windows.Forms.Label()
        Me.WidthLabel = New System.Windows.Forms.Label()
        Me.YearOPT1 = New System.Windows.Forms.RadioButton()
        Me.YearOPT2 = New System.Windows.Forms.RadioButton()
        Me.YearOPT3 = New System.Windows.Forms.RadioButton()
        Me.b1 = New System.Windows.Forms.Button()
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
        Me.b2 = New System.Windows.Forms.Button()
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
        Me.b3 = New System.Windows.Forms.Button()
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
        Me.b4 = New System.Windows.Forms.Button()
        Me.b40 = New System.Windows.Forms.Button()
        Me.b5 = New System.Windows.Forms.Button()
        Me.b6 = New System.Windows.Forms.Button()
        Me.b7 = New System.Windows.Forms.Button()
        Me.b8 = New System.Windows.Forms.Button()
        Me.b9 = New System.Windows.Forms.Button()
        Me.bkorderLabel = New System.Windows.Forms.Label()
        Me.botpanel = New System.Windows.Forms.Panel()
        Me.bulkCk = New System.Windows.Forms.CheckBox()
        Me.bulkLabel = New System.Windows.Forms.Label()
        Me.catLabel = New System.Windows.Forms.Label()
        Me.catalogCk = New System.Windows.Forms.CheckBox()
        Me.catbut = New System.Windows.Forms.Button()
        Me.catck = New System.Windows.Forms.CheckBox()
        Me.clientbut = New System.Windows.Forms.Button()
        Me.costLabel = New System.Windows.Forms.Label()
        Me.deadBut = New System.Windows.Forms.Button()
        Me.descripCk = New System.Windows.Forms.CheckBox()
        Me.diffBut = New System.Windows.Forms.Button()
        Me.exitfindbut = New System.Windows.Forms.Button()
        Me.exitprintbut = New System.Windows.Forms.Button()
        Me.findBox = New System.Windows.Forms.TextBox()
        Me.findLabel = New System.Windows.Forms.Label()
        Me.findPanel = New System.Windows.Forms.Panel()
        Me.grafhsalescatBut = New System.Windows.Forms.Button()
        Me.grafhsalessupplierBut = New System.Windows.Forms.Button()
        Me.groupCk = New System.Windows.Forms.CheckBox()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.letterheadCk = New System.Windows.Forms.CheckBox()
        Me.linkCk = New System.Windows.Forms.CheckBox()
        Me.listFindbut = New System.Windows.Forms.Button()
        Me.listPanel = New System.Windows.Forms.Panel()
        Me.m1 = New System.Windows.Forms.Button()
        Me.m2 = New System.Windows.Forms.Button()
        Me.m3 = New System.Windows.Forms.Button()
        Me.m4 = New System.Windows.Forms.Button()
        Me.messageLabel = New System.Windows.Forms.Label()
        Me.messbut = New System.Windows.Forms.Button()
        Me.monthOPT1 = New System.Windows.Forms.RadioButton()
        Me.monthOPT10 = New System.Windows.Forms.RadioButton()
        Me.monthOPT11 = New System.Windows.Forms.RadioButton()
        Me.monthOPT12 = New System.Windows.Forms.RadioButton()
        Me.monthOPT2 = New System.Windows.Forms.RadioButton()
        Me.monthOPT3 = New System.Windows.Forms.RadioButton()
        Me.monthOPT4 = New System.Windows.Forms.RadioButton()
        Me.monthOPT5 = New System.Windows.Forms.RadioButton()
        Me.monthOPT6 = New System.Windows.Forms.RadioButton()
        Me.monthOPT7 = New System.Windows.Forms.RadioButton()
        Me.monthOPT8 = New System.Windows.Forms.RadioButton()
        Me.monthOPT9 = New System.Windows.Forms.RadioButton()
        Me.monthPanel = New System.Windows.Forms.Panel()
        Me.openBut = New System.Windows.Forms.Button()
        Me.openSBarBut = New System.Windows.Forms.Button()
        Me.orderbut = New System.Windows.Forms.Button()
        Me.partnumCk = New System.Windows.Forms.CheckBox()
        Me.partprnBut = New System.Windows.Forms.Button()
        Me.picturePanel = New System.Windows.Forms.Panel()
        Me.printCatGpBut = New System.Windows.Forms.Button()
        Me.printlistbut = New System.Windows.Forms.Button()
        Me.printmarkBut = New System.Windows.Forms.Button()
        Me.qutstockbut = New System.Windows.Forms.Button()
        Me.refreshBut = New System.Windows.Forms.Button()
        Me.reordCk = New System.Windows.Forms.CheckBox()
        Me.retailLabel = New System.Windows.Forms.Label()
        Me.sales1suppBut = New System.Windows.Forms.Button()
        Me.salesAllGraphBut = New System.Windows.Forms.Button()
        Me.salesSpredBut = New System.Windows.Forms.Button()
        Me.savebut = New System.Windows.Forms.Button()
        Me.scrollPanel = New System.Windows.Forms.Panel()
        Me.suppLabel = New System.Windows.Forms.Label()
        Me.suppbut = New System.Windows.Forms.Button()
        Me.suppck = New System.Windows.Forms.CheckBox()
        Me.taxLabel = New System.Windows.Forms.Label()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.toplabel = New System.Windows.Forms.Label()
        Me.toppanel = New System.Windows.Forms.Panel()
        Me.totalPanel = New System.Windows.Forms.Panel()
        Me.totvalueBut = New System.Windows.Forms.Button()
        Me.tradeLabel = New System.Windows.Forms.Label()
        Me.upBut = New System.Windows.Forms.Button()
        Me.viewPicCk = New System.Windows.Forms.CheckBox()
        Me.wholesaleCk = New System.Windows.Forms.CheckBox()
        Me.wsaleLabel = New System.Windows.Forms.Label()
        Me.yearCK = New System.Windows.Forms.CheckBox()
        Me.Listall = New System.Windows.Forms.ListView()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.findBut = New System.Windows.Forms.Button()
        Me.printBut = New System.Windows.Forms.Button()
        Me.barcodeBut = New System.Windows.Forms.Button()
        Me.listexitBut = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.HotKeyPanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PrintPanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.findPanel.SuspendLayout()
        Me.listPanel.SuspendLayout()
        Me.monthPanel.SuspendLayout()
        Me.picturePanel.SuspendLayout()
        Me.scrollPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.toppanel.SuspendLayout()
        Me.totalPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Listall
        '
        Me.Listall.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Listall.FullRowSelect = True
        Me.Listall.GridLines = True
        Me.Listall.HideSelection = False
        Me.Listall.Location = New System.Drawing.Point(0, 42)
        Me.Listall.Name = "Listall"
        Me.Listall.Size = New System.Drawing.Size(1331, 275)
        Me.Listall.TabIndex = 0
        Me.Listall.UseCompatibleStateImageBehavior = False
        Me.Listall.View = System.Windows.Forms.View.Details
        Me.Listall.VirtualMode = True
        Me.Listall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'findPanel
        '
        Me.findPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.findPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.findPanel.Controls.Add(Me.Findallbut)
        Me.findPanel.Controls.Add(Me.listFindbut)
        Me.findPanel.Controls.Add(Me.exitfindbut)
        Me.findPanel.Controls.Add(Me.findBox)
        Me.findPanel.Controls.Add(Me.groupCk)
        Me.findPanel.Controls.Add(Me.catalogCk)
        Me.findPanel.Controls.Add(Me.descripCk)
        Me.findPanel.Controls.Add(Me.partnumCk)
        Me.findPanel.Controls.Add(Me.savebut)
        Me.findPanel.Controls.Add(Me.Panel1)
        Me.findPanel.Controls.Add(Me.PictureBox2)
        Me.findPanel.Controls.Add(Me.Label25)
        Me.findPanel.Controls.Add(Me.Label18)
        Me.findPanel.Controls.Add(Me.Label22)
        Me.findPanel.Controls.Add(Me.Label21)
        Me.findPanel.Controls.Add(Me.Label14)
        Me.findPanel.Location = New System.Drawing.Point(300, 120)
        Me.findPanel.Name = "findPanel"
        Me.findPanel.Size = New System.Drawing.Size(450, 446)
        Me.findPanel.TabIndex = 1
        Me.findPanel.Visible = False
        Me.Label22.Location = New System.Drawing.Point(0, 0)
        Me.Label22.Name = "Label22"
        '
        'listPanel
        '
        Me.listPanel.Controls.Add(Me.findBut)
        Me.listPanel.Controls.Add(Me.printBut)
        Me.listPanel.Controls.Add(Me.barcodeBut)
        Me.listPanel.Controls.Add(Me.listexitBut)
        Me.listPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.listPanel.Location = New System.Drawing.Point(0, 623)
        Me.listPanel.Name = "listPanel"
        Me.listPanel.Size = New System.Drawing.Size(1384, 38)
        Me.listPanel.TabIndex = 2
        '
        'findBut
        '
        Me.findBut.Location = New System.Drawing.Point(8, 4)
        Me.findBut.Name = "findBut"
        Me.findBut.Size = New System.Drawing.Size(120, 30)
        Me.findBut.TabIndex = 0
        Me.findBut.Text = "&Find"
        Me.findBut.Tag = "Click to find parts."
        Me.findBut.UseVisualStyleBackColor = True
        '
        'printBut
        '
        Me.printBut.Location = New System.Drawing.Point(132, 4)
        Me.printBut.Name = "printBut"
        Me.printBut.Size = New System.Drawing.Size(120, 30)
        Me.printBut.TabIndex = 1
        Me.printBut.Text = "&Print Menu"
        Me.printBut.Tag = "Click to print the parts listed."
        Me.printBut.UseVisualStyleBackColor = True
        '
        'barcodeBut
        '
        Me.barcodeBut.Location = New System.Drawing.Point(256, 4)
        Me.barcodeBut.Name = "barcodeBut"
        Me.barcodeBut.Size = New System.Drawing.Size(140, 30)
        Me.barcodeBut.TabIndex = 2
        Me.barcodeBut.Text = "Barcode &Labels"
        Me.barcodeBut.Tag = "Click to print barcode labels for the selected parts."
        Me.barcodeBut.UseVisualStyleBackColor = True
        '
        'listexitBut
        '
        Me.listexitBut.Location = New System.Drawing.Point(400, 4)
        Me.listexitBut.Name = "listexitBut"
        Me.listexitBut.Size = New System.Drawing.Size(120, 30)
        Me.listexitBut.TabIndex = 3
        Me.listexitBut.Text = "E&xit"
        Me.listexitBut.Tag = "Click to exit screen"
        Me.listexitBut.UseVisualStyleBackColor = True
        '
        'picturePanel
        '
        Me.picturePanel.Controls.Add(Me.Panel2)
        Me.picturePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picturePanel.Location = New System.Drawing.Point(900, 60)
        Me.picturePanel.Name = "picturePanel"
        Me.picturePanel.Size = New System.Drawing.Size(320, 250)
        Me.picturePanel.TabIndex = 3
        Me.picturePanel.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Name = "Panel2"
        Me.Panel2.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PrintDocument1
        '
        '
        'Timer1
        '
        Me.Timer1.Interval = 300
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Top
    End Sub
End Class
