<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class utilform
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PrintPanel = New System.Windows.Forms.Panel()
        Me.printBut = New System.Windows.Forms.Button()
        Me.setupPrnBut = New System.Windows.Forms.Button()
        Me.viewBut = New System.Windows.Forms.Button()
        Me.exitBut = New System.Windows.Forms.Button()
        Me.resetPanel = New System.Windows.Forms.Panel()
        Me.resetLabel = New System.Windows.Forms.Label()
        Me.resetOkBut = New System.Windows.Forms.Button()
        Me.resetCancelBut = New System.Windows.Forms.Button()
        Me.PrintPanel.SuspendLayout()
        Me.resetPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrintPanel
        '
        Me.PrintPanel.Controls.Add(Me.printBut)
        Me.PrintPanel.Controls.Add(Me.setupPrnBut)
        Me.PrintPanel.Controls.Add(Me.viewBut)
        Me.PrintPanel.Controls.Add(Me.exitBut)
        Me.PrintPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintPanel.Name = "PrintPanel"
        Me.PrintPanel.TabIndex = 0
        '
        'printBut
        '
        Me.printBut.Location = New System.Drawing.Point(12, 12)
        Me.printBut.Name = "printBut"
        Me.printBut.Size = New System.Drawing.Size(110, 30)
        Me.printBut.TabIndex = 0
        Me.printBut.Text = "&Print"
        '
        'setupPrnBut
        '
        Me.setupPrnBut.Location = New System.Drawing.Point(128, 12)
        Me.setupPrnBut.Name = "setupPrnBut"
        Me.setupPrnBut.Size = New System.Drawing.Size(110, 30)
        Me.setupPrnBut.TabIndex = 1
        Me.setupPrnBut.Text = "Printer &Setup"
        '
        'viewBut
        '
        Me.viewBut.Location = New System.Drawing.Point(244, 12)
        Me.viewBut.Name = "viewBut"
        Me.viewBut.Size = New System.Drawing.Size(110, 30)
        Me.viewBut.TabIndex = 2
        Me.viewBut.Text = "Pre&view"
        '
        'exitBut
        '
        Me.exitBut.Location = New System.Drawing.Point(360, 12)
        Me.exitBut.Name = "exitBut"
        Me.exitBut.Size = New System.Drawing.Size(110, 30)
        Me.exitBut.TabIndex = 3
        Me.exitBut.Text = "E&xit"
        '
        'resetPanel
        '
        Me.resetPanel.Controls.Add(Me.resetLabel)
        Me.resetPanel.Controls.Add(Me.resetOkBut)
        Me.resetPanel.Controls.Add(Me.resetCancelBut)
        Me.resetPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.resetPanel.Name = "resetPanel"
        Me.resetPanel.TabIndex = 1
        Me.resetPanel.Visible = False
        '
        'resetLabel
        '
        Me.resetLabel.Location = New System.Drawing.Point(12, 4)
        Me.resetLabel.Name = "resetLabel"
        Me.resetLabel.Size = New System.Drawing.Size(460, 20)
        Me.resetLabel.Text = "Reset the stock of this file to 0?"
        '
        'resetOkBut
        '
        Me.resetOkBut.Location = New System.Drawing.Point(12, 26)
        Me.resetOkBut.Name = "resetOkBut"
        Me.resetOkBut.Size = New System.Drawing.Size(110, 30)
        Me.resetOkBut.TabIndex = 0
        Me.resetOkBut.Text = "&Reset Stock"
        '
        'resetCancelBut
        '
        Me.resetCancelBut.Location = New System.Drawing.Point(128, 26)
        Me.resetCancelBut.Name = "resetCancelBut"
        Me.resetCancelBut.Size = New System.Drawing.Size(110, 30)
        Me.resetCancelBut.TabIndex = 1
        Me.resetCancelBut.Text = "&Cancel"
        '
        'utilform
        '
        Me.ClientSize = New System.Drawing.Size(484, 60)
        Me.Controls.Add(Me.resetPanel)
        Me.Controls.Add(Me.PrintPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "utilform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stock"
        Me.PrintPanel.ResumeLayout(False)
        Me.resetPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents PrintPanel As System.Windows.Forms.Panel
    Friend WithEvents printBut As System.Windows.Forms.Button
    Friend WithEvents setupPrnBut As System.Windows.Forms.Button
    Friend WithEvents viewBut As System.Windows.Forms.Button
    Friend WithEvents exitBut As System.Windows.Forms.Button
    Friend WithEvents resetPanel As System.Windows.Forms.Panel
    Friend WithEvents resetLabel As System.Windows.Forms.Label
    Friend WithEvents resetOkBut As System.Windows.Forms.Button
    Friend WithEvents resetCancelBut As System.Windows.Forms.Button
End Class
