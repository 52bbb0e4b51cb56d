<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class viewform
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents toppanel As System.Windows.Forms.Panel
    Friend WithEvents toplabel As System.Windows.Forms.Label
    Friend WithEvents printbut As System.Windows.Forms.Button
    Friend WithEvents exportbut As System.Windows.Forms.Button
    Friend WithEvents emailbut As System.Windows.Forms.Button
    Friend WithEvents zoomCombo As System.Windows.Forms.ComboBox
    Friend WithEvents texitbut As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl()
        Me.toppanel = New System.Windows.Forms.Panel()
        Me.toplabel = New System.Windows.Forms.Label()
        Me.printbut = New System.Windows.Forms.Button()
        Me.exportbut = New System.Windows.Forms.Button()
        Me.emailbut = New System.Windows.Forms.Button()
        Me.zoomCombo = New System.Windows.Forms.ComboBox()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.toppanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintPreviewControl1.AutoZoom = True
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(0, 40)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(1000, 650)
        Me.PrintPreviewControl1.TabIndex = 0
        '
        'toppanel
        '
        Me.toppanel.Controls.Add(Me.toplabel)
        Me.toppanel.Controls.Add(Me.printbut)
        Me.toppanel.Controls.Add(Me.exportbut)
        Me.toppanel.Controls.Add(Me.emailbut)
        Me.toppanel.Controls.Add(Me.zoomCombo)
        Me.toppanel.Controls.Add(Me.texitbut)
        Me.toppanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.toppanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toppanel.Location = New System.Drawing.Point(0, 0)
        Me.toppanel.Name = "toppanel"
        Me.toppanel.Size = New System.Drawing.Size(1000, 40)
        Me.toppanel.TabIndex = 1
        '
        'toplabel
        '
        Me.toplabel.Location = New System.Drawing.Point(8, 12)
        Me.toplabel.Name = "toplabel"
        Me.toplabel.Size = New System.Drawing.Size(150, 16)
        Me.toplabel.TabIndex = 0
        Me.toplabel.Text = "Preview"
        '
        'printbut
        '
        Me.printbut.Location = New System.Drawing.Point(170, 5)
        Me.printbut.Name = "printbut"
        Me.printbut.Size = New System.Drawing.Size(100, 30)
        Me.printbut.TabIndex = 1
        Me.printbut.Text = "&Print"
        '
        'exportbut
        '
        Me.exportbut.Location = New System.Drawing.Point(275, 5)
        Me.exportbut.Name = "exportbut"
        Me.exportbut.Size = New System.Drawing.Size(100, 30)
        Me.exportbut.TabIndex = 2
        Me.exportbut.Text = "E&xport"
        '
        'emailbut
        '
        Me.emailbut.Location = New System.Drawing.Point(380, 5)
        Me.emailbut.Name = "emailbut"
        Me.emailbut.Size = New System.Drawing.Size(100, 30)
        Me.emailbut.TabIndex = 3
        Me.emailbut.Text = "&E-mail"
        '
        'zoomCombo
        '
        Me.zoomCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.zoomCombo.Items.AddRange(New Object() {"50", "75", "100", "150"})
        Me.zoomCombo.Location = New System.Drawing.Point(490, 10)
        Me.zoomCombo.Name = "zoomCombo"
        Me.zoomCombo.Size = New System.Drawing.Size(70, 21)
        Me.zoomCombo.TabIndex = 4
        '
        'texitbut
        '
        Me.texitbut.Location = New System.Drawing.Point(900, 5)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(90, 30)
        Me.texitbut.TabIndex = 5
        Me.texitbut.Text = "&Close"
        '
        'viewform
        '
        Me.ClientSize = New System.Drawing.Size(1000, 690)
        Me.KeyPreview = True
        Me.Name = "viewform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "viewform"
        Me.Controls.Add(Me.PrintPreviewControl1)
        Me.Controls.Add(Me.toppanel)
        Me.toppanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
