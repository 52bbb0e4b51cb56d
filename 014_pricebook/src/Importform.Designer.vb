<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Importform
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FileListBox1 = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.filebox = New System.Windows.Forms.TextBox()
        Me.BrowseBut = New System.Windows.Forms.Button()
        Me.headck = New System.Windows.Forms.CheckBox()
        Me.TabOpt = New System.Windows.Forms.RadioButton()
        Me.commaOpt = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.fieldcountBox = New System.Windows.Forms.TextBox()
        Me.fieldsGrid = New System.Windows.Forms.DataGridView()
        Me.fieldCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.columnCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.layoutBox = New System.Windows.Forms.TextBox()
        Me.savebut = New System.Windows.Forms.Button()
        Me.layoutList = New System.Windows.Forms.ListBox()
        Me.ImportBut = New System.Windows.Forms.Button()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.countbox = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.fieldsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Size = New System.Drawing.Size(200, 20)
        Me.Label1.Text = "Import into stock file"
        Me.FileListBox1.Location = New System.Drawing.Point(12, 32)
        Me.FileListBox1.Size = New System.Drawing.Size(200, 240)
        Me.FileListBox1.TabIndex = 0
        Me.Label2.Location = New System.Drawing.Point(230, 9)
        Me.Label2.Size = New System.Drawing.Size(300, 20)
        Me.Label2.Text = "File to import (CSV or TXT)"
        Me.filebox.Location = New System.Drawing.Point(230, 32)
        Me.filebox.Size = New System.Drawing.Size(330, 20)
        Me.filebox.TabIndex = 1
        Me.BrowseBut.Location = New System.Drawing.Point(566, 30)
        Me.BrowseBut.Size = New System.Drawing.Size(80, 24)
        Me.BrowseBut.TabIndex = 2
        Me.BrowseBut.Text = "&Browse"
        Me.headck.Location = New System.Drawing.Point(230, 60)
        Me.headck.Size = New System.Drawing.Size(150, 20)
        Me.headck.Text = "First line is headers"
        Me.TabOpt.Location = New System.Drawing.Point(390, 60)
        Me.TabOpt.Size = New System.Drawing.Size(70, 20)
        Me.TabOpt.Text = "Tab"
        Me.commaOpt.Checked = True
        Me.commaOpt.Location = New System.Drawing.Point(466, 60)
        Me.commaOpt.Size = New System.Drawing.Size(80, 20)
        Me.commaOpt.Text = "Comma"
        Me.Label3.Location = New System.Drawing.Point(230, 88)
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.Text = "No. of fields Per Part"
        Me.fieldcountBox.Location = New System.Drawing.Point(390, 86)
        Me.fieldcountBox.Size = New System.Drawing.Size(50, 20)
        Me.fieldcountBox.Text = "0"
        Me.fieldsGrid.AllowUserToAddRows = False
        Me.fieldsGrid.AllowUserToDeleteRows = False
        Me.fieldsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.fieldCol, Me.columnCol})
        Me.fieldsGrid.Location = New System.Drawing.Point(230, 114)
        Me.fieldsGrid.RowHeadersVisible = False
        Me.fieldsGrid.Size = New System.Drawing.Size(260, 400)
        Me.fieldsGrid.TabIndex = 3
        Me.fieldCol.HeaderText = "Part field"
        Me.fieldCol.ReadOnly = True
        Me.fieldCol.Width = 140
        Me.columnCol.HeaderText = "Column"
        Me.columnCol.Width = 90
        Me.Label4.Location = New System.Drawing.Point(500, 114)
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.Text = "Layout name"
        Me.layoutBox.Location = New System.Drawing.Point(500, 136)
        Me.layoutBox.Size = New System.Drawing.Size(146, 20)
        Me.savebut.Location = New System.Drawing.Point(500, 162)
        Me.savebut.Size = New System.Drawing.Size(146, 26)
        Me.savebut.Text = "&Save Layout"
        Me.layoutList.Location = New System.Drawing.Point(500, 194)
        Me.layoutList.Size = New System.Drawing.Size(146, 160)
        Me.ImportBut.Location = New System.Drawing.Point(12, 290)
        Me.ImportBut.Size = New System.Drawing.Size(200, 30)
        Me.ImportBut.Text = "&Import Parts"
        Me.exitbut.Location = New System.Drawing.Point(12, 326)
        Me.exitbut.Size = New System.Drawing.Size(200, 30)
        Me.exitbut.Text = "E&xit"
        Me.Label5.Location = New System.Drawing.Point(12, 366)
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.Text = "Parts imported:"
        Me.countbox.Location = New System.Drawing.Point(112, 366)
        Me.countbox.Size = New System.Drawing.Size(100, 20)
        Me.countbox.Text = "0"
        Me.ClientSize = New System.Drawing.Size(660, 530)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.FileListBox1, Me.Label2, Me.filebox, Me.BrowseBut, Me.headck, Me.TabOpt, Me.commaOpt, Me.Label3, Me.fieldcountBox, Me.fieldsGrid, Me.Label4, Me.layoutBox, Me.savebut, Me.layoutList, Me.ImportBut, Me.exitbut, Me.Label5, Me.countbox})
        Me.Name = "Importform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stock - Import Parts"
        CType(Me.fieldsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FileListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents filebox As System.Windows.Forms.TextBox
    Friend WithEvents BrowseBut As System.Windows.Forms.Button
    Friend WithEvents headck As System.Windows.Forms.CheckBox
    Friend WithEvents TabOpt As System.Windows.Forms.RadioButton
    Friend WithEvents commaOpt As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents fieldcountBox As System.Windows.Forms.TextBox
    Friend WithEvents fieldsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents fieldCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents columnCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents layoutBox As System.Windows.Forms.TextBox
    Friend WithEvents savebut As System.Windows.Forms.Button
    Friend WithEvents layoutList As System.Windows.Forms.ListBox
    Friend WithEvents ImportBut As System.Windows.Forms.Button
    Friend WithEvents exitbut As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents countbox As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
