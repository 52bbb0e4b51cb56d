Namespace WindowsApplication1
Partial Class listForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(listForm))
        Me.listPanel = New System.Windows.Forms.Panel()
        Me.reconcileBut = New System.Windows.Forms.Button()
        Me.graphbut = New System.Windows.Forms.Button()
        Me.invbut = New System.Windows.Forms.Button()
        Me.findBut = New System.Windows.Forms.Button()
        Me.spreadbut = New System.Windows.Forms.Button()
        Me.printBut = New System.Windows.Forms.Button()
        Me.undeletebut = New System.Windows.Forms.Button()
        Me.deletebut = New System.Windows.Forms.Button()
        Me.movebut = New System.Windows.Forms.Button()
        Me.changebut = New System.Windows.Forms.Button()
        Me.addbut = New System.Windows.Forms.Button()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.chokbut = New System.Windows.Forms.Button()
        Me.exitchbut = New System.Windows.Forms.Button()
        Me.deposPanel = New System.Windows.Forms.Panel()
        Me.PrtResetbut = New System.Windows.Forms.Button()
        Me.invbut2 = New System.Windows.Forms.Button()
        Me.olddeposbut = New System.Windows.Forms.Button()
        Me.printslipBut = New System.Windows.Forms.Button()
        Me.undeletebut2 = New System.Windows.Forms.Button()
        Me.deletebut2 = New System.Windows.Forms.Button()
        Me.changebut2 = New System.Windows.Forms.Button()
        Me.addbut2 = New System.Windows.Forms.Button()
        Me.exitbut2 = New System.Windows.Forms.Button()
        Me.Listall = New System.Windows.Forms.ListView()
        Me.recnumCol = New System.Windows.Forms.ColumnHeader()
        Me.datecol = New System.Windows.Forms.ColumnHeader()
        Me.catCol = New System.Windows.Forms.ColumnHeader()
        Me.NameCol = New System.Windows.Forms.ColumnHeader()
        Me.creCol = New System.Windows.Forms.ColumnHeader()
        Me.invcol = New System.Windows.Forms.ColumnHeader()
        Me.ChqCol = New System.Windows.Forms.ColumnHeader()
        Me.DepRmitCol = New System.Windows.Forms.ColumnHeader()
        Me.BkCol = New System.Windows.Forms.ColumnHeader()
        Me.PerCol = New System.Windows.Forms.ColumnHeader()
        Me.TaxCol = New System.Windows.Forms.ColumnHeader()
        Me.AmtCol = New System.Windows.Forms.ColumnHeader()
        Me.OrdCol = New System.Windows.Forms.ColumnHeader()
        Me.desCol = New System.Windows.Forms.ColumnHeader()
        Me.bknameCol = New System.Windows.Forms.ColumnHeader()
        Me.bkbranchCol = New System.Windows.Forms.ColumnHeader()
        Me.actnamCol = New System.Windows.Forms.ColumnHeader()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.movePanel = New System.Windows.Forms.Panel()
        Me.datetodaybut = New System.Windows.Forms.Button()
        Me.dateydnbut = New System.Windows.Forms.Button()
        Me.dateyupbut = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.moveokbut = New System.Windows.Forms.Button()
        Me.moveexitbut = New System.Windows.Forms.Button()
        Me.movednbut = New System.Windows.Forms.Button()
        Me.moveupbut = New System.Windows.Forms.Button()
        Me.moveLabel = New System.Windows.Forms.Label()
        Me.deposlistpanel = New System.Windows.Forms.Panel()
        Me.olddepositbut = New System.Windows.Forms.Button()
        Me.okdepbut = New System.Windows.Forms.Button()
        Me.exitdepbut = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.deposlist = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.toppanel = New System.Windows.Forms.Panel()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.topdatePanel = New System.Windows.Forms.Panel()
        Me.dateMdnbut = New System.Windows.Forms.Button()
        Me.dateMupbut = New System.Windows.Forms.Button()
        Me.datelabel = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.toplabel = New System.Windows.Forms.Label()
        Me.totalPanel = New System.Windows.Forms.Panel()
        Me.refreshBut = New System.Windows.Forms.Button()
        Me.changebalbut = New System.Windows.Forms.Button()
        Me.taggedbut = New System.Windows.Forms.Button()
        Me.nottagbut = New System.Windows.Forms.Button()
        Me.bkLabel = New System.Windows.Forms.Label()
        Me.banktotLabel = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.taxLabel = New System.Windows.Forms.Label()
        Me.perLabel = New System.Windows.Forms.Label()
        Me.totLabel = New System.Windows.Forms.Label()
        Me.depostotPanel = New System.Windows.Forms.Panel()
        Me.dRefreshBut = New System.Windows.Forms.Button()
        Me.OtherCK = New System.Windows.Forms.CheckBox()
        Me.ChequeCK = New System.Windows.Forms.CheckBox()
        Me.CashCK = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.depostotlabel = New System.Windows.Forms.Label()
        Me.othertotlabel = New System.Windows.Forms.Label()
        Me.ChequetotLabel = New System.Windows.Forms.Label()
        Me.cashtotLabel = New System.Windows.Forms.Label()
        Me.botpanel = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.listPanel.SuspendLayout()
        Me.deposPanel.SuspendLayout()
        Me.movePanel.SuspendLayout()
        Me.deposlistpanel.SuspendLayout()
        Me.toppanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.topdatePanel.SuspendLayout()
        Me.totalPanel.SuspendLayout()
        Me.depostotPanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'listPanel
        '
        Me.listPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.listPanel.BackgroundImage = CType(resources.GetObject("listPanel.BackgroundImage"), System.Drawing.Image)
        Me.listPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listPanel.Controls.Add(Me.reconcileBut)
        Me.listPanel.Controls.Add(Me.graphbut)
        Me.listPanel.Controls.Add(Me.invbut)
        Me.listPanel.Controls.Add(Me.findBut)
        Me.listPanel.Controls.Add(Me.spreadbut)
        Me.listPanel.Controls.Add(Me.printBut)
        Me.listPanel.Controls.Add(Me.undeletebut)
        Me.listPanel.Controls.Add(Me.deletebut)
        Me.listPanel.Controls.Add(Me.movebut)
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
        Me.listPanel.Visible = False
        '
        'reconcileBut
        '
        Me.reconcileBut.BackColor = System.Drawing.Color.Transparent
        Me.reconcileBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.reconcileBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.reconcileBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.reconcileBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reconcileBut.Image = CType(resources.GetObject("reconcileBut.Image"), System.Drawing.Image)
        Me.reconcileBut.Location = New System.Drawing.Point(873, 6)
        Me.reconcileBut.Name = "reconcileBut"
        Me.reconcileBut.Size = New System.Drawing.Size(85, 63)
        Me.reconcileBut.TabIndex = 10
        Me.reconcileBut.Tag = "Click to reconcile all highlighted transactions within the list."
        Me.reconcileBut.Text = "&Reconcile"
        Me.reconcileBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.reconcileBut.UseVisualStyleBackColor = False
        '
        'graphbut
        '
        Me.graphbut.BackColor = System.Drawing.Color.Transparent
        Me.graphbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.graphbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.graphbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.graphbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graphbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.graphbut.Image = CType(resources.GetObject("graphbut.Image"), System.Drawing.Image)
        Me.graphbut.Location = New System.Drawing.Point(913, 6)
        Me.graphbut.Name = "graphbut"
        Me.graphbut.Size = New System.Drawing.Size(85, 63)
        Me.graphbut.TabIndex = 11
        Me.graphbut.Tag = "Click to graph the full list contents."
        Me.graphbut.Text = "&Graph"
        Me.graphbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.graphbut.UseVisualStyleBackColor = False
        '
        'invbut
        '
        Me.invbut.BackColor = System.Drawing.Color.Transparent
        Me.invbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.invbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.invbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.invbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.invbut.Image = CType(resources.GetObject("invbut.Image"), System.Drawing.Image)
        Me.invbut.Location = New System.Drawing.Point(823, 6)
        Me.invbut.Name = "invbut"
        Me.invbut.Size = New System.Drawing.Size(85, 63)
        Me.invbut.TabIndex = 9
        Me.invbut.Tag = "Click to load the invoice for the currently highlighted transaction"
        Me.invbut.Text = "Load &Invoice"
        Me.invbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.invbut.UseCompatibleTextRendering = True
        Me.invbut.UseVisualStyleBackColor = False
        '
        'findBut
        '
        Me.findBut.BackColor = System.Drawing.Color.Transparent
        Me.findBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.findBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.findBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.findBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.findBut.Image = CType(resources.GetObject("findBut.Image"), System.Drawing.Image)
        Me.findBut.Location = New System.Drawing.Point(733, 6)
        Me.findBut.Name = "findBut"
        Me.findBut.Size = New System.Drawing.Size(85, 63)
        Me.findBut.TabIndex = 8
        Me.findBut.Tag = "Click to find transactions within a category or group of categories with the ente" & _
    "red find text within the transaction."
        Me.findBut.Text = "&Find"
        Me.findBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.findBut.UseVisualStyleBackColor = False
        '
        'spreadbut
        '
        Me.spreadbut.BackColor = System.Drawing.Color.Transparent
        Me.spreadbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.spreadbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.spreadbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.spreadbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.spreadbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spreadbut.Image = CType(resources.GetObject("spreadbut.Image"), System.Drawing.Image)
        Me.spreadbut.Location = New System.Drawing.Point(643, 6)
        Me.spreadbut.Name = "spreadbut"
        Me.spreadbut.Size = New System.Drawing.Size(85, 63)
        Me.spreadbut.TabIndex = 7
        Me.spreadbut.Tag = "Click to print or export all transactions or selected transactions in category or" & _
    "der with subtotals."
        Me.spreadbut.Text = "&Spread"
        Me.spreadbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.spreadbut.UseVisualStyleBackColor = False
        '
        'printBut
        '
        Me.printBut.BackColor = System.Drawing.Color.Transparent
        Me.printBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.printBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.printBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printBut.Image = CType(resources.GetObject("printBut.Image"), System.Drawing.Image)
        Me.printBut.Location = New System.Drawing.Point(553, 6)
        Me.printBut.Name = "printBut"
        Me.printBut.Size = New System.Drawing.Size(85, 63)
        Me.printBut.TabIndex = 6
        Me.printBut.Tag = "Click to print or export all or selected items as listed by the way the list is s" & _
    "orted. "
        Me.printBut.Text = "&Print"
        Me.printBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printBut.UseVisualStyleBackColor = False
        '
        'undeletebut
        '
        Me.undeletebut.BackColor = System.Drawing.Color.Transparent
        Me.undeletebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.undeletebut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.undeletebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.undeletebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.undeletebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.undeletebut.Image = CType(resources.GetObject("undeletebut.Image"), System.Drawing.Image)
        Me.undeletebut.Location = New System.Drawing.Point(463, 6)
        Me.undeletebut.Name = "undeletebut"
        Me.undeletebut.Size = New System.Drawing.Size(85, 63)
        Me.undeletebut.TabIndex = 5
        Me.undeletebut.Tag = "Click to undelete last deleted transaction without closing the program. "
        Me.undeletebut.Text = "&Undelete"
        Me.undeletebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.undeletebut.UseVisualStyleBackColor = False
        '
        'deletebut
        '
        Me.deletebut.BackColor = System.Drawing.Color.Transparent
        Me.deletebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.deletebut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.deletebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.deletebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deletebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.deletebut.Image = CType(resources.GetObject("deletebut.Image"), System.Drawing.Image)
        Me.deletebut.Location = New System.Drawing.Point(373, 6)
        Me.deletebut.Name = "deletebut"
        Me.deletebut.Size = New System.Drawing.Size(85, 63)
        Me.deletebut.TabIndex = 4
        Me.deletebut.Tag = "Click to delete the highlighted transaction off the computer, not just the list."
        Me.deletebut.Text = "&Delete"
        Me.deletebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.deletebut.UseVisualStyleBackColor = False
        '
        'movebut
        '
        Me.movebut.BackColor = System.Drawing.Color.Transparent
        Me.movebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.movebut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.movebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.movebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.movebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.movebut.Image = CType(resources.GetObject("movebut.Image"), System.Drawing.Image)
        Me.movebut.Location = New System.Drawing.Point(283, 6)
        Me.movebut.Name = "movebut"
        Me.movebut.Size = New System.Drawing.Size(85, 63)
        Me.movebut.TabIndex = 3
        Me.movebut.Tag = "Click to move a transaction to another month.  This cannot be done if transaction" & _
    " is reconciled or the bank lock is on."
        Me.movebut.Text = "&Move"
        Me.movebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.movebut.UseVisualStyleBackColor = False
        '
        'changebut
        '
        Me.changebut.BackColor = System.Drawing.Color.Transparent
        Me.changebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.changebut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.changebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.changebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.changebut.Image = CType(resources.GetObject("changebut.Image"), System.Drawing.Image)
        Me.changebut.Location = New System.Drawing.Point(193, 6)
        Me.changebut.Name = "changebut"
        Me.changebut.Size = New System.Drawing.Size(85, 63)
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
        Me.addbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.addbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.addbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.addbut.Image = CType(resources.GetObject("addbut.Image"), System.Drawing.Image)
        Me.addbut.Location = New System.Drawing.Point(103, 6)
        Me.addbut.Name = "addbut"
        Me.addbut.Size = New System.Drawing.Size(85, 63)
        Me.addbut.TabIndex = 1
        Me.addbut.Tag = "Click to add a new transaction to the computer, may not be added to the list unle" & _
    "ss it falls within the list criteria."
        Me.addbut.Text = "&Add New"
        Me.addbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.addbut.UseVisualStyleBackColor = False
        '
        'exitbut
        '
        Me.exitbut.BackColor = System.Drawing.Color.Transparent
        Me.exitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.exitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitbut.Image = Global.My.Resources.Resources.EXIT1
        Me.exitbut.Location = New System.Drawing.Point(13, 6)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(85, 63)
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
        'deposPanel
        '
        Me.deposPanel.BackColor = System.Drawing.Color.Khaki
        Me.deposPanel.BackgroundImage = CType(resources.GetObject("deposPanel.BackgroundImage"), System.Drawing.Image)
        Me.deposPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.deposPanel.Controls.Add(Me.PrtResetbut)
        Me.deposPanel.Controls.Add(Me.invbut2)
        Me.deposPanel.Controls.Add(Me.olddeposbut)
        Me.deposPanel.Controls.Add(Me.printslipBut)
        Me.deposPanel.Controls.Add(Me.undeletebut2)
        Me.deposPanel.Controls.Add(Me.deletebut2)
        Me.deposPanel.Controls.Add(Me.changebut2)
        Me.deposPanel.Controls.Add(Me.addbut2)
        Me.deposPanel.Controls.Add(Me.exitbut2)
        Me.deposPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.deposPanel.Location = New System.Drawing.Point(0, 512)
        Me.deposPanel.Name = "deposPanel"
        Me.deposPanel.Size = New System.Drawing.Size(1012, 75)
        Me.deposPanel.TabIndex = 2
        Me.deposPanel.Visible = False
        '
        'PrtResetbut
        '
        Me.PrtResetbut.BackColor = System.Drawing.Color.Transparent
        Me.PrtResetbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PrtResetbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PrtResetbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PrtResetbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.PrtResetbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrtResetbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrtResetbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PrtResetbut.Image = CType(resources.GetObject("PrtResetbut.Image"), System.Drawing.Image)
        Me.PrtResetbut.Location = New System.Drawing.Point(569, 5)
        Me.PrtResetbut.Name = "PrtResetbut"
        Me.PrtResetbut.Size = New System.Drawing.Size(87, 63)
        Me.PrtResetbut.TabIndex = 5
        Me.PrtResetbut.Tag = "Click to print the deposit list and reset for a new deposit list."
        Me.PrtResetbut.Text = "Print  &Reset"
        Me.PrtResetbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PrtResetbut.UseVisualStyleBackColor = False
        '
        'invbut2
        '
        Me.invbut2.BackColor = System.Drawing.Color.Transparent
        Me.invbut2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.invbut2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.invbut2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.invbut2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.invbut2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.invbut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invbut2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.invbut2.Image = CType(resources.GetObject("invbut2.Image"), System.Drawing.Image)
        Me.invbut2.Location = New System.Drawing.Point(896, 5)
        Me.invbut2.Name = "invbut2"
        Me.invbut2.Size = New System.Drawing.Size(87, 63)
        Me.invbut2.TabIndex = 8
        Me.invbut2.Tag = "Click to load the invoice for the currently highlighted transaction"
        Me.invbut2.Text = "&Load &Invoice"
        Me.invbut2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.invbut2.UseVisualStyleBackColor = False
        '
        'olddeposbut
        '
        Me.olddeposbut.BackColor = System.Drawing.Color.Transparent
        Me.olddeposbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.olddeposbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olddeposbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olddeposbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.olddeposbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.olddeposbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.olddeposbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olddeposbut.Image = CType(resources.GetObject("olddeposbut.Image"), System.Drawing.Image)
        Me.olddeposbut.Location = New System.Drawing.Point(787, 5)
        Me.olddeposbut.Name = "olddeposbut"
        Me.olddeposbut.Size = New System.Drawing.Size(87, 63)
        Me.olddeposbut.TabIndex = 7
        Me.olddeposbut.Tag = "Click to display old deposit lists.  Dislplays dates and totals or list contents." & _
    "  "
        Me.olddeposbut.Text = "&Old Lists"
        Me.olddeposbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.olddeposbut.UseVisualStyleBackColor = False
        '
        'printslipBut
        '
        Me.printslipBut.BackColor = System.Drawing.Color.Transparent
        Me.printslipBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.printslipBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printslipBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printslipBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.printslipBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printslipBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printslipBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printslipBut.Image = CType(resources.GetObject("printslipBut.Image"), System.Drawing.Image)
        Me.printslipBut.Location = New System.Drawing.Point(678, 5)
        Me.printslipBut.Name = "printslipBut"
        Me.printslipBut.Size = New System.Drawing.Size(87, 63)
        Me.printslipBut.TabIndex = 6
        Me.printslipBut.Tag = "Click to print deposit list note this will not reset to a new list."
        Me.printslipBut.Text = "&Print"
        Me.printslipBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printslipBut.UseVisualStyleBackColor = False
        '
        'undeletebut2
        '
        Me.undeletebut2.BackColor = System.Drawing.Color.Transparent
        Me.undeletebut2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.undeletebut2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.undeletebut2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.undeletebut2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.undeletebut2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.undeletebut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.undeletebut2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.undeletebut2.Image = CType(resources.GetObject("undeletebut2.Image"), System.Drawing.Image)
        Me.undeletebut2.Location = New System.Drawing.Point(460, 5)
        Me.undeletebut2.Name = "undeletebut2"
        Me.undeletebut2.Size = New System.Drawing.Size(87, 63)
        Me.undeletebut2.TabIndex = 4
        Me.undeletebut2.Tag = "Click to undelete last deleted transaction without closing the program. "
        Me.undeletebut2.Text = "&Undelete"
        Me.undeletebut2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.undeletebut2.UseVisualStyleBackColor = False
        '
        'deletebut2
        '
        Me.deletebut2.BackColor = System.Drawing.Color.Transparent
        Me.deletebut2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.deletebut2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.deletebut2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.deletebut2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.deletebut2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.deletebut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deletebut2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.deletebut2.Image = CType(resources.GetObject("deletebut2.Image"), System.Drawing.Image)
        Me.deletebut2.Location = New System.Drawing.Point(351, 5)
        Me.deletebut2.Name = "deletebut2"
        Me.deletebut2.Size = New System.Drawing.Size(87, 63)
        Me.deletebut2.TabIndex = 3
        Me.deletebut2.Tag = "Click to delete the highlighted transaction off the computer, not just the list."
        Me.deletebut2.Text = "&Delete"
        Me.deletebut2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.deletebut2.UseVisualStyleBackColor = False
        '
        'changebut2
        '
        Me.changebut2.BackColor = System.Drawing.Color.Transparent
        Me.changebut2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.changebut2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.changebut2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.changebut2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.changebut2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.changebut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changebut2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.changebut2.Image = CType(resources.GetObject("changebut2.Image"), System.Drawing.Image)
        Me.changebut2.Location = New System.Drawing.Point(242, 5)
        Me.changebut2.Name = "changebut2"
        Me.changebut2.Size = New System.Drawing.Size(87, 63)
        Me.changebut2.TabIndex = 2
        Me.changebut2.Tag = "Click to change transaction or untag deposit to remove from list."
        Me.changebut2.Text = "&Change"
        Me.changebut2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.changebut2.UseVisualStyleBackColor = False
        '
        'addbut2
        '
        Me.addbut2.BackColor = System.Drawing.Color.Transparent
        Me.addbut2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.addbut2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.addbut2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.addbut2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.addbut2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.addbut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addbut2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.addbut2.Image = CType(resources.GetObject("addbut2.Image"), System.Drawing.Image)
        Me.addbut2.Location = New System.Drawing.Point(133, 5)
        Me.addbut2.Name = "addbut2"
        Me.addbut2.Size = New System.Drawing.Size(87, 63)
        Me.addbut2.TabIndex = 1
        Me.addbut2.Tag = "Click to add a new transaction.  Note, does not automatically add to deposit list" & _
    " unless add to deposit list number is the same as the shown list."
        Me.addbut2.Text = "&Add New"
        Me.addbut2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.addbut2.UseVisualStyleBackColor = False
        '
        'exitbut2
        '
        Me.exitbut2.BackColor = System.Drawing.Color.Transparent
        Me.exitbut2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitbut2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitbut2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitbut2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LemonChiffon
        Me.exitbut2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitbut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbut2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitbut2.Image = Global.My.Resources.Resources.EXIT1
        Me.exitbut2.Location = New System.Drawing.Point(24, 5)
        Me.exitbut2.Name = "exitbut2"
        Me.exitbut2.Size = New System.Drawing.Size(87, 63)
        Me.exitbut2.TabIndex = 0
        Me.exitbut2.Tag = "Click to exit deposit list"
        Me.exitbut2.Text = "E&xit"
        Me.exitbut2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitbut2.UseVisualStyleBackColor = False
        '
        'Listall
        '
        Me.Listall.Alignment = System.Windows.Forms.ListViewAlignment.[Default]
        Me.Listall.AllowColumnReorder = True
        Me.Listall.AutoArrange = False
        Me.Listall.BackColor = System.Drawing.SystemColors.Control
        Me.Listall.BackgroundImageTiled = True
        Me.Listall.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.recnumCol, Me.datecol, Me.catCol, Me.NameCol, Me.creCol, Me.invcol, Me.ChqCol, Me.DepRmitCol, Me.BkCol, Me.PerCol, Me.TaxCol, Me.AmtCol, Me.OrdCol, Me.desCol, Me.bknameCol, Me.bkbranchCol, Me.actnamCol})
        Me.Listall.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Listall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Listall.ForeColor = System.Drawing.Color.Black
        Me.Listall.FullRowSelect = True
        Me.Listall.GridLines = True
        Me.Listall.HideSelection = False
        Me.Listall.Location = New System.Drawing.Point(0, 42)
        Me.Listall.Margin = New System.Windows.Forms.Padding(0)
        Me.Listall.Name = "Listall"
        Me.Listall.Size = New System.Drawing.Size(1012, 367)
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
        Me.datecol.Text = "M-D"
        Me.datecol.Width = 45
        '
        'catCol
        '
        Me.catCol.Text = "         Category"
        Me.catCol.Width = 162
        '
        'NameCol
        '
        Me.NameCol.Text = "                     Name"
        Me.NameCol.Width = 178
        '
        'creCol
        '
        Me.creCol.Text = "Created"
        Me.creCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.creCol.Width = 64
        '
        'invcol
        '
        Me.invcol.Text = "     Invoice"
        Me.invcol.Width = 96
        '
        'ChqCol
        '
        Me.ChqCol.Text = "Cheque No"
        Me.ChqCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ChqCol.Width = 84
        '
        'DepRmitCol
        '
        Me.DepRmitCol.Text = "Dp / Rmit"
        Me.DepRmitCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DepRmitCol.Width = 72
        '
        'BkCol
        '
        Me.BkCol.Text = "Bank"
        Me.BkCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.BkCol.Width = 49
        '
        'PerCol
        '
        Me.PerCol.Text = "Personal"
        Me.PerCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PerCol.Width = 74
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
        'OrdCol
        '
        Me.OrdCol.Text = "   Order No"
        Me.OrdCol.Width = 96
        '
        'desCol
        '
        Me.desCol.Text = "        Description"
        Me.desCol.Width = 177
        '
        'bknameCol
        '
        Me.bknameCol.Text = "    Bank Name"
        Me.bknameCol.Width = 120
        '
        'bkbranchCol
        '
        Me.bkbranchCol.Text = "           Bank Branch"
        Me.bkbranchCol.Width = 180
        '
        'actnamCol
        '
        Me.actnamCol.Text = "        Account Name"
        Me.actnamCol.Width = 180
        '
        'movePanel
        '
        Me.movePanel.BackColor = System.Drawing.Color.Gray
        Me.movePanel.BackgroundImage = Global.My.Resources.Resources.butqg1
        Me.movePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.movePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.movePanel.Controls.Add(Me.datetodaybut)
        Me.movePanel.Controls.Add(Me.dateydnbut)
        Me.movePanel.Controls.Add(Me.dateyupbut)
        Me.movePanel.Controls.Add(Me.Label9)
        Me.movePanel.Controls.Add(Me.moveokbut)
        Me.movePanel.Controls.Add(Me.moveexitbut)
        Me.movePanel.Controls.Add(Me.movednbut)
        Me.movePanel.Controls.Add(Me.moveupbut)
        Me.movePanel.Controls.Add(Me.moveLabel)
        Me.movePanel.Location = New System.Drawing.Point(385, 104)
        Me.movePanel.Name = "movePanel"
        Me.movePanel.Size = New System.Drawing.Size(264, 236)
        Me.movePanel.TabIndex = 5
        Me.movePanel.Visible = False
        '
        'datetodaybut
        '
        Me.datetodaybut.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.datetodaybut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.datetodaybut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.datetodaybut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.datetodaybut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.datetodaybut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.datetodaybut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datetodaybut.ForeColor = System.Drawing.Color.Black
        Me.datetodaybut.Location = New System.Drawing.Point(66, 83)
        Me.datetodaybut.Name = "datetodaybut"
        Me.datetodaybut.Size = New System.Drawing.Size(132, 40)
        Me.datetodaybut.TabIndex = 6
        Me.datetodaybut.Tag = "click to set to the same as the date on the list"
        Me.datetodaybut.Text = "Month &Listed"
        Me.datetodaybut.UseVisualStyleBackColor = False
        '
        'dateydnbut
        '
        Me.dateydnbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.dateydnbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.dateydnbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.dateydnbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.dateydnbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.dateydnbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.dateydnbut.ForeColor = System.Drawing.Color.Black
        Me.dateydnbut.Image = CType(resources.GetObject("dateydnbut.Image"), System.Drawing.Image)
        Me.dateydnbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.dateydnbut.Location = New System.Drawing.Point(16, 83)
        Me.dateydnbut.Name = "dateydnbut"
        Me.dateydnbut.Size = New System.Drawing.Size(44, 40)
        Me.dateydnbut.TabIndex = 4
        Me.dateydnbut.Tag = "Click to go down year by year"
        Me.dateydnbut.UseVisualStyleBackColor = False
        '
        'dateyupbut
        '
        Me.dateyupbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.dateyupbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.dateyupbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.dateyupbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.dateyupbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.dateyupbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.dateyupbut.ForeColor = System.Drawing.Color.Black
        Me.dateyupbut.Image = CType(resources.GetObject("dateyupbut.Image"), System.Drawing.Image)
        Me.dateyupbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.dateyupbut.Location = New System.Drawing.Point(204, 83)
        Me.dateyupbut.Name = "dateyupbut"
        Me.dateyupbut.Size = New System.Drawing.Size(44, 40)
        Me.dateyupbut.TabIndex = 5
        Me.dateyupbut.Tag = "Click to go up year by year"
        Me.dateyupbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.dateyupbut.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(15, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(232, 54)
        Me.Label9.TabIndex = 38
        Me.Label9.Text = "         SELECT MONTH           to move  transactions to."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'moveokbut
        '
        Me.moveokbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.moveokbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.moveokbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.moveokbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.moveokbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.moveokbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.moveokbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.moveokbut.ForeColor = System.Drawing.Color.Black
        Me.moveokbut.Image = Global.My.Resources.Resources.TICK
        Me.moveokbut.Location = New System.Drawing.Point(139, 179)
        Me.moveokbut.Name = "moveokbut"
        Me.moveokbut.Size = New System.Drawing.Size(109, 40)
        Me.moveokbut.TabIndex = 0
        Me.moveokbut.Tag = "click to move transaction to the month selected"
        Me.moveokbut.Text = " M&ove"
        Me.moveokbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.moveokbut.UseVisualStyleBackColor = False
        '
        'moveexitbut
        '
        Me.moveexitbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.moveexitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.moveexitbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.moveexitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.moveexitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.moveexitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.moveexitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.moveexitbut.ForeColor = System.Drawing.Color.Black
        Me.moveexitbut.Image = Global.My.Resources.Resources.EXIT1
        Me.moveexitbut.Location = New System.Drawing.Point(16, 179)
        Me.moveexitbut.Name = "moveexitbut"
        Me.moveexitbut.Size = New System.Drawing.Size(109, 40)
        Me.moveexitbut.TabIndex = 1
        Me.moveexitbut.Tag = "Click to exit screen"
        Me.moveexitbut.Text = "     E&xit"
        Me.moveexitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.moveexitbut.UseVisualStyleBackColor = False
        '
        'movednbut
        '
        Me.movednbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.movednbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.movednbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.movednbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.movednbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.movednbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.movednbut.ForeColor = System.Drawing.Color.Black
        Me.movednbut.Image = CType(resources.GetObject("movednbut.Image"), System.Drawing.Image)
        Me.movednbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.movednbut.Location = New System.Drawing.Point(16, 131)
        Me.movednbut.Name = "movednbut"
        Me.movednbut.Size = New System.Drawing.Size(44, 40)
        Me.movednbut.TabIndex = 2
        Me.movednbut.Tag = "Click to go down month by month"
        Me.movednbut.UseVisualStyleBackColor = False
        '
        'moveupbut
        '
        Me.moveupbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.moveupbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.moveupbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.moveupbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.moveupbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.moveupbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.moveupbut.ForeColor = System.Drawing.Color.Black
        Me.moveupbut.Image = CType(resources.GetObject("moveupbut.Image"), System.Drawing.Image)
        Me.moveupbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.moveupbut.Location = New System.Drawing.Point(204, 131)
        Me.moveupbut.Name = "moveupbut"
        Me.moveupbut.Size = New System.Drawing.Size(44, 40)
        Me.moveupbut.TabIndex = 3
        Me.moveupbut.Tag = "Click to go up month by month"
        Me.moveupbut.UseVisualStyleBackColor = False
        '
        'moveLabel
        '
        Me.moveLabel.BackColor = System.Drawing.Color.White
        Me.moveLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.moveLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.moveLabel.Location = New System.Drawing.Point(66, 131)
        Me.moveLabel.Name = "moveLabel"
        Me.moveLabel.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.moveLabel.Size = New System.Drawing.Size(132, 40)
        Me.moveLabel.TabIndex = 4
        Me.moveLabel.Tag = "Shows the month selected"
        Me.moveLabel.Text = "00-0000"
        Me.moveLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'deposlistpanel
        '
        Me.deposlistpanel.BackColor = System.Drawing.Color.Gray
        Me.deposlistpanel.BackgroundImage = Global.My.Resources.Resources.butqg1
        Me.deposlistpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.deposlistpanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.deposlistpanel.Controls.Add(Me.olddepositbut)
        Me.deposlistpanel.Controls.Add(Me.okdepbut)
        Me.deposlistpanel.Controls.Add(Me.exitdepbut)
        Me.deposlistpanel.Controls.Add(Me.Label17)
        Me.deposlistpanel.Controls.Add(Me.deposlist)
        Me.deposlistpanel.ForeColor = System.Drawing.Color.Silver
        Me.deposlistpanel.Location = New System.Drawing.Point(672, 45)
        Me.deposlistpanel.Name = "deposlistpanel"
        Me.deposlistpanel.Size = New System.Drawing.Size(303, 366)
        Me.deposlistpanel.TabIndex = 6
        Me.deposlistpanel.Visible = False
        '
        'olddepositbut
        '
        Me.olddepositbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.olddepositbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.olddepositbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.olddepositbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.olddepositbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.olddepositbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.olddepositbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.olddepositbut.ForeColor = System.Drawing.Color.Black
        Me.olddepositbut.Image = CType(resources.GetObject("olddepositbut.Image"), System.Drawing.Image)
        Me.olddepositbut.Location = New System.Drawing.Point(109, 297)
        Me.olddepositbut.Name = "olddepositbut"
        Me.olddepositbut.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.olddepositbut.Size = New System.Drawing.Size(85, 50)
        Me.olddepositbut.TabIndex = 1
        Me.olddepositbut.Tag = "Click to print deposit list"
        Me.olddepositbut.Text = " &Print Box"
        Me.olddepositbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.olddepositbut.UseVisualStyleBackColor = False
        '
        'okdepbut
        '
        Me.okdepbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.okdepbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.okdepbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.okdepbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.okdepbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.okdepbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okdepbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okdepbut.ForeColor = System.Drawing.Color.Black
        Me.okdepbut.Image = Global.My.Resources.Resources.TICK
        Me.okdepbut.Location = New System.Drawing.Point(202, 297)
        Me.okdepbut.Name = "okdepbut"
        Me.okdepbut.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.okdepbut.Size = New System.Drawing.Size(85, 50)
        Me.okdepbut.TabIndex = 1
        Me.okdepbut.Tag = "Click to show deposit list"
        Me.okdepbut.Text = "&Ok"
        Me.okdepbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.okdepbut.UseVisualStyleBackColor = False
        '
        'exitdepbut
        '
        Me.exitdepbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.exitdepbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitdepbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.exitdepbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.exitdepbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.exitdepbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitdepbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitdepbut.ForeColor = System.Drawing.Color.Black
        Me.exitdepbut.Image = Global.My.Resources.Resources.EXIT1
        Me.exitdepbut.Location = New System.Drawing.Point(16, 297)
        Me.exitdepbut.Name = "exitdepbut"
        Me.exitdepbut.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.exitdepbut.Size = New System.Drawing.Size(85, 50)
        Me.exitdepbut.TabIndex = 2
        Me.exitdepbut.Tag = "Click to exit deposit list"
        Me.exitdepbut.Text = " E&xit"
        Me.exitdepbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.exitdepbut.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(19, 14)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(265, 23)
        Me.Label17.TabIndex = 47
        Me.Label17.Text = "Select Deposit List"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'deposlist
        '
        Me.deposlist.BackColor = System.Drawing.SystemColors.Control
        Me.deposlist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.deposlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deposlist.FullRowSelect = True
        Me.deposlist.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.deposlist.HideSelection = False
        Me.deposlist.Location = New System.Drawing.Point(15, 38)
        Me.deposlist.MultiSelect = False
        Me.deposlist.Name = "deposlist"
        Me.deposlist.Size = New System.Drawing.Size(272, 252)
        Me.deposlist.TabIndex = 0
        Me.deposlist.UseCompatibleStateImageBehavior = False
        Me.deposlist.View = System.Windows.Forms.View.Details
        Me.deposlist.VirtualMode = True
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Dep.Number"
        Me.ColumnHeader1.Width = 90
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Date y-m-d "
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Total"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = ""
        '
        'toppanel
        '
        Me.toppanel.BackColor = System.Drawing.Color.Silver
        Me.toppanel.BackgroundImage = Global.My.Resources.Resources.butbar1
        Me.toppanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.toppanel.Controls.Add(Me.topbutpanel)
        Me.toppanel.Controls.Add(Me.topdatePanel)
        Me.toppanel.Controls.Add(Me.Label3)
        Me.toppanel.Controls.Add(Me.Label2)
        Me.toppanel.Controls.Add(Me.toplabel)
        Me.toppanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toppanel.Location = New System.Drawing.Point(0, 0)
        Me.toppanel.Name = "toppanel"
        Me.toppanel.Size = New System.Drawing.Size(1012, 42)
        Me.toppanel.TabIndex = 0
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
        Me.helpBut.BackgroundImage = Global.My.Resources.Resources.buthelp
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
        Me.tmaxbut.BackgroundImage = Global.My.Resources.Resources.butmax1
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
        Me.texitbut.BackgroundImage = Global.My.Resources.Resources.butexit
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
        Me.Tminbut.BackgroundImage = Global.My.Resources.Resources.butmin1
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
        'topdatePanel
        '
        Me.topdatePanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.topdatePanel.Controls.Add(Me.dateMdnbut)
        Me.topdatePanel.Controls.Add(Me.dateMupbut)
        Me.topdatePanel.Controls.Add(Me.datelabel)
        Me.topdatePanel.Location = New System.Drawing.Point(9, 2)
        Me.topdatePanel.Name = "topdatePanel"
        Me.topdatePanel.Size = New System.Drawing.Size(192, 37)
        Me.topdatePanel.TabIndex = 63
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
        Me.datelabel.Location = New System.Drawing.Point(39, 2)
        Me.datelabel.Name = "datelabel"
        Me.datelabel.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.datelabel.Size = New System.Drawing.Size(111, 30)
        Me.datelabel.TabIndex = 2
        Me.datelabel.Tag = "shows current month you are working in"
        Me.datelabel.Text = "00-0000"
        Me.datelabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(844, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 65
        Me.Label3.Tag = "Income in blue    Expenses in green in list"
        Me.Label3.Text = "+ Inc."
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(845, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 64
        Me.Label2.Tag = "Income in blue    Expenses in green in list"
        Me.Label2.Text = "- Exp."
        '
        'toplabel
        '
        Me.toplabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.toplabel.BackColor = System.Drawing.Color.Transparent
        Me.toplabel.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toplabel.ForeColor = System.Drawing.Color.Black
        Me.toplabel.Location = New System.Drawing.Point(193, 0)
        Me.toplabel.Name = "toplabel"
        Me.toplabel.Size = New System.Drawing.Size(655, 42)
        Me.toplabel.TabIndex = 2
        Me.toplabel.Text = "List Screen"
        Me.toplabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'totalPanel
        '
        Me.totalPanel.BackColor = System.Drawing.Color.Silver
        Me.totalPanel.BackgroundImage = Global.My.Resources.Resources.butbar1
        Me.totalPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.totalPanel.Controls.Add(Me.refreshBut)
        Me.totalPanel.Controls.Add(Me.changebalbut)
        Me.totalPanel.Controls.Add(Me.taggedbut)
        Me.totalPanel.Controls.Add(Me.nottagbut)
        Me.totalPanel.Controls.Add(Me.bkLabel)
        Me.totalPanel.Controls.Add(Me.banktotLabel)
        Me.totalPanel.Controls.Add(Me.Label7)
        Me.totalPanel.Controls.Add(Me.Label6)
        Me.totalPanel.Controls.Add(Me.Label5)
        Me.totalPanel.Controls.Add(Me.taxLabel)
        Me.totalPanel.Controls.Add(Me.perLabel)
        Me.totalPanel.Controls.Add(Me.totLabel)
        Me.totalPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.totalPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalPanel.Location = New System.Drawing.Point(0, 409)
        Me.totalPanel.Name = "totalPanel"
        Me.totalPanel.Size = New System.Drawing.Size(1012, 39)
        Me.totalPanel.TabIndex = 3
        '
        'refreshBut
        '
        Me.refreshBut.BackColor = System.Drawing.Color.Gainsboro
        Me.refreshBut.BackgroundImage = CType(resources.GetObject("refreshBut.BackgroundImage"), System.Drawing.Image)
        Me.refreshBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.refreshBut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.refreshBut.FlatAppearance.BorderSize = 0
        Me.refreshBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.refreshBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.refreshBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.refreshBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refreshBut.ForeColor = System.Drawing.Color.Black
        Me.refreshBut.Location = New System.Drawing.Point(8, 7)
        Me.refreshBut.Name = "refreshBut"
        Me.refreshBut.Size = New System.Drawing.Size(62, 26)
        Me.refreshBut.TabIndex = 8
        Me.refreshBut.Tag = "This button Reloads the  data from Disk and refreshs the list."
        Me.refreshBut.Text = "Refresh"
        Me.refreshBut.UseVisualStyleBackColor = False
        '
        'changebalbut
        '
        Me.changebalbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.changebalbut.BackgroundImage = CType(resources.GetObject("changebalbut.BackgroundImage"), System.Drawing.Image)
        Me.changebalbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.changebalbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.changebalbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changebalbut.ForeColor = System.Drawing.Color.White
        Me.changebalbut.Location = New System.Drawing.Point(231, 6)
        Me.changebalbut.Name = "changebalbut"
        Me.changebalbut.Size = New System.Drawing.Size(29, 26)
        Me.changebalbut.TabIndex = 2
        Me.changebalbut.Tag = "Click to change reconciled balance for bank account"
        Me.changebalbut.Text = "    C "
        Me.changebalbut.UseVisualStyleBackColor = False
        '
        'taggedbut
        '
        Me.taggedbut.BackColor = System.Drawing.Color.Gainsboro
        Me.taggedbut.BackgroundImage = CType(resources.GetObject("taggedbut.BackgroundImage"), System.Drawing.Image)
        Me.taggedbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.taggedbut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.taggedbut.FlatAppearance.BorderSize = 0
        Me.taggedbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.taggedbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.taggedbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.taggedbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taggedbut.ForeColor = System.Drawing.Color.Black
        Me.taggedbut.Location = New System.Drawing.Point(369, 7)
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
        Me.nottagbut.BackColor = System.Drawing.Color.Gainsboro
        Me.nottagbut.BackgroundImage = CType(resources.GetObject("nottagbut.BackgroundImage"), System.Drawing.Image)
        Me.nottagbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.nottagbut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.nottagbut.FlatAppearance.BorderSize = 0
        Me.nottagbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.nottagbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.nottagbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.nottagbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nottagbut.ForeColor = System.Drawing.Color.Black
        Me.nottagbut.Location = New System.Drawing.Point(433, 7)
        Me.nottagbut.Name = "nottagbut"
        Me.nottagbut.Size = New System.Drawing.Size(66, 26)
        Me.nottagbut.TabIndex = 1
        Me.nottagbut.Tag = "This button shows the total of all listed transactions in grey to the right."
        Me.nottagbut.Text = "All &Listed"
        Me.nottagbut.UseVisualStyleBackColor = False
        '
        'bkLabel
        '
        Me.bkLabel.BackColor = System.Drawing.Color.Gray
        Me.bkLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.bkLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bkLabel.ForeColor = System.Drawing.Color.White
        Me.bkLabel.Location = New System.Drawing.Point(77, 8)
        Me.bkLabel.Name = "bkLabel"
        Me.bkLabel.Size = New System.Drawing.Size(154, 24)
        Me.bkLabel.TabIndex = 7
        Me.bkLabel.Text = " Bank Reconciled Total"
        Me.bkLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'banktotLabel
        '
        Me.banktotLabel.BackColor = System.Drawing.Color.Lavender
        Me.banktotLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.banktotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.banktotLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.banktotLabel.Location = New System.Drawing.Point(261, 8)
        Me.banktotLabel.Name = "banktotLabel"
        Me.banktotLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.banktotLabel.Size = New System.Drawing.Size(100, 24)
        Me.banktotLabel.TabIndex = 6
        Me.banktotLabel.Tag = "This is the reconcilled bank balance"
        Me.banktotLabel.Text = "0.00"
        Me.banktotLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Gray
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(507, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 24)
        Me.Label7.TabIndex = 5
        Me.Label7.Tag = ""
        Me.Label7.Text = "Personal"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Gray
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(692, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 24)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Tax"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Gray
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(833, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 24)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Total"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'taxLabel
        '
        Me.taxLabel.BackColor = System.Drawing.Color.Lavender
        Me.taxLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.taxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taxLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.taxLabel.Location = New System.Drawing.Point(733, 8)
        Me.taxLabel.Name = "taxLabel"
        Me.taxLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.taxLabel.Size = New System.Drawing.Size(91, 24)
        Me.taxLabel.TabIndex = 2
        Me.taxLabel.Text = "0.00"
        Me.taxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'perLabel
        '
        Me.perLabel.BackColor = System.Drawing.Color.Lavender
        Me.perLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.perLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.perLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.perLabel.Location = New System.Drawing.Point(578, 8)
        Me.perLabel.Name = "perLabel"
        Me.perLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.perLabel.Size = New System.Drawing.Size(105, 24)
        Me.perLabel.TabIndex = 1
        Me.perLabel.Text = "0.00"
        Me.perLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'totLabel
        '
        Me.totLabel.BackColor = System.Drawing.Color.Lavender
        Me.totLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.totLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.totLabel.Location = New System.Drawing.Point(888, 8)
        Me.totLabel.Name = "totLabel"
        Me.totLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.totLabel.Size = New System.Drawing.Size(105, 24)
        Me.totLabel.TabIndex = 0
        Me.totLabel.Text = "0.00"
        Me.totLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'depostotPanel
        '
        Me.depostotPanel.BackColor = System.Drawing.Color.Silver
        Me.depostotPanel.BackgroundImage = Global.My.Resources.Resources.butbar1
        Me.depostotPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.depostotPanel.Controls.Add(Me.dRefreshBut)
        Me.depostotPanel.Controls.Add(Me.OtherCK)
        Me.depostotPanel.Controls.Add(Me.ChequeCK)
        Me.depostotPanel.Controls.Add(Me.CashCK)
        Me.depostotPanel.Controls.Add(Me.Label16)
        Me.depostotPanel.Controls.Add(Me.Label15)
        Me.depostotPanel.Controls.Add(Me.Label14)
        Me.depostotPanel.Controls.Add(Me.Label13)
        Me.depostotPanel.Controls.Add(Me.depostotlabel)
        Me.depostotPanel.Controls.Add(Me.othertotlabel)
        Me.depostotPanel.Controls.Add(Me.ChequetotLabel)
        Me.depostotPanel.Controls.Add(Me.cashtotLabel)
        Me.depostotPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.depostotPanel.Location = New System.Drawing.Point(0, 448)
        Me.depostotPanel.Name = "depostotPanel"
        Me.depostotPanel.Size = New System.Drawing.Size(1012, 64)
        Me.depostotPanel.TabIndex = 4
        Me.depostotPanel.Visible = False
        '
        'dRefreshBut
        '
        Me.dRefreshBut.BackColor = System.Drawing.Color.Gainsboro
        Me.dRefreshBut.BackgroundImage = CType(resources.GetObject("dRefreshBut.BackgroundImage"), System.Drawing.Image)
        Me.dRefreshBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.dRefreshBut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.dRefreshBut.FlatAppearance.BorderSize = 0
        Me.dRefreshBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.dRefreshBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.dRefreshBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.dRefreshBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dRefreshBut.ForeColor = System.Drawing.Color.Black
        Me.dRefreshBut.Location = New System.Drawing.Point(11, 17)
        Me.dRefreshBut.Name = "dRefreshBut"
        Me.dRefreshBut.Size = New System.Drawing.Size(62, 30)
        Me.dRefreshBut.TabIndex = 9
        Me.dRefreshBut.Tag = "This button Reloads the  data from Disk and refreshs the list."
        Me.dRefreshBut.Text = "Refresh"
        Me.dRefreshBut.UseVisualStyleBackColor = False
        '
        'OtherCK
        '
        Me.OtherCK.AutoSize = True
        Me.OtherCK.BackColor = System.Drawing.Color.Transparent
        Me.OtherCK.Checked = True
        Me.OtherCK.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OtherCK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OtherCK.Location = New System.Drawing.Point(567, 37)
        Me.OtherCK.Name = "OtherCK"
        Me.OtherCK.Size = New System.Drawing.Size(218, 17)
        Me.OtherCK.TabIndex = 2
        Me.OtherCK.Tag = "Tick this option to remove all other transactions from bank deposit list printout." & _
    "  Note will not remove from full office copy printout."
        Me.OtherCK.Text = "Tick to remove Other from Bank printout."
        Me.OtherCK.UseVisualStyleBackColor = False
        '
        'ChequeCK
        '
        Me.ChequeCK.AutoSize = True
        Me.ChequeCK.BackColor = System.Drawing.Color.Transparent
        Me.ChequeCK.Location = New System.Drawing.Point(327, 37)
        Me.ChequeCK.Name = "ChequeCK"
        Me.ChequeCK.Size = New System.Drawing.Size(233, 17)
        Me.ChequeCK.TabIndex = 1
        Me.ChequeCK.Tag = "Tick this option to remove cheque transactions from bank deposit list printout.  " & _
    "Note will not remove from full office copy printout."
        Me.ChequeCK.Text = "Tick to remove cheques from Bank printout."
        Me.ChequeCK.UseVisualStyleBackColor = False
        '
        'CashCK
        '
        Me.CashCK.AutoSize = True
        Me.CashCK.BackColor = System.Drawing.Color.Transparent
        Me.CashCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CashCK.Location = New System.Drawing.Point(89, 37)
        Me.CashCK.Name = "CashCK"
        Me.CashCK.Size = New System.Drawing.Size(215, 17)
        Me.CashCK.TabIndex = 0
        Me.CashCK.Tag = "Tick this option to remove cash transactions from bank deposit list printout.  No" & _
    "te will not remove from full office copy printout."
        Me.CashCK.Text = "Tick to remove cash from Bank printout."
        Me.CashCK.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Khaki
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(804, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 22)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Total"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Khaki
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(566, 12)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 22)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Other"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Khaki
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(327, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(66, 22)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Cheque"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Khaki
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(89, 12)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 22)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Cash"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'depostotlabel
        '
        Me.depostotlabel.BackColor = System.Drawing.Color.White
        Me.depostotlabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.depostotlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.depostotlabel.ForeColor = System.Drawing.Color.Black
        Me.depostotlabel.Location = New System.Drawing.Point(868, 12)
        Me.depostotlabel.Name = "depostotlabel"
        Me.depostotlabel.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.depostotlabel.Size = New System.Drawing.Size(119, 22)
        Me.depostotlabel.TabIndex = 3
        Me.depostotlabel.Text = "0"
        Me.depostotlabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'othertotlabel
        '
        Me.othertotlabel.BackColor = System.Drawing.Color.White
        Me.othertotlabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.othertotlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.othertotlabel.ForeColor = System.Drawing.Color.Black
        Me.othertotlabel.Location = New System.Drawing.Point(630, 12)
        Me.othertotlabel.Name = "othertotlabel"
        Me.othertotlabel.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.othertotlabel.Size = New System.Drawing.Size(119, 22)
        Me.othertotlabel.TabIndex = 2
        Me.othertotlabel.Text = "0"
        Me.othertotlabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChequetotLabel
        '
        Me.ChequetotLabel.BackColor = System.Drawing.Color.White
        Me.ChequetotLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ChequetotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChequetotLabel.ForeColor = System.Drawing.Color.Black
        Me.ChequetotLabel.Location = New System.Drawing.Point(394, 12)
        Me.ChequetotLabel.Name = "ChequetotLabel"
        Me.ChequetotLabel.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.ChequetotLabel.Size = New System.Drawing.Size(119, 22)
        Me.ChequetotLabel.TabIndex = 1
        Me.ChequetotLabel.Text = "0"
        Me.ChequetotLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cashtotLabel
        '
        Me.cashtotLabel.BackColor = System.Drawing.Color.White
        Me.cashtotLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cashtotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cashtotLabel.ForeColor = System.Drawing.Color.Black
        Me.cashtotLabel.Location = New System.Drawing.Point(153, 12)
        Me.cashtotLabel.Name = "cashtotLabel"
        Me.cashtotLabel.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.cashtotLabel.Size = New System.Drawing.Size(119, 22)
        Me.cashtotLabel.TabIndex = 0
        Me.cashtotLabel.Text = "0"
        Me.cashtotLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'botpanel
        '
        Me.botpanel.BackColor = System.Drawing.Color.Silver
        Me.botpanel.BackgroundImage = Global.My.Resources.Resources.butbar1
        Me.botpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botpanel.Controls.Add(Me.Label1)
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 661)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(1012, 38)
        Me.botpanel.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1012, 1)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Label1"
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Gainsboro
        Me.helpbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.helpbox.ForeColor = System.Drawing.Color.Black
        Me.helpbox.Location = New System.Drawing.Point(13, 11)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(985, 16)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Tag = "GarroNex Software  08 5550 0100          info@garronex.example"
        Me.helpbox.Text = "GarroNex Software  08 5550 0100 "
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'listForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1012, 699)
        Me.ControlBox = False
        Me.Controls.Add(Me.movePanel)
        Me.Controls.Add(Me.deposlistpanel)
        Me.Controls.Add(Me.Listall)
        Me.Controls.Add(Me.toppanel)
        Me.Controls.Add(Me.totalPanel)
        Me.Controls.Add(Me.depostotPanel)
        Me.Controls.Add(Me.deposPanel)
        Me.Controls.Add(Me.listPanel)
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
        Me.listPanel.ResumeLayout(False)
        Me.deposPanel.ResumeLayout(False)
        Me.movePanel.ResumeLayout(False)
        Me.deposlistpanel.ResumeLayout(False)
        Me.toppanel.ResumeLayout(False)
        Me.toppanel.PerformLayout()
        Me.topbutpanel.ResumeLayout(False)
        Me.topdatePanel.ResumeLayout(False)
        Me.totalPanel.ResumeLayout(False)
        Me.depostotPanel.ResumeLayout(False)
        Me.depostotPanel.PerformLayout()
        Me.botpanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
