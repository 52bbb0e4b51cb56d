<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Stickerform
    Inherits System.Windows.Forms.Form
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents fontTextBox As System.Windows.Forms.TextBox
    Friend WithEvents fontbut As System.Windows.Forms.Button
    Friend WithEvents nameck As System.Windows.Forms.CheckBox
    Friend WithEvents NameCombo As System.Windows.Forms.ComboBox
    Friend WithEvents AddressCk As System.Windows.Forms.CheckBox
    Friend WithEvents AddressCombo As System.Windows.Forms.ComboBox
    Friend WithEvents PcodeCk As System.Windows.Forms.CheckBox
    Friend WithEvents PcodeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents NoteCk As System.Windows.Forms.CheckBox
    Friend WithEvents NoteCombo As System.Windows.Forms.ComboBox
    Friend WithEvents PcodeRightJustCk As System.Windows.Forms.CheckBox
    Friend WithEvents showboxCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pageTopBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pageLeftBox As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents WidthBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents HeightBox As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents leftMarginBox As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents rightMarginBox As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PcodeTopBox As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NameTopBox As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents AddressTopBox As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents NoteTopBox As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents NumColumnsBox As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents pageLenBox As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents startrowBox As System.Windows.Forms.TextBox
    Friend WithEvents exitbut As System.Windows.Forms.Button
    Friend WithEvents printBut As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.fontTextBox = New System.Windows.Forms.TextBox()
        Me.fontbut = New System.Windows.Forms.Button()
        Me.nameck = New System.Windows.Forms.CheckBox()
        Me.NameCombo = New System.Windows.Forms.ComboBox()
        Me.AddressCk = New System.Windows.Forms.CheckBox()
        Me.AddressCombo = New System.Windows.Forms.ComboBox()
        Me.PcodeCk = New System.Windows.Forms.CheckBox()
        Me.PcodeCombo = New System.Windows.Forms.ComboBox()
        Me.NoteCk = New System.Windows.Forms.CheckBox()
        Me.NoteCombo = New System.Windows.Forms.ComboBox()
        Me.PcodeRightJustCk = New System.Windows.Forms.CheckBox()
        Me.showboxCk = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pageTopBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pageLeftBox = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.WidthBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.HeightBox = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.leftMarginBox = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.rightMarginBox = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PcodeTopBox = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.NameTopBox = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.AddressTopBox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.NoteTopBox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.NumColumnsBox = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.pageLenBox = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.startrowBox = New System.Windows.Forms.TextBox()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.printBut = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 20)
        Me.Label1.Text = "Font"
        '
        'fontTextBox
        '
        Me.fontTextBox.Location = New System.Drawing.Point(120, 10)
        Me.fontTextBox.Name = "fontTextBox"
        Me.fontTextBox.Size = New System.Drawing.Size(200, 23)
        Me.fontTextBox.Text = "Arial"
        '
        'fontbut
        '
        Me.fontbut.Location = New System.Drawing.Point(330, 8)
        Me.fontbut.Name = "fontbut"
        Me.fontbut.Size = New System.Drawing.Size(80, 27)
        Me.fontbut.Text = "&Font"
        '
        'nameck
        '
        Me.nameck.Location = New System.Drawing.Point(10, 45)
        Me.nameck.Name = "nameck"
        Me.nameck.Size = New System.Drawing.Size(150, 22)
        Me.nameck.Text = "Hide name"
        '
        'NameCombo
        '
        Me.NameCombo.Location = New System.Drawing.Point(170, 45)
        Me.NameCombo.Name = "NameCombo"
        Me.NameCombo.Size = New System.Drawing.Size(60, 23)
        Me.NameCombo.Text = "10"
        '
        'AddressCk
        '
        Me.AddressCk.Location = New System.Drawing.Point(10, 75)
        Me.AddressCk.Name = "AddressCk"
        Me.AddressCk.Size = New System.Drawing.Size(150, 22)
        Me.AddressCk.Text = "Hide address"
        '
        'AddressCombo
        '
        Me.AddressCombo.Location = New System.Drawing.Point(170, 75)
        Me.AddressCombo.Name = "AddressCombo"
        Me.AddressCombo.Size = New System.Drawing.Size(60, 23)
        Me.AddressCombo.Text = "9"
        '
        'PcodeCk
        '
        Me.PcodeCk.Location = New System.Drawing.Point(10, 105)
        Me.PcodeCk.Name = "PcodeCk"
        Me.PcodeCk.Size = New System.Drawing.Size(150, 22)
        Me.PcodeCk.Text = "Hide postcode line"
        '
        'PcodeCombo
        '
        Me.PcodeCombo.Location = New System.Drawing.Point(170, 105)
        Me.PcodeCombo.Name = "PcodeCombo"
        Me.PcodeCombo.Size = New System.Drawing.Size(60, 23)
        Me.PcodeCombo.Text = "12"
        '
        'NoteCk
        '
        Me.NoteCk.Location = New System.Drawing.Point(10, 135)
        Me.NoteCk.Name = "NoteCk"
        Me.NoteCk.Size = New System.Drawing.Size(150, 22)
        Me.NoteCk.Text = "Hide note"
        '
        'NoteCombo
        '
        Me.NoteCombo.Location = New System.Drawing.Point(170, 135)
        Me.NoteCombo.Name = "NoteCombo"
        Me.NoteCombo.Size = New System.Drawing.Size(60, 23)
        Me.NoteCombo.Text = "7"
        '
        'PcodeRightJustCk
        '
        Me.PcodeRightJustCk.Location = New System.Drawing.Point(250, 135)
        Me.PcodeRightJustCk.Name = "PcodeRightJustCk"
        Me.PcodeRightJustCk.Size = New System.Drawing.Size(160, 22)
        Me.PcodeRightJustCk.Text = "Postcode to the right"
        '
        'showboxCk
        '
        Me.showboxCk.Location = New System.Drawing.Point(10, 165)
        Me.showboxCk.Name = "showboxCk"
        Me.showboxCk.Size = New System.Drawing.Size(200, 22)
        Me.showboxCk.Text = "Draw the sticker boxes"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 203)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 20)
        Me.Label2.Text = "Page top (mm)"
        '
        'pageTopBox
        '
        Me.pageTopBox.Location = New System.Drawing.Point(145, 200)
        Me.pageTopBox.Name = "pageTopBox"
        Me.pageTopBox.Size = New System.Drawing.Size(55, 23)
        Me.pageTopBox.Text = "10"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(220, 203)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 20)
        Me.Label3.Text = "Page left (mm)"
        '
        'pageLeftBox
        '
        Me.pageLeftBox.Location = New System.Drawing.Point(355, 200)
        Me.pageLeftBox.Name = "pageLeftBox"
        Me.pageLeftBox.Size = New System.Drawing.Size(55, 23)
        Me.pageLeftBox.Text = "5"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 233)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 20)
        Me.Label4.Text = "Sticker width (mm)"
        '
        'WidthBox
        '
        Me.WidthBox.Location = New System.Drawing.Point(145, 230)
        Me.WidthBox.Name = "WidthBox"
        Me.WidthBox.Size = New System.Drawing.Size(55, 23)
        Me.WidthBox.Text = "99"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(220, 233)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 20)
        Me.Label5.Text = "Sticker height (mm)"
        '
        'HeightBox
        '
        Me.HeightBox.Location = New System.Drawing.Point(355, 230)
        Me.HeightBox.Name = "HeightBox"
        Me.HeightBox.Size = New System.Drawing.Size(55, 23)
        Me.HeightBox.Text = "38"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 263)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 20)
        Me.Label6.Text = "Left margin (mm)"
        '
        'leftMarginBox
        '
        Me.leftMarginBox.Location = New System.Drawing.Point(145, 260)
        Me.leftMarginBox.Name = "leftMarginBox"
        Me.leftMarginBox.Size = New System.Drawing.Size(55, 23)
        Me.leftMarginBox.Text = "5"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(220, 263)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 20)
        Me.Label7.Text = "Right margin (mm)"
        '
        'rightMarginBox
        '
        Me.rightMarginBox.Location = New System.Drawing.Point(355, 260)
        Me.rightMarginBox.Name = "rightMarginBox"
        Me.rightMarginBox.Size = New System.Drawing.Size(55, 23)
        Me.rightMarginBox.Text = "5"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 293)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(130, 20)
        Me.Label8.Text = "Postcode top (mm)"
        '
        'PcodeTopBox
        '
        Me.PcodeTopBox.Location = New System.Drawing.Point(145, 290)
        Me.PcodeTopBox.Name = "PcodeTopBox"
        Me.PcodeTopBox.Size = New System.Drawing.Size(55, 23)
        Me.PcodeTopBox.Text = "3"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(220, 293)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(130, 20)
        Me.Label9.Text = "Name top (mm)"
        '
        'NameTopBox
        '
        Me.NameTopBox.Location = New System.Drawing.Point(355, 290)
        Me.NameTopBox.Name = "NameTopBox"
        Me.NameTopBox.Size = New System.Drawing.Size(55, 23)
        Me.NameTopBox.Text = "8"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 323)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(130, 20)
        Me.Label10.Text = "Address top (mm)"
        '
        'AddressTopBox
        '
        Me.AddressTopBox.Location = New System.Drawing.Point(145, 320)
        Me.AddressTopBox.Name = "AddressTopBox"
        Me.AddressTopBox.Size = New System.Drawing.Size(55, 23)
        Me.AddressTopBox.Text = "15"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(220, 323)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(130, 20)
        Me.Label11.Text = "Note top (mm)"
        '
        'NoteTopBox
        '
        Me.NoteTopBox.Location = New System.Drawing.Point(355, 320)
        Me.NoteTopBox.Name = "NoteTopBox"
        Me.NoteTopBox.Size = New System.Drawing.Size(55, 23)
        Me.NoteTopBox.Text = "30"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(10, 353)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(130, 20)
        Me.Label12.Text = "Columns (1 - 5)"
        '
        'NumColumnsBox
        '
        Me.NumColumnsBox.Location = New System.Drawing.Point(145, 350)
        Me.NumColumnsBox.Name = "NumColumnsBox"
        Me.NumColumnsBox.Size = New System.Drawing.Size(55, 23)
        Me.NumColumnsBox.Text = "2"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(220, 353)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(130, 20)
        Me.Label13.Text = "Page length (mm)"
        '
        'pageLenBox
        '
        Me.pageLenBox.Location = New System.Drawing.Point(355, 350)
        Me.pageLenBox.Name = "pageLenBox"
        Me.pageLenBox.Size = New System.Drawing.Size(55, 23)
        Me.pageLenBox.Text = "297"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(10, 383)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(130, 20)
        Me.Label14.Text = "Start at row"
        '
        'startrowBox
        '
        Me.startrowBox.Location = New System.Drawing.Point(145, 380)
        Me.startrowBox.Name = "startrowBox"
        Me.startrowBox.Size = New System.Drawing.Size(55, 23)
        Me.startrowBox.Text = "1"
        '
        'exitbut
        '
        Me.exitbut.Location = New System.Drawing.Point(10, 420)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(90, 40)
        Me.exitbut.Text = "E&xit"
        Me.exitbut.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'printBut
        '
        Me.printBut.Location = New System.Drawing.Point(320, 420)
        Me.printBut.Name = "printBut"
        Me.printBut.Size = New System.Drawing.Size(90, 40)
        Me.printBut.Text = "&Print"
        '
        'Stickerform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(425, 470)
        Me.Controls.Add(Me.printBut)
        Me.Controls.Add(Me.exitbut)
        Me.Controls.Add(Me.startrowBox)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.pageLenBox)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.NumColumnsBox)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.NoteTopBox)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.AddressTopBox)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.NameTopBox)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.PcodeTopBox)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.rightMarginBox)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.leftMarginBox)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.HeightBox)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.WidthBox)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.pageLeftBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.pageTopBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.showboxCk)
        Me.Controls.Add(Me.PcodeRightJustCk)
        Me.Controls.Add(Me.NoteCombo)
        Me.Controls.Add(Me.NoteCk)
        Me.Controls.Add(Me.PcodeCombo)
        Me.Controls.Add(Me.PcodeCk)
        Me.Controls.Add(Me.AddressCombo)
        Me.Controls.Add(Me.AddressCk)
        Me.Controls.Add(Me.NameCombo)
        Me.Controls.Add(Me.nameck)
        Me.Controls.Add(Me.fontbut)
        Me.Controls.Add(Me.fontTextBox)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "Stickerform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stickers"
        Me.NameCombo.Items.AddRange(New Object() {"6", "7", "8", "9", "10", "11", "12", "14", "16"})
        Me.AddressCombo.Items.AddRange(New Object() {"6", "7", "8", "9", "10", "11", "12", "14", "16"})
        Me.PcodeCombo.Items.AddRange(New Object() {"6", "7", "8", "9", "10", "11", "12", "14", "16"})
        Me.NoteCombo.Items.AddRange(New Object() {"6", "7", "8", "9", "10", "11", "12", "14", "16"})
        Me.CancelButton = Me.exitbut
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class