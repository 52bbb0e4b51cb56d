<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class utilform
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(utilform))
        Me.newpayPanel = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PaidOnDrop = New System.Windows.Forms.DateTimePicker()
        Me.PayDatebox = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.okResetbut = New System.Windows.Forms.Button()
        Me.exitresetbut = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PrintPanel = New System.Windows.Forms.Panel()
        Me.condPrintbut = New System.Windows.Forms.Button()
        Me.ShowCk = New System.Windows.Forms.CheckBox()
        Me.folderCk = New System.Windows.Forms.CheckBox()
        Me.ViewBut = New System.Windows.Forms.Button()
        Me.emailbut = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Printtobut = New System.Windows.Forms.Button()
        Me.Exportbut = New System.Windows.Forms.Button()
        Me.Printbut = New System.Windows.Forms.Button()
        Me.PExitbut = New System.Windows.Forms.Button()
        Me.formatPanel = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Htmlbut = New System.Windows.Forms.Button()
        Me.Jpegbut = New System.Windows.Forms.Button()
        Me.EXCELbut = New System.Windows.Forms.Button()
        Me.pdfbut = New System.Windows.Forms.Button()
        Me.fExitbut = New System.Windows.Forms.Button()
        Me.DocBut = New System.Windows.Forms.Button()
        Me.allowPanel = New System.Windows.Forms.Panel()
        Me.tableBut = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.allowtypeBox = New System.Windows.Forms.TextBox()
        Me.LabelAllow = New System.Windows.Forms.Label()
        Me.allowOkBut = New System.Windows.Forms.Button()
        Me.newpayPanel.SuspendLayout()
        Me.PrintPanel.SuspendLayout()
        Me.formatPanel.SuspendLayout()
        Me.allowPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'newpayPanel
        '
        Me.newpayPanel.BackColor = System.Drawing.Color.Gray
        Me.newpayPanel.BackgroundImage = CType(resources.GetObject("newpayPanel.BackgroundImage"), System.Drawing.Image)
        Me.newpayPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.newpayPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.newpayPanel.Controls.Add(Me.Label6)
        Me.newpayPanel.Controls.Add(Me.PaidOnDrop)
        Me.newpayPanel.Controls.Add(Me.PayDatebox)
        Me.newpayPanel.Controls.Add(Me.Label3)
        Me.newpayPanel.Controls.Add(Me.okResetbut)
        Me.newpayPanel.Controls.Add(Me.exitresetbut)
        Me.newpayPanel.Controls.Add(Me.Label4)
        Me.newpayPanel.Location = New System.Drawing.Point(490, 0)
        Me.newpayPanel.Name = "newpayPanel"
        Me.newpayPanel.Size = New System.Drawing.Size(238, 260)
        Me.newpayPanel.TabIndex = 13
        Me.newpayPanel.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(25, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(173, 16)
        Me.Label6.TabIndex = 260
        Me.Label6.Text = "Paid to Employees On Date"
        '
        'PaidOnDrop
        '
        Me.PaidOnDrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaidOnDrop.CalendarFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaidOnDrop.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.PaidOnDrop.Location = New System.Drawing.Point(23, 155)
        Me.PaidOnDrop.Name = "PaidOnDrop"
        Me.PaidOnDrop.Size = New System.Drawing.Size(191, 26)
        Me.PaidOnDrop.TabIndex = 258
        Me.PaidOnDrop.Tag = ""
        '
        'PayDatebox
        '
        Me.PayDatebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayDatebox.CalendarFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayDatebox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.PayDatebox.Location = New System.Drawing.Point(22, 93)
        Me.PayDatebox.Name = "PayDatebox"
        Me.PayDatebox.Size = New System.Drawing.Size(191, 26)
        Me.PayDatebox.TabIndex = 257
        Me.PayDatebox.Tag = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.LightGray
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(22, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(191, 44)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Start New Pay Run "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'okResetbut
        '
        Me.okResetbut.BackColor = System.Drawing.Color.LightGray
        Me.okResetbut.BackgroundImage = CType(resources.GetObject("okResetbut.BackgroundImage"), System.Drawing.Image)
        Me.okResetbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.okResetbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.okResetbut.FlatAppearance.BorderSize = 0
        Me.okResetbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.okResetbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.okResetbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okResetbut.Location = New System.Drawing.Point(126, 201)
        Me.okResetbut.Name = "okResetbut"
        Me.okResetbut.Size = New System.Drawing.Size(87, 41)
        Me.okResetbut.TabIndex = 3
        Me.okResetbut.Tag = "Click to reset stock"
        Me.okResetbut.Text = "&OK"
        Me.okResetbut.UseVisualStyleBackColor = False
        '
        'exitresetbut
        '
        Me.exitresetbut.BackColor = System.Drawing.Color.LightGray
        Me.exitresetbut.BackgroundImage = CType(resources.GetObject("exitresetbut.BackgroundImage"), System.Drawing.Image)
        Me.exitresetbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitresetbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.exitresetbut.FlatAppearance.BorderSize = 0
        Me.exitresetbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.exitresetbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.exitresetbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitresetbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitresetbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitresetbut.Location = New System.Drawing.Point(22, 201)
        Me.exitresetbut.Name = "exitresetbut"
        Me.exitresetbut.Size = New System.Drawing.Size(87, 41)
        Me.exitresetbut.TabIndex = 5
        Me.exitresetbut.Tag = "Exit the reset."
        Me.exitresetbut.Text = "E&XIT"
        Me.exitresetbut.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(25, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 16)
        Me.Label4.TabIndex = 259
        Me.Label4.Text = "Pay Run Date"
        '
        'PrintPanel
        '
        Me.PrintPanel.BackColor = System.Drawing.Color.Gray
        Me.PrintPanel.BackgroundImage = CType(resources.GetObject("PrintPanel.BackgroundImage"), System.Drawing.Image)
        Me.PrintPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PrintPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PrintPanel.Controls.Add(Me.condPrintbut)
        Me.PrintPanel.Controls.Add(Me.ShowCk)
        Me.PrintPanel.Controls.Add(Me.folderCk)
        Me.PrintPanel.Controls.Add(Me.ViewBut)
        Me.PrintPanel.Controls.Add(Me.emailbut)
        Me.PrintPanel.Controls.Add(Me.Label2)
        Me.PrintPanel.Controls.Add(Me.Printtobut)
        Me.PrintPanel.Controls.Add(Me.Exportbut)
        Me.PrintPanel.Controls.Add(Me.Printbut)
        Me.PrintPanel.Controls.Add(Me.PExitbut)
        Me.PrintPanel.Location = New System.Drawing.Point(245, 0)
        Me.PrintPanel.Name = "PrintPanel"
        Me.PrintPanel.Size = New System.Drawing.Size(239, 260)
        Me.PrintPanel.TabIndex = 12
        Me.PrintPanel.Visible = False
        '
        'condPrintbut
        '
        Me.condPrintbut.BackColor = System.Drawing.Color.LightGray
        Me.condPrintbut.BackgroundImage = CType(resources.GetObject("condPrintbut.BackgroundImage"), System.Drawing.Image)
        Me.condPrintbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.condPrintbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.condPrintbut.FlatAppearance.BorderSize = 0
        Me.condPrintbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.condPrintbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.condPrintbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.condPrintbut.Location = New System.Drawing.Point(124, 13)
        Me.condPrintbut.Name = "condPrintbut"
        Me.condPrintbut.Size = New System.Drawing.Size(87, 41)
        Me.condPrintbut.TabIndex = 1
        Me.condPrintbut.Tag = "Click to printand Email slips"
        Me.condPrintbut.Text = "PRINT && EMAIL ALL"
        Me.condPrintbut.UseVisualStyleBackColor = False
        Me.condPrintbut.Visible = False
        '
        'ShowCk
        '
        Me.ShowCk.AutoSize = True
        Me.ShowCk.BackColor = System.Drawing.Color.Transparent
        Me.ShowCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowCk.Location = New System.Drawing.Point(39, 225)
        Me.ShowCk.Name = "ShowCk"
        Me.ShowCk.Size = New System.Drawing.Size(165, 19)
        Me.ShowCk.TabIndex = 17
        Me.ShowCk.Tag = "Tick to open  the file to View the Document."
        Me.ShowCk.Text = "&Show Email PDF Preview"
        Me.ShowCk.UseVisualStyleBackColor = False
        '
        'folderCk
        '
        Me.folderCk.AutoSize = True
        Me.folderCk.BackColor = System.Drawing.Color.Transparent
        Me.folderCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.folderCk.Location = New System.Drawing.Point(39, 203)
        Me.folderCk.Name = "folderCk"
        Me.folderCk.Size = New System.Drawing.Size(157, 19)
        Me.folderCk.TabIndex = 16
        Me.folderCk.Tag = "Tick to open the folder with the PDF file."
        Me.folderCk.Text = "Show Email PDF &Folder"
        Me.folderCk.UseVisualStyleBackColor = False
        '
        'ViewBut
        '
        Me.ViewBut.BackColor = System.Drawing.Color.LightGray
        Me.ViewBut.BackgroundImage = CType(resources.GetObject("ViewBut.BackgroundImage"), System.Drawing.Image)
        Me.ViewBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ViewBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ViewBut.FlatAppearance.BorderSize = 0
        Me.ViewBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.ViewBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.ViewBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ViewBut.Location = New System.Drawing.Point(124, 60)
        Me.ViewBut.Name = "ViewBut"
        Me.ViewBut.Size = New System.Drawing.Size(87, 41)
        Me.ViewBut.TabIndex = 15
        Me.ViewBut.Tag = "Click to print directly to the default printer"
        Me.ViewBut.Text = "&VIEW"
        Me.ViewBut.UseVisualStyleBackColor = False
        '
        'emailbut
        '
        Me.emailbut.BackColor = System.Drawing.Color.LightGray
        Me.emailbut.BackgroundImage = CType(resources.GetObject("emailbut.BackgroundImage"), System.Drawing.Image)
        Me.emailbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.emailbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.emailbut.FlatAppearance.BorderSize = 0
        Me.emailbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.emailbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.emailbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.emailbut.Location = New System.Drawing.Point(124, 107)
        Me.emailbut.Name = "emailbut"
        Me.emailbut.Size = New System.Drawing.Size(87, 41)
        Me.emailbut.TabIndex = 14
        Me.emailbut.Tag = "Click to print list with one line per transaction"
        Me.emailbut.Text = "E&MAIL PDF ALL"
        Me.emailbut.UseVisualStyleBackColor = False
        Me.emailbut.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightGray
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(30, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(180, 33)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Print Menu"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Printtobut
        '
        Me.Printtobut.BackColor = System.Drawing.Color.LightGray
        Me.Printtobut.BackgroundImage = CType(resources.GetObject("Printtobut.BackgroundImage"), System.Drawing.Image)
        Me.Printtobut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Printtobut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Printtobut.FlatAppearance.BorderSize = 0
        Me.Printtobut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Printtobut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Printtobut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Printtobut.Location = New System.Drawing.Point(124, 154)
        Me.Printtobut.Name = "Printtobut"
        Me.Printtobut.Size = New System.Drawing.Size(87, 41)
        Me.Printtobut.TabIndex = 2
        Me.Printtobut.Tag = "Click to print to another printer or devise or fax devise"
        Me.Printtobut.Text = "&SETUP PRINTER"
        Me.Printtobut.UseVisualStyleBackColor = False
        '
        'Exportbut
        '
        Me.Exportbut.BackColor = System.Drawing.Color.LightGray
        Me.Exportbut.BackgroundImage = CType(resources.GetObject("Exportbut.BackgroundImage"), System.Drawing.Image)
        Me.Exportbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Exportbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Exportbut.FlatAppearance.BorderSize = 0
        Me.Exportbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Exportbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Exportbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Exportbut.Location = New System.Drawing.Point(29, 107)
        Me.Exportbut.Name = "Exportbut"
        Me.Exportbut.Size = New System.Drawing.Size(87, 41)
        Me.Exportbut.TabIndex = 4
        Me.Exportbut.Tag = "Click to export to pdf, html, word, jpeg and excel"
        Me.Exportbut.Text = "&EXPORT"
        Me.Exportbut.UseVisualStyleBackColor = False
        '
        'Printbut
        '
        Me.Printbut.BackColor = System.Drawing.Color.LightGray
        Me.Printbut.BackgroundImage = CType(resources.GetObject("Printbut.BackgroundImage"), System.Drawing.Image)
        Me.Printbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Printbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Printbut.FlatAppearance.BorderSize = 0
        Me.Printbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Printbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Printbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Printbut.Location = New System.Drawing.Point(29, 60)
        Me.Printbut.Name = "Printbut"
        Me.Printbut.Size = New System.Drawing.Size(87, 41)
        Me.Printbut.TabIndex = 0
        Me.Printbut.Tag = "Click to print directly to the default printer"
        Me.Printbut.Text = "&PRINT"
        Me.Printbut.UseVisualStyleBackColor = False
        '
        'PExitbut
        '
        Me.PExitbut.BackColor = System.Drawing.Color.LightGray
        Me.PExitbut.BackgroundImage = CType(resources.GetObject("PExitbut.BackgroundImage"), System.Drawing.Image)
        Me.PExitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PExitbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.PExitbut.FlatAppearance.BorderSize = 0
        Me.PExitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.PExitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.PExitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PExitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PExitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PExitbut.Location = New System.Drawing.Point(30, 154)
        Me.PExitbut.Name = "PExitbut"
        Me.PExitbut.Size = New System.Drawing.Size(87, 41)
        Me.PExitbut.TabIndex = 5
        Me.PExitbut.Tag = "Exit the print job."
        Me.PExitbut.Text = "E&XIT"
        Me.PExitbut.UseVisualStyleBackColor = False
        '
        'formatPanel
        '
        Me.formatPanel.BackColor = System.Drawing.Color.Gray
        Me.formatPanel.BackgroundImage = CType(resources.GetObject("formatPanel.BackgroundImage"), System.Drawing.Image)
        Me.formatPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.formatPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.formatPanel.Controls.Add(Me.Label1)
        Me.formatPanel.Controls.Add(Me.Htmlbut)
        Me.formatPanel.Controls.Add(Me.Jpegbut)
        Me.formatPanel.Controls.Add(Me.EXCELbut)
        Me.formatPanel.Controls.Add(Me.pdfbut)
        Me.formatPanel.Controls.Add(Me.fExitbut)
        Me.formatPanel.Controls.Add(Me.DocBut)
        Me.formatPanel.Location = New System.Drawing.Point(0, 0)
        Me.formatPanel.Name = "formatPanel"
        Me.formatPanel.Size = New System.Drawing.Size(238, 260)
        Me.formatPanel.TabIndex = 11
        Me.formatPanel.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightGray
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 33)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Select Format"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Htmlbut
        '
        Me.Htmlbut.BackColor = System.Drawing.Color.LightGray
        Me.Htmlbut.BackgroundImage = CType(resources.GetObject("Htmlbut.BackgroundImage"), System.Drawing.Image)
        Me.Htmlbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Htmlbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Htmlbut.FlatAppearance.BorderSize = 0
        Me.Htmlbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Htmlbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Htmlbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Htmlbut.Location = New System.Drawing.Point(124, 89)
        Me.Htmlbut.Name = "Htmlbut"
        Me.Htmlbut.Size = New System.Drawing.Size(87, 41)
        Me.Htmlbut.TabIndex = 1
        Me.Htmlbut.Tag = "Click to print to a html file "
        Me.Htmlbut.Text = "&HTML"
        Me.Htmlbut.UseVisualStyleBackColor = False
        '
        'Jpegbut
        '
        Me.Jpegbut.BackColor = System.Drawing.Color.LightGray
        Me.Jpegbut.BackgroundImage = CType(resources.GetObject("Jpegbut.BackgroundImage"), System.Drawing.Image)
        Me.Jpegbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Jpegbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Jpegbut.FlatAppearance.BorderSize = 0
        Me.Jpegbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Jpegbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Jpegbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Jpegbut.Location = New System.Drawing.Point(124, 136)
        Me.Jpegbut.Name = "Jpegbut"
        Me.Jpegbut.Size = New System.Drawing.Size(87, 41)
        Me.Jpegbut.TabIndex = 3
        Me.Jpegbut.Tag = "Click to export document to a jpeg picture"
        Me.Jpegbut.Text = "&JPEG"
        Me.Jpegbut.UseVisualStyleBackColor = False
        '
        'EXCELbut
        '
        Me.EXCELbut.BackColor = System.Drawing.Color.LightGray
        Me.EXCELbut.BackgroundImage = CType(resources.GetObject("EXCELbut.BackgroundImage"), System.Drawing.Image)
        Me.EXCELbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.EXCELbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.EXCELbut.FlatAppearance.BorderSize = 0
        Me.EXCELbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.EXCELbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.EXCELbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EXCELbut.Location = New System.Drawing.Point(123, 183)
        Me.EXCELbut.Name = "EXCELbut"
        Me.EXCELbut.Size = New System.Drawing.Size(87, 41)
        Me.EXCELbut.TabIndex = 4
        Me.EXCELbut.Tag = "Click to export to excel note results are unpredictable depending on what is expo" &
            "rted."
        Me.EXCELbut.Text = "&EXCEL"
        Me.EXCELbut.UseVisualStyleBackColor = False
        '
        'pdfbut
        '
        Me.pdfbut.BackColor = System.Drawing.Color.LightGray
        Me.pdfbut.BackgroundImage = CType(resources.GetObject("pdfbut.BackgroundImage"), System.Drawing.Image)
        Me.pdfbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pdfbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.pdfbut.FlatAppearance.BorderSize = 0
        Me.pdfbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.pdfbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.pdfbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pdfbut.Location = New System.Drawing.Point(29, 89)
        Me.pdfbut.Name = "pdfbut"
        Me.pdfbut.Size = New System.Drawing.Size(87, 41)
        Me.pdfbut.TabIndex = 0
        Me.pdfbut.Tag = "Click to export to a pdf file.  Note you must have a third party viewer installed" &
            " eg adobe acrobat reader."
        Me.pdfbut.Text = "&PDF ADOBE"
        Me.pdfbut.UseVisualStyleBackColor = False
        '
        'fExitbut
        '
        Me.fExitbut.BackColor = System.Drawing.Color.LightGray
        Me.fExitbut.BackgroundImage = CType(resources.GetObject("fExitbut.BackgroundImage"), System.Drawing.Image)
        Me.fExitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.fExitbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.fExitbut.FlatAppearance.BorderSize = 0
        Me.fExitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.fExitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.fExitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fExitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fExitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fExitbut.Location = New System.Drawing.Point(29, 183)
        Me.fExitbut.Name = "fExitbut"
        Me.fExitbut.Size = New System.Drawing.Size(87, 41)
        Me.fExitbut.TabIndex = 5
        Me.fExitbut.Tag = "Exit the export job."
        Me.fExitbut.Text = "E&XIT"
        Me.fExitbut.UseVisualStyleBackColor = False
        '
        'DocBut
        '
        Me.DocBut.BackColor = System.Drawing.Color.LightGray
        Me.DocBut.BackgroundImage = CType(resources.GetObject("DocBut.BackgroundImage"), System.Drawing.Image)
        Me.DocBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DocBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.DocBut.FlatAppearance.BorderSize = 0
        Me.DocBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.DocBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.DocBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DocBut.Location = New System.Drawing.Point(29, 136)
        Me.DocBut.Name = "DocBut"
        Me.DocBut.Size = New System.Drawing.Size(87, 41)
        Me.DocBut.TabIndex = 2
        Me.DocBut.Tag = "Click to export to microsoft word note you must have microsoft word for this to wo" &
            "rk."
        Me.DocBut.Text = "&WORD"
        Me.DocBut.UseVisualStyleBackColor = False
        '
        'allowPanel
        '
        Me.allowPanel.BackColor = System.Drawing.Color.Gray
        Me.allowPanel.BackgroundImage = CType(resources.GetObject("allowPanel.BackgroundImage"), System.Drawing.Image)
        Me.allowPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.allowPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.allowPanel.Controls.Add(Me.tableBut)
        Me.allowPanel.Controls.Add(Me.Label5)
        Me.allowPanel.Controls.Add(Me.allowtypeBox)
        Me.allowPanel.Controls.Add(Me.LabelAllow)
        Me.allowPanel.Controls.Add(Me.allowOkBut)
        Me.allowPanel.Location = New System.Drawing.Point(734, 0)
        Me.allowPanel.Name = "allowPanel"
        Me.allowPanel.Size = New System.Drawing.Size(497, 260)
        Me.allowPanel.TabIndex = 14
        Me.allowPanel.Visible = False
        '
        'tableBut
        '
        Me.tableBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tableBut.BackColor = System.Drawing.Color.LightGray
        Me.tableBut.BackgroundImage = CType(resources.GetObject("tableBut.BackgroundImage"), System.Drawing.Image)
        Me.tableBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tableBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.tableBut.FlatAppearance.BorderSize = 0
        Me.tableBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.tableBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.tableBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tableBut.Location = New System.Drawing.Point(395, 108)
        Me.tableBut.Name = "tableBut"
        Me.tableBut.Size = New System.Drawing.Size(65, 41)
        Me.tableBut.TabIndex = 16
        Me.tableBut.Tag = "Click to Show Tables"
        Me.tableBut.Text = "Tables"
        Me.tableBut.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(23, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(446, 166)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Label5"
        Me.Label5.UseMnemonic = False
        '
        'allowtypeBox
        '
        Me.allowtypeBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.allowtypeBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.allowtypeBox.Location = New System.Drawing.Point(331, 28)
        Me.allowtypeBox.MaxLength = 1
        Me.allowtypeBox.Name = "allowtypeBox"
        Me.allowtypeBox.Size = New System.Drawing.Size(40, 26)
        Me.allowtypeBox.TabIndex = 0
        Me.allowtypeBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelAllow
        '
        Me.LabelAllow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelAllow.BackColor = System.Drawing.Color.LightGray
        Me.LabelAllow.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelAllow.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAllow.Location = New System.Drawing.Point(22, 19)
        Me.LabelAllow.Name = "LabelAllow"
        Me.LabelAllow.Size = New System.Drawing.Size(285, 44)
        Me.LabelAllow.TabIndex = 13
        Me.LabelAllow.Text = "Start New Pay Run "
        Me.LabelAllow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'allowOkBut
        '
        Me.allowOkBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.allowOkBut.BackColor = System.Drawing.Color.LightGray
        Me.allowOkBut.BackgroundImage = CType(resources.GetObject("allowOkBut.BackgroundImage"), System.Drawing.Image)
        Me.allowOkBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.allowOkBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.allowOkBut.FlatAppearance.BorderSize = 0
        Me.allowOkBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.allowOkBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.allowOkBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.allowOkBut.Location = New System.Drawing.Point(395, 21)
        Me.allowOkBut.Name = "allowOkBut"
        Me.allowOkBut.Size = New System.Drawing.Size(65, 41)
        Me.allowOkBut.TabIndex = 1
        Me.allowOkBut.Tag = "Click to reset stock"
        Me.allowOkBut.Text = "&OK"
        Me.allowOkBut.UseVisualStyleBackColor = False
        '
        'utilform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PeachPuff
        Me.ClientSize = New System.Drawing.Size(243, 264)
        Me.Controls.Add(Me.allowPanel)
        Me.Controls.Add(Me.newpayPanel)
        Me.Controls.Add(Me.PrintPanel)
        Me.Controls.Add(Me.formatPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "utilform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TopMost = True
        Me.newpayPanel.ResumeLayout(False)
        Me.newpayPanel.PerformLayout()
        Me.PrintPanel.ResumeLayout(False)
        Me.PrintPanel.PerformLayout()
        Me.formatPanel.ResumeLayout(False)
        Me.allowPanel.ResumeLayout(False)
        Me.allowPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents formatPanel As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Htmlbut As Button
    Friend WithEvents Jpegbut As Button
    Friend WithEvents EXCELbut As Button
    Friend WithEvents pdfbut As Button
    Friend WithEvents fExitbut As Button
    Friend WithEvents DocBut As Button
    Friend WithEvents PrintPanel As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Printtobut As Button
    Friend WithEvents Exportbut As Button
    Friend WithEvents Printbut As Button
    Friend WithEvents PExitbut As Button
    Friend WithEvents condPrintbut As Button
    Friend WithEvents emailbut As Button
    Friend WithEvents ViewBut As Button
    Friend WithEvents newpayPanel As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents okResetbut As Button
    Friend WithEvents exitresetbut As Button
    Friend WithEvents PayDatebox As DateTimePicker
    Friend WithEvents ShowCk As CheckBox
    Friend WithEvents folderCk As CheckBox
    Friend WithEvents allowPanel As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents allowtypeBox As TextBox
    Friend WithEvents LabelAllow As Label
    Friend WithEvents allowOkBut As Button
    Friend WithEvents tableBut As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents PaidOnDrop As DateTimePicker
End Class
