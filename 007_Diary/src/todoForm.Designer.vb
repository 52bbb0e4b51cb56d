<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class todoForm
    Inherits System.Windows.Forms.Form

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(todoForm))
        Me.ToDoList = New System.Windows.Forms.ListView()
        Me.priocol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Donecol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.NameCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DateCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.contactCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.addressCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.totalPanel = New System.Windows.Forms.Panel()
        Me.AlarmLabel = New System.Windows.Forms.Label()
        Me.MobLabel = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.contactLabel = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PhLabel = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.actLabel = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.alarmLab = New System.Windows.Forms.Label()
        Me.butPanel = New System.Windows.Forms.Panel()
        Me.custBut = New System.Windows.Forms.Button()
        Me.daylistBut = New System.Windows.Forms.Button()
        Me.contactListBut = New System.Windows.Forms.Button()
        Me.allBut = New System.Windows.Forms.Button()
        Me.printBut = New System.Windows.Forms.Button()
        Me.removeTodoBut = New System.Windows.Forms.Button()
        Me.FindBut = New System.Windows.Forms.Button()
        Me.ExitBut = New System.Windows.Forms.Button()
        Me.botPanel = New System.Windows.Forms.Panel()
        Me.MemoBut = New System.Windows.Forms.Button()
        Me.phBut = New System.Windows.Forms.Button()
        Me.credBut = New System.Windows.Forms.Button()
        Me.abkbut = New System.Windows.Forms.Button()
        Me.pointbut = New System.Windows.Forms.Button()
        Me.ordbut = New System.Windows.Forms.Button()
        Me.pricebut = New System.Windows.Forms.Button()
        Me.invbut = New System.Windows.Forms.Button()
        Me.Helpbox = New System.Windows.Forms.Label()
        Me.toppanel = New System.Windows.Forms.Panel()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.findLabel = New System.Windows.Forms.Label()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.toplabel = New System.Windows.Forms.Label()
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
        Me.totalPanel.SuspendLayout
        Me.butPanel.SuspendLayout
        Me.botPanel.SuspendLayout
        Me.toppanel.SuspendLayout
        Me.topbutpanel.SuspendLayout
        Me.scrollPanel.SuspendLayout
        Me.SuspendLayout
        '
        'ToDoList
        '
        Me.ToDoList.Alignment = System.Windows.Forms.ListViewAlignment.[Default]
        Me.ToDoList.AllowColumnReorder = true
        Me.ToDoList.AutoArrange = false
        Me.ToDoList.BackColor = System.Drawing.Color.FromArgb(CType(CType(236,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(221,Byte),Integer))
        Me.ToDoList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.priocol, Me.Donecol, Me.NameCol, Me.DateCol, Me.contactCol, Me.addressCol})
        Me.ToDoList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToDoList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ToDoList.ForeColor = System.Drawing.Color.Black
        Me.ToDoList.FullRowSelect = true
        Me.ToDoList.GridLines = true
        Me.ToDoList.HideSelection = false
        Me.ToDoList.Location = New System.Drawing.Point(0, 42)
        Me.ToDoList.Margin = New System.Windows.Forms.Padding(0)
        Me.ToDoList.Name = "ToDoList"
        Me.ToDoList.Size = New System.Drawing.Size(955, 483)
        Me.ToDoList.TabIndex = 81
        Me.ToDoList.Tag = "To highlight more than 1 Invoice, hold down the [Ctrl] key and click.    To Sort l"& _ 
    "ist click on the column header.   Just drag column at top to move column.      "
        Me.ToDoList.UseCompatibleStateImageBehavior = false
        Me.ToDoList.View = System.Windows.Forms.View.Details
        Me.ToDoList.VirtualMode = true
        '
        'priocol
        '
        Me.priocol.Text = "*Priority"
        Me.priocol.Width = 55
        '
        'Donecol
        '
        Me.Donecol.Text = "  Done By"
        Me.Donecol.Width = 110
        '
        'NameCol
        '
        Me.NameCol.Text = "    Name"
        Me.NameCol.Width = 245
        '
        'DateCol
        '
        Me.DateCol.Text = "  Diary Date"
        Me.DateCol.Width = 145
        '
        'contactCol
        '
        Me.contactCol.Text = "  Description"
        Me.contactCol.Width = 380
        '
        'addressCol
        '
        Me.addressCol.Text = "  Address"
        Me.addressCol.Width = 500
        '
        'Timer1
        '
        '
        'totalPanel
        '
        Me.totalPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(162,Byte),Integer), CType(CType(199,Byte),Integer), CType(CType(158,Byte),Integer))
        Me.totalPanel.BackgroundImage = CType(resources.GetObject("totalPanel.BackgroundImage"),System.Drawing.Image)
        Me.totalPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.totalPanel.Controls.Add(Me.AlarmLabel)
        Me.totalPanel.Controls.Add(Me.MobLabel)
        Me.totalPanel.Controls.Add(Me.Label3)
        Me.totalPanel.Controls.Add(Me.contactLabel)
        Me.totalPanel.Controls.Add(Me.Label7)
        Me.totalPanel.Controls.Add(Me.PhLabel)
        Me.totalPanel.Controls.Add(Me.Label4)
        Me.totalPanel.Controls.Add(Me.actLabel)
        Me.totalPanel.Controls.Add(Me.Label2)
        Me.totalPanel.Controls.Add(Me.alarmLab)
        Me.totalPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.totalPanel.Location = New System.Drawing.Point(0, 525)
        Me.totalPanel.Name = "totalPanel"
        Me.totalPanel.Size = New System.Drawing.Size(1008, 40)
        Me.totalPanel.TabIndex = 80
        '
        'AlarmLabel
        '
        Me.AlarmLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.AlarmLabel.BackColor = System.Drawing.Color.MintCream
        Me.AlarmLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.AlarmLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.AlarmLabel.ForeColor = System.Drawing.Color.DarkGreen
        Me.AlarmLabel.Location = New System.Drawing.Point(943, 11)
        Me.AlarmLabel.Name = "AlarmLabel"
        Me.AlarmLabel.Size = New System.Drawing.Size(48, 18)
        Me.AlarmLabel.TabIndex = 23
        Me.AlarmLabel.Tag = ""
        Me.AlarmLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MobLabel
        '
        Me.MobLabel.BackColor = System.Drawing.Color.MintCream
        Me.MobLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.MobLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MobLabel.ForeColor = System.Drawing.Color.DarkGreen
        Me.MobLabel.Location = New System.Drawing.Point(280, 11)
        Me.MobLabel.Name = "MobLabel"
        Me.MobLabel.Size = New System.Drawing.Size(105, 18)
        Me.MobLabel.TabIndex = 21
        Me.MobLabel.Tag = "Double Click to Dial Number."
        Me.MobLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label3.Location = New System.Drawing.Point(245, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 18)
        Me.Label3.TabIndex = 20
        Me.Label3.Tag = "Example Software  0400000000          info@software.example"
        Me.Label3.Text = "Mob."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contactLabel
        '
        Me.contactLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.contactLabel.BackColor = System.Drawing.Color.MintCream
        Me.contactLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.contactLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.contactLabel.ForeColor = System.Drawing.Color.DarkGreen
        Me.contactLabel.Location = New System.Drawing.Point(449, 11)
        Me.contactLabel.Name = "contactLabel"
        Me.contactLabel.Size = New System.Drawing.Size(447, 18)
        Me.contactLabel.TabIndex = 19
        Me.contactLabel.Tag = ""
        Me.contactLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label7.Location = New System.Drawing.Point(398, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 18)
        Me.Label7.TabIndex = 18
        Me.Label7.Tag = "Example Software  0400000000          info@software.example"
        Me.Label7.Text = "Contact"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PhLabel
        '
        Me.PhLabel.BackColor = System.Drawing.Color.MintCream
        Me.PhLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PhLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.PhLabel.ForeColor = System.Drawing.Color.DarkGreen
        Me.PhLabel.Location = New System.Drawing.Point(128, 11)
        Me.PhLabel.Name = "PhLabel"
        Me.PhLabel.Size = New System.Drawing.Size(105, 18)
        Me.PhLabel.TabIndex = 17
        Me.PhLabel.Tag = "Double Click to Dial Number."
        Me.PhLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label4.Location = New System.Drawing.Point(99, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 18)
        Me.Label4.TabIndex = 16
        Me.Label4.Tag = "Example Software  0400000000          info@software.example"
        Me.Label4.Text = "Ph."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'actLabel
        '
        Me.actLabel.BackColor = System.Drawing.Color.MintCream
        Me.actLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.actLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.actLabel.ForeColor = System.Drawing.Color.DarkGreen
        Me.actLabel.Location = New System.Drawing.Point(41, 11)
        Me.actLabel.Name = "actLabel"
        Me.actLabel.Size = New System.Drawing.Size(48, 18)
        Me.actLabel.TabIndex = 15
        Me.actLabel.Tag = ""
        Me.actLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label2.Location = New System.Drawing.Point(10, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 18)
        Me.Label2.TabIndex = 14
        Me.Label2.Tag = "Example Software  0400000000          info@software.example"
        Me.Label2.Text = "Act. "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'alarmLab
        '
        Me.alarmLab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.alarmLab.BackColor = System.Drawing.Color.Transparent
        Me.alarmLab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.alarmLab.ForeColor = System.Drawing.Color.DarkGreen
        Me.alarmLab.Location = New System.Drawing.Point(902, 11)
        Me.alarmLab.Name = "alarmLab"
        Me.alarmLab.Size = New System.Drawing.Size(39, 18)
        Me.alarmLab.TabIndex = 22
        Me.alarmLab.Tag = "Example Software  0400000000          info@software.example"
        Me.alarmLab.Text = "Alarm "
        Me.alarmLab.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'butPanel
        '
        Me.butPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(162,Byte),Integer), CType(CType(199,Byte),Integer), CType(CType(158,Byte),Integer))
        Me.butPanel.BackgroundImage = CType(resources.GetObject("butPanel.BackgroundImage"),System.Drawing.Image)
        Me.butPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butPanel.Controls.Add(Me.custBut)
        Me.butPanel.Controls.Add(Me.daylistBut)
        Me.butPanel.Controls.Add(Me.contactListBut)
        Me.butPanel.Controls.Add(Me.allBut)
        Me.butPanel.Controls.Add(Me.printBut)
        Me.butPanel.Controls.Add(Me.removeTodoBut)
        Me.butPanel.Controls.Add(Me.FindBut)
        Me.butPanel.Controls.Add(Me.ExitBut)
        Me.butPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.butPanel.Location = New System.Drawing.Point(0, 565)
        Me.butPanel.Name = "butPanel"
        Me.butPanel.Size = New System.Drawing.Size(1008, 80)
        Me.butPanel.TabIndex = 79
        '
        'custBut
        '
        Me.custBut.BackColor = System.Drawing.Color.Transparent
        Me.custBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.custBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.custBut.FlatAppearance.BorderSize = 0
        Me.custBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.custBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.custBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.custBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.custBut.ForeColor = System.Drawing.Color.DarkGreen
        Me.custBut.Image = CType(resources.GetObject("custBut.Image"),System.Drawing.Image)
        Me.custBut.Location = New System.Drawing.Point(263, 6)
        Me.custBut.Name = "custBut"
        Me.custBut.Size = New System.Drawing.Size(106, 69)
        Me.custBut.TabIndex = 2
        Me.custBut.Tag = "Click to Show Contact's Details to View or Change."
        Me.custBut.Text = "View Contact"
        Me.custBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.custBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.custBut.UseVisualStyleBackColor = false
        '
        'daylistBut
        '
        Me.daylistBut.BackColor = System.Drawing.Color.Transparent
        Me.daylistBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.daylistBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.daylistBut.FlatAppearance.BorderSize = 0
        Me.daylistBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.daylistBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.daylistBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.daylistBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.daylistBut.ForeColor = System.Drawing.Color.DarkGreen
        Me.daylistBut.Image = CType(resources.GetObject("daylistBut.Image"),System.Drawing.Image)
        Me.daylistBut.Location = New System.Drawing.Point(635, 6)
        Me.daylistBut.Name = "daylistBut"
        Me.daylistBut.Size = New System.Drawing.Size(106, 69)
        Me.daylistBut.TabIndex = 5
        Me.daylistBut.Tag = "Click to Show Day Listing for Selected Appointment day."
        Me.daylistBut.Text = "Show Day List for Appointment"
        Me.daylistBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.daylistBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.daylistBut.UseCompatibleTextRendering = true
        Me.daylistBut.UseVisualStyleBackColor = false
        '
        'contactListBut
        '
        Me.contactListBut.BackColor = System.Drawing.Color.Transparent
        Me.contactListBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.contactListBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.contactListBut.FlatAppearance.BorderSize = 0
        Me.contactListBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.contactListBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.contactListBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.contactListBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.contactListBut.ForeColor = System.Drawing.Color.DarkGreen
        Me.contactListBut.Image = CType(resources.GetObject("contactListBut.Image"),System.Drawing.Image)
        Me.contactListBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.contactListBut.Location = New System.Drawing.Point(883, 6)
        Me.contactListBut.Name = "contactListBut"
        Me.contactListBut.Size = New System.Drawing.Size(106, 69)
        Me.contactListBut.TabIndex = 7
        Me.contactListBut.Tag = "Click to Show the contacts list."
        Me.contactListBut.Text = "Show Contacts List"
        Me.contactListBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.contactListBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.contactListBut.UseVisualStyleBackColor = false
        '
        'allBut
        '
        Me.allBut.BackColor = System.Drawing.Color.Transparent
        Me.allBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.allBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.allBut.FlatAppearance.BorderSize = 0
        Me.allBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.allBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.allBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.allBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.allBut.ForeColor = System.Drawing.Color.DarkGreen
        Me.allBut.Image = CType(resources.GetObject("allBut.Image"),System.Drawing.Image)
        Me.allBut.Location = New System.Drawing.Point(139, 6)
        Me.allBut.Name = "allBut"
        Me.allBut.Size = New System.Drawing.Size(106, 69)
        Me.allBut.TabIndex = 1
        Me.allBut.Tag = "Click to Show or Change Appointment details"
        Me.allBut.Text = "Show Appointment"
        Me.allBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.allBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.allBut.UseVisualStyleBackColor = false
        '
        'printBut
        '
        Me.printBut.BackColor = System.Drawing.Color.Transparent
        Me.printBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.printBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.printBut.FlatAppearance.BorderSize = 0
        Me.printBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.printBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.printBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.printBut.ForeColor = System.Drawing.Color.DarkGreen
        Me.printBut.Image = CType(resources.GetObject("printBut.Image"),System.Drawing.Image)
        Me.printBut.Location = New System.Drawing.Point(759, 6)
        Me.printBut.Name = "printBut"
        Me.printBut.Size = New System.Drawing.Size(106, 69)
        Me.printBut.TabIndex = 6
        Me.printBut.Tag = "Click to Print the Highlighted Contacts or the List.  If more than one is Selecte"& _
    "d then that list can be Printed."
        Me.printBut.Text = "&Print One or Print List"
        Me.printBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.printBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printBut.UseVisualStyleBackColor = false
        '
        'removeTodoBut
        '
        Me.removeTodoBut.BackColor = System.Drawing.Color.Transparent
        Me.removeTodoBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.removeTodoBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.removeTodoBut.FlatAppearance.BorderSize = 0
        Me.removeTodoBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.removeTodoBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.removeTodoBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.removeTodoBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.removeTodoBut.ForeColor = System.Drawing.Color.DarkGreen
        Me.removeTodoBut.Image = CType(resources.GetObject("removeTodoBut.Image"),System.Drawing.Image)
        Me.removeTodoBut.Location = New System.Drawing.Point(387, 6)
        Me.removeTodoBut.Name = "removeTodoBut"
        Me.removeTodoBut.Size = New System.Drawing.Size(106, 69)
        Me.removeTodoBut.TabIndex = 3
        Me.removeTodoBut.Tag = "Click to Remove from the ToDo list as job has been done."
        Me.removeTodoBut.Text = "Remove ToDo"
        Me.removeTodoBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.removeTodoBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.removeTodoBut.UseVisualStyleBackColor = false
        '
        'FindBut
        '
        Me.FindBut.BackColor = System.Drawing.Color.Transparent
        Me.FindBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.FindBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.FindBut.FlatAppearance.BorderSize = 0
        Me.FindBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.FindBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.FindBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FindBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FindBut.ForeColor = System.Drawing.Color.DarkGreen
        Me.FindBut.Image = CType(resources.GetObject("FindBut.Image"),System.Drawing.Image)
        Me.FindBut.Location = New System.Drawing.Point(511, 6)
        Me.FindBut.Name = "FindBut"
        Me.FindBut.Size = New System.Drawing.Size(106, 69)
        Me.FindBut.TabIndex = 4
        Me.FindBut.Tag = "Click to find an Appointment, All found are highlighted in red."
        Me.FindBut.Text = "Find"
        Me.FindBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FindBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.FindBut.UseVisualStyleBackColor = false
        '
        'ExitBut
        '
        Me.ExitBut.BackColor = System.Drawing.Color.Transparent
        Me.ExitBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ExitBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.ExitBut.FlatAppearance.BorderSize = 0
        Me.ExitBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.ExitBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.ExitBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ExitBut.ForeColor = System.Drawing.Color.DarkGreen
        Me.ExitBut.Image = CType(resources.GetObject("ExitBut.Image"),System.Drawing.Image)
        Me.ExitBut.Location = New System.Drawing.Point(15, 6)
        Me.ExitBut.Name = "ExitBut"
        Me.ExitBut.Size = New System.Drawing.Size(106, 69)
        Me.ExitBut.TabIndex = 0
        Me.ExitBut.Tag = "Click to return to the Diary Main Window."
        Me.ExitBut.Text = "E&xit"
        Me.ExitBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ExitBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ExitBut.UseVisualStyleBackColor = false
        '
        'botPanel
        '
        Me.botPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.botPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botPanel.Controls.Add(Me.MemoBut)
        Me.botPanel.Controls.Add(Me.phBut)
        Me.botPanel.Controls.Add(Me.credBut)
        Me.botPanel.Controls.Add(Me.abkbut)
        Me.botPanel.Controls.Add(Me.pointbut)
        Me.botPanel.Controls.Add(Me.ordbut)
        Me.botPanel.Controls.Add(Me.pricebut)
        Me.botPanel.Controls.Add(Me.invbut)
        Me.botPanel.Controls.Add(Me.Helpbox)
        Me.botPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botPanel.Location = New System.Drawing.Point(0, 645)
        Me.botPanel.Name = "botPanel"
        Me.botPanel.Size = New System.Drawing.Size(1008, 39)
        Me.botPanel.TabIndex = 78
        '
        'MemoBut
        '
        Me.MemoBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.MemoBut.BackColor = System.Drawing.Color.Transparent
        Me.MemoBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MemoBut.FlatAppearance.BorderSize = 0
        Me.MemoBut.Image = CType(resources.GetObject("MemoBut.Image"),System.Drawing.Image)
        Me.MemoBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.MemoBut.Location = New System.Drawing.Point(764, 7)
        Me.MemoBut.Name = "MemoBut"
        Me.MemoBut.Size = New System.Drawing.Size(30, 27)
        Me.MemoBut.TabIndex = 22
        Me.MemoBut.Tag = "Click to load Memo Mail "
        Me.MemoBut.UseVisualStyleBackColor = false
        '
        'phBut
        '
        Me.phBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.phBut.BackColor = System.Drawing.Color.Transparent
        Me.phBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.phBut.FlatAppearance.BorderSize = 0
        Me.phBut.Image = CType(resources.GetObject("phBut.Image"),System.Drawing.Image)
        Me.phBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.phBut.Location = New System.Drawing.Point(794, 7)
        Me.phBut.Name = "phBut"
        Me.phBut.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.phBut.Size = New System.Drawing.Size(30, 27)
        Me.phBut.TabIndex = 21
        Me.phBut.Tag = "Click to load the Phone book Module"
        Me.phBut.UseVisualStyleBackColor = false
        '
        'credBut
        '
        Me.credBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.credBut.BackColor = System.Drawing.Color.Transparent
        Me.credBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.credBut.FlatAppearance.BorderSize = 0
        Me.credBut.Image = CType(resources.GetObject("credBut.Image"),System.Drawing.Image)
        Me.credBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.credBut.Location = New System.Drawing.Point(975, 7)
        Me.credBut.Name = "credBut"
        Me.credBut.Padding = New System.Windows.Forms.Padding(11, 0, 0, 0)
        Me.credBut.Size = New System.Drawing.Size(30, 27)
        Me.credBut.TabIndex = 20
        Me.credBut.Tag = "Click to load the Creditors module"
        Me.credBut.UseVisualStyleBackColor = false
        '
        'abkbut
        '
        Me.abkbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.abkbut.BackColor = System.Drawing.Color.Transparent
        Me.abkbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.abkbut.FlatAppearance.BorderSize = 0
        Me.abkbut.Image = CType(resources.GetObject("abkbut.Image"),System.Drawing.Image)
        Me.abkbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.abkbut.Location = New System.Drawing.Point(915, 7)
        Me.abkbut.Name = "abkbut"
        Me.abkbut.Size = New System.Drawing.Size(30, 27)
        Me.abkbut.TabIndex = 19
        Me.abkbut.Tag = "Click to load the Ledger module"
        Me.abkbut.UseVisualStyleBackColor = false
        '
        'pointbut
        '
        Me.pointbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pointbut.BackColor = System.Drawing.Color.Transparent
        Me.pointbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pointbut.FlatAppearance.BorderSize = 0
        Me.pointbut.Image = CType(resources.GetObject("pointbut.Image"),System.Drawing.Image)
        Me.pointbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.pointbut.Location = New System.Drawing.Point(945, 7)
        Me.pointbut.Name = "pointbut"
        Me.pointbut.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.pointbut.Size = New System.Drawing.Size(30, 27)
        Me.pointbut.TabIndex = 18
        Me.pointbut.Tag = "Click to load the Point of Sale module"
        Me.pointbut.UseVisualStyleBackColor = false
        '
        'ordbut
        '
        Me.ordbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ordbut.BackColor = System.Drawing.Color.Transparent
        Me.ordbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ordbut.FlatAppearance.BorderSize = 0
        Me.ordbut.Image = CType(resources.GetObject("ordbut.Image"),System.Drawing.Image)
        Me.ordbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ordbut.Location = New System.Drawing.Point(884, 7)
        Me.ordbut.Name = "ordbut"
        Me.ordbut.Size = New System.Drawing.Size(30, 27)
        Me.ordbut.TabIndex = 17
        Me.ordbut.Tag = "Click to load the Order Book Module"
        Me.ordbut.UseVisualStyleBackColor = false
        '
        'pricebut
        '
        Me.pricebut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pricebut.BackColor = System.Drawing.Color.Transparent
        Me.pricebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pricebut.FlatAppearance.BorderSize = 0
        Me.pricebut.Image = CType(resources.GetObject("pricebut.Image"),System.Drawing.Image)
        Me.pricebut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.pricebut.Location = New System.Drawing.Point(854, 7)
        Me.pricebut.Name = "pricebut"
        Me.pricebut.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.pricebut.Size = New System.Drawing.Size(30, 27)
        Me.pricebut.TabIndex = 16
        Me.pricebut.Tag = "Click to load the Stock Price Book"
        Me.pricebut.UseVisualStyleBackColor = false
        '
        'invbut
        '
        Me.invbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.invbut.BackColor = System.Drawing.Color.Transparent
        Me.invbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.invbut.FlatAppearance.BorderSize = 0
        Me.invbut.Image = CType(resources.GetObject("invbut.Image"),System.Drawing.Image)
        Me.invbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.invbut.Location = New System.Drawing.Point(824, 7)
        Me.invbut.Name = "invbut"
        Me.invbut.Size = New System.Drawing.Size(30, 27)
        Me.invbut.TabIndex = 15
        Me.invbut.Tag = "Click to load the Invoice Module"
        Me.invbut.UseVisualStyleBackColor = false
        '
        'Helpbox
        '
        Me.Helpbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Helpbox.BackColor = System.Drawing.Color.Transparent
        Me.Helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.Helpbox.Location = New System.Drawing.Point(10, 11)
        Me.Helpbox.Name = "Helpbox"
        Me.Helpbox.Size = New System.Drawing.Size(750, 19)
        Me.Helpbox.TabIndex = 0
        Me.Helpbox.Tag = "Example Software  0400000000          info@software.example"
        Me.Helpbox.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'toppanel
        '
        Me.toppanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.toppanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.toppanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.toppanel.Controls.Add(Me.topbutpanel)
        Me.toppanel.Controls.Add(Me.findLabel)
        Me.toppanel.Controls.Add(Me.CountLabel)
        Me.toppanel.Controls.Add(Me.toplabel)
        Me.toppanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toppanel.Location = New System.Drawing.Point(0, 0)
        Me.toppanel.Name = "toppanel"
        Me.toppanel.Size = New System.Drawing.Size(1008, 42)
        Me.toppanel.TabIndex = 75
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(884, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(113, 28)
        Me.topbutpanel.TabIndex = 59
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.helpBut.BackgroundImage = My.Resources.Resources.buthelp
        Me.helpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.helpBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.helpBut.FlatAppearance.BorderSize = 0
        Me.helpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.helpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.helpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.helpBut.ForeColor = System.Drawing.Color.White
        Me.helpBut.Location = New System.Drawing.Point(1, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 3
        Me.helpBut.Tag = "Click to bring up help files"
        Me.helpBut.UseVisualStyleBackColor = false
        '
        'tmaxbut
        '
        Me.tmaxbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.tmaxbut.BackColor = System.Drawing.Color.Blue
        Me.tmaxbut.BackgroundImage = My.Resources.Resources.butmax1
        Me.tmaxbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tmaxbut.FlatAppearance.BorderSize = 0
        Me.tmaxbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.tmaxbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.tmaxbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tmaxbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.tmaxbut.ForeColor = System.Drawing.Color.White
        Me.tmaxbut.Location = New System.Drawing.Point(57, 0)
        Me.tmaxbut.Margin = New System.Windows.Forms.Padding(0)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.TabIndex = 1
        Me.tmaxbut.Tag = "Click to re size screen"
        Me.tmaxbut.UseVisualStyleBackColor = false
        '
        'texitbut
        '
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = My.Resources.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.Dock = System.Windows.Forms.DockStyle.Right
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(85, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 0
        Me.texitbut.Tag = "Click to exit screen"
        Me.texitbut.Text = "    X"
        Me.texitbut.UseVisualStyleBackColor = false
        '
        'Tminbut
        '
        Me.Tminbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.BackgroundImage = My.Resources.Resources.butmin1
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Tminbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(29, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 2
        Me.Tminbut.Tag = "Click to minimize to windows toolbar"
        Me.Tminbut.UseVisualStyleBackColor = false
        '
        'findLabel
        '
        Me.findLabel.BackColor = System.Drawing.Color.Lavender
        Me.findLabel.ForeColor = System.Drawing.Color.Indigo
        Me.findLabel.Location = New System.Drawing.Point(67, 12)
        Me.findLabel.Name = "findLabel"
        Me.findLabel.Size = New System.Drawing.Size(100, 18)
        Me.findLabel.TabIndex = 61
        Me.findLabel.Tag = "Text to find in list."
        Me.findLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CountLabel
        '
        Me.CountLabel.BackColor = System.Drawing.Color.Lavender
        Me.CountLabel.ForeColor = System.Drawing.Color.Indigo
        Me.CountLabel.Location = New System.Drawing.Point(10, 12)
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.Size = New System.Drawing.Size(45, 18)
        Me.CountLabel.TabIndex = 60
        Me.CountLabel.Tag = "Number of Transactions listed."
        Me.CountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'toplabel
        '
        Me.toplabel.BackColor = System.Drawing.Color.Transparent
        Me.toplabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.toplabel.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.toplabel.ForeColor = System.Drawing.Color.Indigo
        Me.toplabel.Location = New System.Drawing.Point(0, 0)
        Me.toplabel.Name = "toplabel"
        Me.toplabel.Size = New System.Drawing.Size(1008, 42)
        Me.toplabel.TabIndex = 2
        Me.toplabel.Text = "Todo Service List"
        Me.toplabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'openSBarBut
        '
        Me.openSBarBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.openSBarBut.BackColor = System.Drawing.Color.Transparent
        Me.openSBarBut.FlatAppearance.BorderSize = 0
        Me.openSBarBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.openSBarBut.Image = CType(resources.GetObject("openSBarBut.Image"),System.Drawing.Image)
        Me.openSBarBut.Location = New System.Drawing.Point(951, 263)
        Me.openSBarBut.Name = "openSBarBut"
        Me.openSBarBut.Size = New System.Drawing.Size(34, 34)
        Me.openSBarBut.TabIndex = 88
        Me.openSBarBut.TabStop = false
        Me.openSBarBut.UseVisualStyleBackColor = false
        '
        'scrollPanel
        '
        Me.scrollPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(236,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(221,Byte),Integer))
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
        Me.scrollPanel.Location = New System.Drawing.Point(955, 42)
        Me.scrollPanel.Name = "scrollPanel"
        Me.scrollPanel.Size = New System.Drawing.Size(53, 483)
        Me.scrollPanel.TabIndex = 87
        Me.scrollPanel.Visible = false
        '
        'openBut
        '
        Me.openBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.openBut.Image = CType(resources.GetObject("openBut.Image"),System.Drawing.Image)
        Me.openBut.Location = New System.Drawing.Point(0, 212)
        Me.openBut.Margin = New System.Windows.Forms.Padding(0)
        Me.openBut.Name = "openBut"
        Me.openBut.Size = New System.Drawing.Size(53, 53)
        Me.openBut.TabIndex = 8
        Me.openBut.TabStop = false
        Me.openBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.openBut.UseVisualStyleBackColor = true
        '
        'LeftBut
        '
        Me.LeftBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LeftBut.Image = CType(resources.GetObject("LeftBut.Image"),System.Drawing.Image)
        Me.LeftBut.Location = New System.Drawing.Point(0, 271)
        Me.LeftBut.Margin = New System.Windows.Forms.Padding(0)
        Me.LeftBut.Name = "LeftBut"
        Me.LeftBut.Size = New System.Drawing.Size(53, 53)
        Me.LeftBut.TabIndex = 7
        Me.LeftBut.TabStop = false
        Me.LeftBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.LeftBut.UseCompatibleTextRendering = true
        Me.LeftBut.UseVisualStyleBackColor = true
        '
        'PDnBut
        '
        Me.PDnBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PDnBut.Image = CType(resources.GetObject("PDnBut.Image"),System.Drawing.Image)
        Me.PDnBut.Location = New System.Drawing.Point(0, 324)
        Me.PDnBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PDnBut.Name = "PDnBut"
        Me.PDnBut.Size = New System.Drawing.Size(53, 53)
        Me.PDnBut.TabIndex = 6
        Me.PDnBut.TabStop = false
        Me.PDnBut.UseVisualStyleBackColor = true
        '
        'DnBut
        '
        Me.DnBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DnBut.Image = CType(resources.GetObject("DnBut.Image"),System.Drawing.Image)
        Me.DnBut.Location = New System.Drawing.Point(0, 377)
        Me.DnBut.Margin = New System.Windows.Forms.Padding(0)
        Me.DnBut.Name = "DnBut"
        Me.DnBut.Size = New System.Drawing.Size(53, 53)
        Me.DnBut.TabIndex = 5
        Me.DnBut.TabStop = false
        Me.DnBut.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.DnBut.UseVisualStyleBackColor = true
        '
        'RighBut
        '
        Me.RighBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.RighBut.Image = CType(resources.GetObject("RighBut.Image"),System.Drawing.Image)
        Me.RighBut.Location = New System.Drawing.Point(0, 159)
        Me.RighBut.Margin = New System.Windows.Forms.Padding(0)
        Me.RighBut.Name = "RighBut"
        Me.RighBut.Size = New System.Drawing.Size(53, 53)
        Me.RighBut.TabIndex = 4
        Me.RighBut.TabStop = false
        Me.RighBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.RighBut.UseVisualStyleBackColor = true
        '
        'PUpBut
        '
        Me.PUpBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.PUpBut.Image = CType(resources.GetObject("PUpBut.Image"),System.Drawing.Image)
        Me.PUpBut.Location = New System.Drawing.Point(0, 106)
        Me.PUpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PUpBut.Name = "PUpBut"
        Me.PUpBut.Size = New System.Drawing.Size(53, 53)
        Me.PUpBut.TabIndex = 3
        Me.PUpBut.TabStop = false
        Me.PUpBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PUpBut.UseVisualStyleBackColor = true
        '
        'upBut
        '
        Me.upBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.upBut.Image = CType(resources.GetObject("upBut.Image"),System.Drawing.Image)
        Me.upBut.Location = New System.Drawing.Point(0, 53)
        Me.upBut.Margin = New System.Windows.Forms.Padding(0)
        Me.upBut.Name = "upBut"
        Me.upBut.Size = New System.Drawing.Size(53, 53)
        Me.upBut.TabIndex = 2
        Me.upBut.TabStop = false
        Me.upBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.upBut.UseVisualStyleBackColor = true
        '
        'PBotBut
        '
        Me.PBotBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PBotBut.Image = CType(resources.GetObject("PBotBut.Image"),System.Drawing.Image)
        Me.PBotBut.Location = New System.Drawing.Point(0, 430)
        Me.PBotBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PBotBut.Name = "PBotBut"
        Me.PBotBut.Size = New System.Drawing.Size(53, 53)
        Me.PBotBut.TabIndex = 1
        Me.PBotBut.TabStop = false
        Me.PBotBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PBotBut.UseVisualStyleBackColor = true
        '
        'PTopBut
        '
        Me.PTopBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.PTopBut.Image = CType(resources.GetObject("PTopBut.Image"),System.Drawing.Image)
        Me.PTopBut.Location = New System.Drawing.Point(0, 0)
        Me.PTopBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PTopBut.Name = "PTopBut"
        Me.PTopBut.Size = New System.Drawing.Size(53, 53)
        Me.PTopBut.TabIndex = 0
        Me.PTopBut.TabStop = false
        Me.PTopBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PTopBut.UseVisualStyleBackColor = true
        '
        'todoForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1008, 684)
        Me.ControlBox = false
        Me.Controls.Add(Me.openSBarBut)
        Me.Controls.Add(Me.ToDoList)
        Me.Controls.Add(Me.scrollPanel)
        Me.Controls.Add(Me.totalPanel)
        Me.Controls.Add(Me.butPanel)
        Me.Controls.Add(Me.botPanel)
        Me.Controls.Add(Me.toppanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.KeyPreview = true
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "todoForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ToDoform"
        Me.totalPanel.ResumeLayout(false)
        Me.butPanel.ResumeLayout(false)
        Me.botPanel.ResumeLayout(false)
        Me.toppanel.ResumeLayout(false)
        Me.topbutpanel.ResumeLayout(false)
        Me.scrollPanel.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents toppanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents findLabel As System.Windows.Forms.Label
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents toplabel As System.Windows.Forms.Label
    Friend WithEvents botPanel As System.Windows.Forms.Panel
    Friend WithEvents Helpbox As System.Windows.Forms.Label
    Friend WithEvents butPanel As System.Windows.Forms.Panel
    Friend WithEvents daylistBut As System.Windows.Forms.Button
    Friend WithEvents contactListBut As System.Windows.Forms.Button
    Friend WithEvents allBut As System.Windows.Forms.Button
    Friend WithEvents printBut As System.Windows.Forms.Button
    Friend WithEvents removeTodoBut As System.Windows.Forms.Button
    Friend WithEvents FindBut As System.Windows.Forms.Button
    Friend WithEvents ExitBut As System.Windows.Forms.Button
    Friend WithEvents totalPanel As System.Windows.Forms.Panel
    Friend WithEvents ToDoList As System.Windows.Forms.ListView
    Friend WithEvents priocol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Donecol As System.Windows.Forms.ColumnHeader
    Friend WithEvents NameCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents DateCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents contactCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents addressCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents custBut As System.Windows.Forms.Button
    Friend WithEvents AlarmLabel As System.Windows.Forms.Label
    Friend WithEvents MobLabel As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents contactLabel As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PhLabel As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents actLabel As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents alarmLab As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MemoBut As System.Windows.Forms.Button
    Friend WithEvents phBut As System.Windows.Forms.Button
    Friend WithEvents credBut As System.Windows.Forms.Button
    Friend WithEvents abkbut As System.Windows.Forms.Button
    Friend WithEvents pointbut As System.Windows.Forms.Button
    Friend WithEvents ordbut As System.Windows.Forms.Button
    Friend WithEvents pricebut As System.Windows.Forms.Button
    Friend WithEvents invbut As System.Windows.Forms.Button
    Friend WithEvents openSBarBut As System.Windows.Forms.Button
    Friend WithEvents scrollPanel As System.Windows.Forms.Panel
    Friend WithEvents openBut As System.Windows.Forms.Button
    Friend WithEvents LeftBut As System.Windows.Forms.Button
    Friend WithEvents PDnBut As System.Windows.Forms.Button
    Friend WithEvents DnBut As System.Windows.Forms.Button
    Friend WithEvents RighBut As System.Windows.Forms.Button
    Friend WithEvents PUpBut As System.Windows.Forms.Button
    Friend WithEvents upBut As System.Windows.Forms.Button
    Friend WithEvents PBotBut As System.Windows.Forms.Button
    Friend WithEvents PTopBut As System.Windows.Forms.Button
End Class
