<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BackForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BackForm))
        Me.topPanel = New System.Windows.Forms.Panel()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.timeLabel = New System.Windows.Forms.Label()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.backupBut = New System.Windows.Forms.Button()
        Me.topdatePanel = New System.Windows.Forms.Panel()
        Me.drivelistBox = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.restoreBut = New System.Windows.Forms.Button()
        Me.AcctBut = New System.Windows.Forms.Button()
        Me.PictureCk = New System.Windows.Forms.CheckBox()
        Me.docmanCk = New System.Windows.Forms.CheckBox()
        Me.autobkCk = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.optPanel = New System.Windows.Forms.Panel()
        Me.wageCk = New System.Windows.Forms.CheckBox()
        Me.PosCk = New System.Windows.Forms.CheckBox()
        Me.PictCk = New System.Windows.Forms.CheckBox()
        Me.StkCk = New System.Windows.Forms.CheckBox()
        Me.diaryCk = New System.Windows.Forms.CheckBox()
        Me.setupCk = New System.Windows.Forms.CheckBox()
        Me.custCk = New System.Windows.Forms.CheckBox()
        Me.suppCk = New System.Windows.Forms.CheckBox()
        Me.OrdCk = New System.Windows.Forms.CheckBox()
        Me.InvCk = New System.Windows.Forms.CheckBox()
        Me.LedCk = New System.Windows.Forms.CheckBox()
        Me.sign4Ck = New System.Windows.Forms.CheckBox()
        Me.credCk = New System.Windows.Forms.CheckBox()
        Me.AllCk = New System.Windows.Forms.CheckBox()
        Me.copysBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CoCk1 = New System.Windows.Forms.CheckBox()
        Me.CoCk2 = New System.Windows.Forms.CheckBox()
        Me.CoCk3 = New System.Windows.Forms.CheckBox()
        Me.CoCk4 = New System.Windows.Forms.CheckBox()
        Me.CoCk5 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CoCk10 = New System.Windows.Forms.CheckBox()
        Me.CoCk9 = New System.Windows.Forms.CheckBox()
        Me.CoCk8 = New System.Windows.Forms.CheckBox()
        Me.CoCk7 = New System.Windows.Forms.CheckBox()
        Me.CoCk6 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.allbackBut = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Backfolderlist = New System.Windows.Forms.ComboBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.BrowseBut = New System.Windows.Forms.Button()
        Me.PathLabel = New System.Windows.Forms.Label()
        Me.cloudCK = New System.Windows.Forms.CheckBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.noneBut = New System.Windows.Forms.Button()
        Me.topPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.topdatePanel.SuspendLayout()
        Me.optPanel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'topPanel
        '
        Me.topPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.topPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topPanel.Controls.Add(Me.topbutpanel)
        Me.topPanel.Controls.Add(Me.Label1)
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(749, 44)
        Me.topPanel.TabIndex = 9
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.BlueViolet
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(624, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(113, 28)
        Me.topbutpanel.TabIndex = 60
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
        Me.tmaxbut.BackgroundImage = CType(resources.GetObject("tmaxbut.BackgroundImage"), System.Drawing.Image)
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
        Me.texitbut.Tag = "Click to exit Backup"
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Buxton Sketch", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Indigo
        Me.Label1.Location = New System.Drawing.Point(270, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(207, 36)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "  Backup Wizard "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.BackgroundImage = My.Resources.Resources.butbarB3
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.ProgressBar1)
        Me.Panel2.Controls.Add(Me.timeLabel)
        Me.Panel2.Controls.Add(Me.helpbox)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 543)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(749, 38)
        Me.Panel2.TabIndex = 10
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(12, -5)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(725, 22)
        Me.ProgressBar1.Step = 5
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 83
        '
        'timeLabel
        '
        Me.timeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.timeLabel.BackColor = System.Drawing.Color.Transparent
        Me.timeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.timeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.timeLabel.Location = New System.Drawing.Point(615, 10)
        Me.timeLabel.Name = "timeLabel"
        Me.timeLabel.Size = New System.Drawing.Size(118, 18)
        Me.timeLabel.TabIndex = 2
        Me.timeLabel.Tag = "Velravan Cynefen Software  0400000000    info@ledgerapps.example"
        Me.timeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'helpbox
        '
        Me.helpbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.helpbox.Location = New System.Drawing.Point(16, 10)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(596, 18)
        Me.helpbox.TabIndex = 1
        Me.helpbox.Tag = "Velravan Cynefen Software  0400000000    info@ledgerapps.example"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'backupBut
        '
        Me.backupBut.BackColor = System.Drawing.Color.Transparent
        Me.backupBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.backupBut.FlatAppearance.BorderSize = 0
        Me.backupBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.backupBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.backupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.backupBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.backupBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.backupBut.Image = CType(resources.GetObject("backupBut.Image"), System.Drawing.Image)
        Me.backupBut.Location = New System.Drawing.Point(593, 365)
        Me.backupBut.Margin = New System.Windows.Forms.Padding(1)
        Me.backupBut.Name = "backupBut"
        Me.backupBut.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.backupBut.Size = New System.Drawing.Size(127, 63)
        Me.backupBut.TabIndex = 20
        Me.backupBut.Tag = "Click to Backup your data to the Drive Selected."
        Me.backupBut.Text = "Backup Current Co."
        Me.backupBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.backupBut.UseVisualStyleBackColor = False
        '
        'topdatePanel
        '
        Me.topdatePanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.topdatePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.topdatePanel.Controls.Add(Me.drivelistBox)
        Me.topdatePanel.Controls.Add(Me.Label2)
        Me.topdatePanel.ForeColor = System.Drawing.Color.White
        Me.topdatePanel.Location = New System.Drawing.Point(274, 84)
        Me.topdatePanel.Name = "topdatePanel"
        Me.topdatePanel.Size = New System.Drawing.Size(304, 65)
        Me.topdatePanel.TabIndex = 65
        '
        'drivelistBox
        '
        Me.drivelistBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.drivelistBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drivelistBox.FormattingEnabled = True
        Me.drivelistBox.ItemHeight = 18
        Me.drivelistBox.Location = New System.Drawing.Point(14, 27)
        Me.drivelistBox.Name = "drivelistBox"
        Me.drivelistBox.Size = New System.Drawing.Size(276, 26)
        Me.drivelistBox.TabIndex = 82
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(297, 19)
        Me.Label2.TabIndex = 81
        Me.Label2.Text = "Select Drive Letter To Backup To, OR  Restore From."
        Me.Label2.UseCompatibleTextRendering = True
        '
        'restoreBut
        '
        Me.restoreBut.BackColor = System.Drawing.Color.Transparent
        Me.restoreBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.restoreBut.FlatAppearance.BorderSize = 0
        Me.restoreBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.restoreBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.restoreBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.restoreBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.restoreBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.restoreBut.Image = CType(resources.GetObject("restoreBut.Image"), System.Drawing.Image)
        Me.restoreBut.Location = New System.Drawing.Point(593, 179)
        Me.restoreBut.Margin = New System.Windows.Forms.Padding(1)
        Me.restoreBut.Name = "restoreBut"
        Me.restoreBut.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.restoreBut.Size = New System.Drawing.Size(127, 63)
        Me.restoreBut.TabIndex = 66
        Me.restoreBut.Tag = "Click to Restore an old backup.  NOTE  Ring BW to check First. "
        Me.restoreBut.Text = "Restore Current Co."
        Me.restoreBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.restoreBut.UseVisualStyleBackColor = False
        '
        'AcctBut
        '
        Me.AcctBut.BackColor = System.Drawing.Color.Transparent
        Me.AcctBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.AcctBut.FlatAppearance.BorderSize = 0
        Me.AcctBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.AcctBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.AcctBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AcctBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AcctBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AcctBut.Image = CType(resources.GetObject("AcctBut.Image"), System.Drawing.Image)
        Me.AcctBut.Location = New System.Drawing.Point(593, 89)
        Me.AcctBut.Margin = New System.Windows.Forms.Padding(1)
        Me.AcctBut.Name = "AcctBut"
        Me.AcctBut.Size = New System.Drawing.Size(127, 63)
        Me.AcctBut.TabIndex = 67
        Me.AcctBut.Tag = "Click to copy Your Bookkeeping to a memory stick for a self running Ledger program" & _
    "."
        Me.AcctBut.Text = "Accountants Copy All companies"
        Me.AcctBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.AcctBut.UseVisualStyleBackColor = False
        '
        'PictureCk
        '
        Me.PictureCk.AutoSize = True
        Me.PictureCk.BackColor = System.Drawing.Color.Transparent
        Me.PictureCk.Checked = True
        Me.PictureCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PictureCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictureCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureCk.Location = New System.Drawing.Point(12, 35)
        Me.PictureCk.Name = "PictureCk"
        Me.PictureCk.Size = New System.Drawing.Size(148, 20)
        Me.PictureCk.TabIndex = 68
        Me.PictureCk.Tag = "Tick to copy all files in the Picture folder"
        Me.PictureCk.Text = "Copy Picture Folder "
        Me.PictureCk.UseVisualStyleBackColor = False
        '
        'docmanCk
        '
        Me.docmanCk.AutoSize = True
        Me.docmanCk.BackColor = System.Drawing.Color.Transparent
        Me.docmanCk.Checked = True
        Me.docmanCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.docmanCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.docmanCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.docmanCk.Location = New System.Drawing.Point(12, 56)
        Me.docmanCk.Name = "docmanCk"
        Me.docmanCk.Size = New System.Drawing.Size(222, 20)
        Me.docmanCk.TabIndex = 69
        Me.docmanCk.Tag = "Tick to copy all files in the Docman folder"
        Me.docmanCk.Text = "Copy Document Manager Folder"
        Me.docmanCk.UseVisualStyleBackColor = False
        '
        'autobkCk
        '
        Me.autobkCk.AutoSize = True
        Me.autobkCk.BackColor = System.Drawing.Color.Transparent
        Me.autobkCk.Checked = True
        Me.autobkCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.autobkCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.autobkCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.autobkCk.Location = New System.Drawing.Point(8, 41)
        Me.autobkCk.Name = "autobkCk"
        Me.autobkCk.Size = New System.Drawing.Size(127, 20)
        Me.autobkCk.TabIndex = 71
        Me.autobkCk.Tag = "Tick to turn on the Auto Backup"
        Me.autobkCk.Text = "Do Auto Backup "
        Me.autobkCk.UseVisualStyleBackColor = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DateTimePicker1.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DateTimePicker1.CustomFormat = "HH:mm"
        Me.DateTimePicker1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.CalendarFont = New System.Drawing.Font("Arial", 8.25!)
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(148, 282)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.ShowUpDown = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(94, 38)
        Me.DateTimePicker1.TabIndex = 72
        Me.DateTimePicker1.Tag = "Select the time you wish to backup."
        '
        'optPanel
        '
        Me.optPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.optPanel.Controls.Add(Me.wageCk)
        Me.optPanel.Controls.Add(Me.PosCk)
        Me.optPanel.Controls.Add(Me.PictCk)
        Me.optPanel.Controls.Add(Me.StkCk)
        Me.optPanel.Controls.Add(Me.PictureCk)
        Me.optPanel.Controls.Add(Me.docmanCk)
        Me.optPanel.Controls.Add(Me.diaryCk)
        Me.optPanel.Controls.Add(Me.setupCk)
        Me.optPanel.Controls.Add(Me.custCk)
        Me.optPanel.Controls.Add(Me.suppCk)
        Me.optPanel.Controls.Add(Me.OrdCk)
        Me.optPanel.Controls.Add(Me.InvCk)
        Me.optPanel.Controls.Add(Me.LedCk)
        Me.optPanel.Controls.Add(Me.sign4Ck)
        Me.optPanel.Controls.Add(Me.credCk)
        Me.optPanel.Enabled = False
        Me.optPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.optPanel.Location = New System.Drawing.Point(283, 248)
        Me.optPanel.Name = "optPanel"
        Me.optPanel.Size = New System.Drawing.Size(286, 226)
        Me.optPanel.TabIndex = 73
        Me.optPanel.Tag = "Select data types to Backup or Restore only."
        '
        'wageCk
        '
        Me.wageCk.AutoSize = True
        Me.wageCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wageCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.wageCk.Location = New System.Drawing.Point(134, 195)
        Me.wageCk.Name = "wageCk"
        Me.wageCk.Size = New System.Drawing.Size(150, 20)
        Me.wageCk.TabIndex = 80
        Me.wageCk.Text = "Employees / Wages"
        Me.wageCk.UseVisualStyleBackColor = True
        '
        'PosCk
        '
        Me.PosCk.AutoSize = True
        Me.PosCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PosCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PosCk.Location = New System.Drawing.Point(12, 195)
        Me.PosCk.Name = "PosCk"
        Me.PosCk.Size = New System.Drawing.Size(96, 20)
        Me.PosCk.TabIndex = 79
        Me.PosCk.Text = "P.O.S. Files"
        Me.PosCk.UseVisualStyleBackColor = True
        '
        'PictCk
        '
        Me.PictCk.AutoSize = True
        Me.PictCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictCk.Location = New System.Drawing.Point(134, 173)
        Me.PictCk.Name = "PictCk"
        Me.PictCk.Size = New System.Drawing.Size(140, 20)
        Me.PictCk.TabIndex = 78
        Me.PictCk.Text = "Images / Doc. links"
        Me.PictCk.UseVisualStyleBackColor = True
        '
        'StkCk
        '
        Me.StkCk.AutoSize = True
        Me.StkCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StkCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StkCk.Location = New System.Drawing.Point(134, 129)
        Me.StkCk.Name = "StkCk"
        Me.StkCk.Size = New System.Drawing.Size(93, 20)
        Me.StkCk.TabIndex = 77
        Me.StkCk.Text = "Stock Files"
        Me.StkCk.UseVisualStyleBackColor = True
        '
        'diaryCk
        '
        Me.diaryCk.AutoSize = True
        Me.diaryCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.diaryCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.diaryCk.Location = New System.Drawing.Point(12, 173)
        Me.diaryCk.Name = "diaryCk"
        Me.diaryCk.Size = New System.Drawing.Size(91, 20)
        Me.diaryCk.TabIndex = 76
        Me.diaryCk.Text = "Diary Files"
        Me.diaryCk.UseVisualStyleBackColor = True
        '
        'setupCk
        '
        Me.setupCk.AutoSize = True
        Me.setupCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.setupCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.setupCk.Location = New System.Drawing.Point(134, 151)
        Me.setupCk.Name = "setupCk"
        Me.setupCk.Size = New System.Drawing.Size(112, 20)
        Me.setupCk.TabIndex = 75
        Me.setupCk.Text = "All Setup Files"
        Me.setupCk.UseVisualStyleBackColor = True
        '
        'custCk
        '
        Me.custCk.AutoSize = True
        Me.custCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.custCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.custCk.Location = New System.Drawing.Point(134, 108)
        Me.custCk.Name = "custCk"
        Me.custCk.Size = New System.Drawing.Size(123, 20)
        Me.custCk.TabIndex = 74
        Me.custCk.Text = "Customers Files"
        Me.custCk.UseVisualStyleBackColor = True
        '
        'suppCk
        '
        Me.suppCk.AutoSize = True
        Me.suppCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.suppCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.suppCk.Location = New System.Drawing.Point(134, 87)
        Me.suppCk.Name = "suppCk"
        Me.suppCk.Size = New System.Drawing.Size(116, 20)
        Me.suppCk.TabIndex = 73
        Me.suppCk.Text = "Suppliers Files"
        Me.suppCk.UseVisualStyleBackColor = True
        '
        'OrdCk
        '
        Me.OrdCk.AutoSize = True
        Me.OrdCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrdCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OrdCk.Location = New System.Drawing.Point(12, 129)
        Me.OrdCk.Name = "OrdCk"
        Me.OrdCk.Size = New System.Drawing.Size(93, 20)
        Me.OrdCk.TabIndex = 72
        Me.OrdCk.Text = "Order Files"
        Me.OrdCk.UseVisualStyleBackColor = True
        '
        'InvCk
        '
        Me.InvCk.AutoSize = True
        Me.InvCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.InvCk.Location = New System.Drawing.Point(12, 108)
        Me.InvCk.Name = "InvCk"
        Me.InvCk.Size = New System.Drawing.Size(102, 20)
        Me.InvCk.TabIndex = 71
        Me.InvCk.Text = "Invoice Files"
        Me.InvCk.UseVisualStyleBackColor = True
        '
        'LedCk
        '
        Me.LedCk.AutoSize = True
        Me.LedCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LedCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LedCk.Location = New System.Drawing.Point(12, 151)
        Me.LedCk.Name = "LedCk"
        Me.LedCk.Size = New System.Drawing.Size(102, 20)
        Me.LedCk.TabIndex = 70
        Me.LedCk.Text = "Ledger Files"
        Me.LedCk.UseVisualStyleBackColor = True
        '
        'sign4Ck
        '
        Me.sign4Ck.AutoSize = True
        Me.sign4Ck.BackColor = System.Drawing.Color.Transparent
        Me.sign4Ck.Checked = True
        Me.sign4Ck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.sign4Ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sign4Ck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sign4Ck.Location = New System.Drawing.Point(12, 14)
        Me.sign4Ck.Name = "sign4Ck"
        Me.sign4Ck.Size = New System.Drawing.Size(247, 20)
        Me.sign4Ck.TabIndex = 91
        Me.sign4Ck.Tag = "Tick to copy all Signatures for This and Last  years"
        Me.sign4Ck.Text = "Copy Signatures Folder up to 2 years"
        Me.sign4Ck.UseVisualStyleBackColor = False
        '
        'credCk
        '
        Me.credCk.AutoSize = True
        Me.credCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.credCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.credCk.Location = New System.Drawing.Point(12, 87)
        Me.credCk.Name = "credCk"
        Me.credCk.Size = New System.Drawing.Size(113, 20)
        Me.credCk.TabIndex = 69
        Me.credCk.Text = "Creditors Files"
        Me.credCk.UseVisualStyleBackColor = True
        '
        'AllCk
        '
        Me.AllCk.AutoSize = True
        Me.AllCk.BackColor = System.Drawing.Color.Transparent
        Me.AllCk.Checked = True
        Me.AllCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AllCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AllCk.Location = New System.Drawing.Point(283, 221)
        Me.AllCk.Name = "AllCk"
        Me.AllCk.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.AllCk.Size = New System.Drawing.Size(113, 20)
        Me.AllCk.TabIndex = 79
        Me.AllCk.Tag = "Tick to select all Data."
        Me.AllCk.Text = "All  Data Files"
        Me.AllCk.UseVisualStyleBackColor = False
        '
        'copysBox
        '
        Me.copysBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.copysBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.copysBox.Location = New System.Drawing.Point(322, 156)
        Me.copysBox.MaxLength = 1
        Me.copysBox.Name = "copysBox"
        Me.copysBox.Size = New System.Drawing.Size(32, 22)
        Me.copysBox.TabIndex = 80
        Me.copysBox.Tag = "Set how many backup to keep 1-4."
        Me.copysBox.Text = "4"
        Me.copysBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(280, 159)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(230, 16)
        Me.Label3.TabIndex = 81
        Me.Label3.Text = "Keep                Last Backups (default 4)"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(10, 58)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(254, 178)
        Me.PictureBox1.TabIndex = 82
        Me.PictureBox1.TabStop = False
        '
        'CoCk1
        '
        Me.CoCk1.AutoSize = True
        Me.CoCk1.Checked = True
        Me.CoCk1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CoCk1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoCk1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CoCk1.Location = New System.Drawing.Point(12, 108)
        Me.CoCk1.Name = "CoCk1"
        Me.CoCk1.Size = New System.Drawing.Size(95, 20)
        Me.CoCk1.TabIndex = 83
        Me.CoCk1.Text = "Company 1"
        Me.CoCk1.UseVisualStyleBackColor = True
        '
        'CoCk2
        '
        Me.CoCk2.AutoSize = True
        Me.CoCk2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoCk2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CoCk2.Location = New System.Drawing.Point(12, 129)
        Me.CoCk2.Name = "CoCk2"
        Me.CoCk2.Size = New System.Drawing.Size(95, 20)
        Me.CoCk2.TabIndex = 84
        Me.CoCk2.Text = "Company 2"
        Me.CoCk2.UseVisualStyleBackColor = True
        '
        'CoCk3
        '
        Me.CoCk3.AutoSize = True
        Me.CoCk3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoCk3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CoCk3.Location = New System.Drawing.Point(12, 150)
        Me.CoCk3.Name = "CoCk3"
        Me.CoCk3.Size = New System.Drawing.Size(95, 20)
        Me.CoCk3.TabIndex = 85
        Me.CoCk3.Text = "Company 3"
        Me.CoCk3.UseVisualStyleBackColor = True
        '
        'CoCk4
        '
        Me.CoCk4.AutoSize = True
        Me.CoCk4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoCk4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CoCk4.Location = New System.Drawing.Point(12, 171)
        Me.CoCk4.Name = "CoCk4"
        Me.CoCk4.Size = New System.Drawing.Size(95, 20)
        Me.CoCk4.TabIndex = 86
        Me.CoCk4.Text = "Company 4"
        Me.CoCk4.UseVisualStyleBackColor = True
        '
        'CoCk5
        '
        Me.CoCk5.AutoSize = True
        Me.CoCk5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoCk5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CoCk5.Location = New System.Drawing.Point(12, 192)
        Me.CoCk5.Name = "CoCk5"
        Me.CoCk5.Size = New System.Drawing.Size(95, 20)
        Me.CoCk5.TabIndex = 87
        Me.CoCk5.Text = "Company 5"
        Me.CoCk5.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.Panel1.Controls.Add(Me.CoCk10)
        Me.Panel1.Controls.Add(Me.CoCk9)
        Me.Panel1.Controls.Add(Me.CoCk8)
        Me.Panel1.Controls.Add(Me.CoCk7)
        Me.Panel1.Controls.Add(Me.CoCk6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.CoCk5)
        Me.Panel1.Controls.Add(Me.CoCk4)
        Me.Panel1.Controls.Add(Me.CoCk3)
        Me.Panel1.Controls.Add(Me.CoCk2)
        Me.Panel1.Controls.Add(Me.CoCk1)
        Me.Panel1.Controls.Add(Me.autobkCk)
        Me.Panel1.Location = New System.Drawing.Point(13, 248)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 226)
        Me.Panel1.TabIndex = 88
        '
        'CoCk10
        '
        Me.CoCk10.AutoSize = True
        Me.CoCk10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoCk10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CoCk10.Location = New System.Drawing.Point(128, 192)
        Me.CoCk10.Name = "CoCk10"
        Me.CoCk10.Size = New System.Drawing.Size(102, 20)
        Me.CoCk10.TabIndex = 94
        Me.CoCk10.Text = "Company 10"
        Me.CoCk10.UseVisualStyleBackColor = True
        '
        'CoCk9
        '
        Me.CoCk9.AutoSize = True
        Me.CoCk9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoCk9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CoCk9.Location = New System.Drawing.Point(128, 171)
        Me.CoCk9.Name = "CoCk9"
        Me.CoCk9.Size = New System.Drawing.Size(95, 20)
        Me.CoCk9.TabIndex = 93
        Me.CoCk9.Text = "Company 9"
        Me.CoCk9.UseVisualStyleBackColor = True
        '
        'CoCk8
        '
        Me.CoCk8.AutoSize = True
        Me.CoCk8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoCk8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CoCk8.Location = New System.Drawing.Point(128, 150)
        Me.CoCk8.Name = "CoCk8"
        Me.CoCk8.Size = New System.Drawing.Size(95, 20)
        Me.CoCk8.TabIndex = 92
        Me.CoCk8.Text = "Company 8"
        Me.CoCk8.UseVisualStyleBackColor = True
        '
        'CoCk7
        '
        Me.CoCk7.AutoSize = True
        Me.CoCk7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoCk7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CoCk7.Location = New System.Drawing.Point(128, 129)
        Me.CoCk7.Name = "CoCk7"
        Me.CoCk7.Size = New System.Drawing.Size(95, 20)
        Me.CoCk7.TabIndex = 91
        Me.CoCk7.Text = "Company 7"
        Me.CoCk7.UseVisualStyleBackColor = True
        '
        'CoCk6
        '
        Me.CoCk6.AutoSize = True
        Me.CoCk6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoCk6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CoCk6.Location = New System.Drawing.Point(128, 108)
        Me.CoCk6.Name = "CoCk6"
        Me.CoCk6.Size = New System.Drawing.Size(95, 20)
        Me.CoCk6.TabIndex = 90
        Me.CoCk6.Text = "Company 6"
        Me.CoCk6.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(17, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(180, 15)
        Me.Label5.TabIndex = 89
        Me.Label5.Text = "Tick Companies to Backup "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(15, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(177, 15)
        Me.Label4.TabIndex = 88
        Me.Label4.Text = "Automatic Backup Settings"
        '
        'allbackBut
        '
        Me.allbackBut.BackColor = System.Drawing.Color.Transparent
        Me.allbackBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.allbackBut.FlatAppearance.BorderSize = 0
        Me.allbackBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.allbackBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.allbackBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.allbackBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.allbackBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.allbackBut.Image = CType(resources.GetObject("allbackBut.Image"), System.Drawing.Image)
        Me.allbackBut.Location = New System.Drawing.Point(593, 269)
        Me.allbackBut.Margin = New System.Windows.Forms.Padding(1)
        Me.allbackBut.Name = "allbackBut"
        Me.allbackBut.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.allbackBut.Size = New System.Drawing.Size(127, 63)
        Me.allbackBut.TabIndex = 89
        Me.allbackBut.Tag = "Click to Backup All Companies to the Drive Selected."
        Me.allbackBut.Text = "Back All Companies"
        Me.allbackBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.allbackBut.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(300, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(233, 24)
        Me.Label6.TabIndex = 90
        Me.Label6.Text = "Select Backup Drive First.  "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(280, 191)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(145, 15)
        Me.Label7.TabIndex = 91
        Me.Label7.Text = "Backup Folder Name "
        '
        'Backfolderlist
        '
        Me.Backfolderlist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Backfolderlist.FormattingEnabled = True
        Me.Backfolderlist.Items.AddRange(New Object() {"BIZZBACK", "DROPBOX", "BIZZWIZZ_BACKUP"})
        Me.Backfolderlist.Location = New System.Drawing.Point(427, 188)
        Me.Backfolderlist.Name = "Backfolderlist"
        Me.Backfolderlist.Size = New System.Drawing.Size(142, 21)
        Me.Backfolderlist.TabIndex = 93
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'BrowseBut
        '
        Me.BrowseBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrowseBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BrowseBut.Location = New System.Drawing.Point(654, 487)
        Me.BrowseBut.Name = "BrowseBut"
        Me.BrowseBut.Size = New System.Drawing.Size(63, 38)
        Me.BrowseBut.TabIndex = 94
        Me.BrowseBut.Tag = "Click to fine a Network or Cloud Data path if networking computers."
        Me.BrowseBut.Text = "Browse"
        Me.BrowseBut.UseVisualStyleBackColor = True
        '
        'PathLabel
        '
        Me.PathLabel.BackColor = System.Drawing.Color.White
        Me.PathLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PathLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PathLabel.Location = New System.Drawing.Point(210, 488)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.PathLabel.Size = New System.Drawing.Size(386, 36)
        Me.PathLabel.TabIndex = 95
        Me.PathLabel.Tag = "The Path to the folder to send Data Files Backup too. Can be network or cloud fol" & _
    "der. "
        Me.PathLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cloudCK
        '
        Me.cloudCK.AutoSize = True
        Me.cloudCK.BackColor = System.Drawing.Color.Transparent
        Me.cloudCK.Checked = True
        Me.cloudCK.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cloudCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cloudCK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cloudCK.Location = New System.Drawing.Point(17, 486)
        Me.cloudCK.Name = "cloudCK"
        Me.cloudCK.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.cloudCK.Size = New System.Drawing.Size(198, 36)
        Me.cloudCK.TabIndex = 96
        Me.cloudCK.Tag = "Tick to send a 2nd copy of your backup to your Cloud Drive or netwok folder."
        Me.cloudCK.Text = "Send a copy of your backup" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to your Cloud Drive folder."
        Me.cloudCK.UseVisualStyleBackColor = False
        '
        'noneBut
        '
        Me.noneBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noneBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.noneBut.Location = New System.Drawing.Point(601, 487)
        Me.noneBut.Name = "noneBut"
        Me.noneBut.Size = New System.Drawing.Size(49, 38)
        Me.noneBut.TabIndex = 97
        Me.noneBut.Tag = "Click to stop 2nd backup to Cloud or network."
        Me.noneBut.Text = "None"
        Me.noneBut.UseVisualStyleBackColor = True
        '
        'BackForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(749, 581)
        Me.ControlBox = False
        Me.Controls.Add(Me.noneBut)
        Me.Controls.Add(Me.BrowseBut)
        Me.Controls.Add(Me.PathLabel)
        Me.Controls.Add(Me.Backfolderlist)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.allbackBut)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.AllCk)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.AcctBut)
        Me.Controls.Add(Me.restoreBut)
        Me.Controls.Add(Me.topdatePanel)
        Me.Controls.Add(Me.backupBut)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.topPanel)
        Me.Controls.Add(Me.copysBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.optPanel)
        Me.Controls.Add(Me.cloudCK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(765, 620)
        Me.MinimumSize = New System.Drawing.Size(287, 318)
        Me.Name = "BackForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form4"
        Me.topPanel.ResumeLayout(False)
        Me.topPanel.PerformLayout()
        Me.topbutpanel.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.topdatePanel.ResumeLayout(False)
        Me.topdatePanel.PerformLayout()
        Me.optPanel.ResumeLayout(False)
        Me.optPanel.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents topPanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents backupBut As System.Windows.Forms.Button
    Friend WithEvents topdatePanel As System.Windows.Forms.Panel
    Friend WithEvents restoreBut As System.Windows.Forms.Button
    Friend WithEvents AcctBut As System.Windows.Forms.Button
    Friend WithEvents PictureCk As System.Windows.Forms.CheckBox
    Friend WithEvents docmanCk As System.Windows.Forms.CheckBox
    Friend WithEvents autobkCk As System.Windows.Forms.CheckBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents timeLabel As System.Windows.Forms.Label
    Friend WithEvents optPanel As System.Windows.Forms.Panel
    Friend WithEvents credCk As System.Windows.Forms.CheckBox
    Friend WithEvents OrdCk As System.Windows.Forms.CheckBox
    Friend WithEvents InvCk As System.Windows.Forms.CheckBox
    Friend WithEvents LedCk As System.Windows.Forms.CheckBox
    Friend WithEvents diaryCk As System.Windows.Forms.CheckBox
    Friend WithEvents setupCk As System.Windows.Forms.CheckBox
    Friend WithEvents custCk As System.Windows.Forms.CheckBox
    Friend WithEvents suppCk As System.Windows.Forms.CheckBox
    Friend WithEvents StkCk As System.Windows.Forms.CheckBox
    Friend WithEvents PictCk As System.Windows.Forms.CheckBox
    Friend WithEvents AllCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents copysBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents CoCk1 As System.Windows.Forms.CheckBox
    Friend WithEvents CoCk2 As System.Windows.Forms.CheckBox
    Friend WithEvents CoCk3 As System.Windows.Forms.CheckBox
    Friend WithEvents CoCk4 As System.Windows.Forms.CheckBox
    Friend WithEvents CoCk5 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents allbackBut As System.Windows.Forms.Button
    Friend WithEvents PosCk As System.Windows.Forms.CheckBox
    Friend WithEvents wageCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CoCk10 As System.Windows.Forms.CheckBox
    Friend WithEvents CoCk9 As System.Windows.Forms.CheckBox
    Friend WithEvents CoCk8 As System.Windows.Forms.CheckBox
    Friend WithEvents CoCk7 As System.Windows.Forms.CheckBox
    Friend WithEvents CoCk6 As System.Windows.Forms.CheckBox
    Friend WithEvents sign4Ck As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Backfolderlist As System.Windows.Forms.ComboBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BrowseBut As System.Windows.Forms.Button
    Friend WithEvents PathLabel As System.Windows.Forms.Label
    Friend WithEvents cloudCK As System.Windows.Forms.CheckBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents noneBut As System.Windows.Forms.Button
    Friend WithEvents drivelistBox As System.Windows.Forms.ComboBox
End Class
