<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class contactform
    Inherits System.Windows.Forms.Form

    Friend WithEvents slotList As System.Windows.Forms.ListBox
    Friend WithEvents nameBox, positionBox, phBox, faxBox, mobBox, emailBox, linkBox As System.Windows.Forms.TextBox
    Friend WithEvents invoiceCk As System.Windows.Forms.CheckBox
    Friend WithEvents okbut As System.Windows.Forms.Button
    Friend WithEvents exitbut As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.slotList = New System.Windows.Forms.ListBox With {.Location = New System.Drawing.Point(12, 12), .Size = New System.Drawing.Size(200, 220), .Name = "slotList"}
        Dim boxes(6) As System.Windows.Forms.TextBox
        Dim caps() As String = {"Name", "Position", "Phone", "Fax", "Mobile", "Email", "Email links"}
        For n As Integer = 0 To 6
            boxes(n) = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(310, 12 + n * 28), .Size = New System.Drawing.Size(260, 20)}
            Me.Controls.Add(New System.Windows.Forms.Label With {.Text = caps(n), .Location = New System.Drawing.Point(225, 15 + n * 28), .AutoSize = True})
        Next
        Me.nameBox = boxes(0) : Me.nameBox.MaxLength = 30 : Me.nameBox.Name = "nameBox"
        Me.positionBox = boxes(1) : Me.positionBox.MaxLength = 25 : Me.positionBox.Name = "positionBox"
        Me.phBox = boxes(2) : Me.phBox.MaxLength = 14 : Me.phBox.Name = "phBox"
        Me.faxBox = boxes(3) : Me.faxBox.MaxLength = 14 : Me.faxBox.Name = "faxBox"
        Me.mobBox = boxes(4) : Me.mobBox.MaxLength = 14 : Me.mobBox.Name = "mobBox"
        Me.emailBox = boxes(5) : Me.emailBox.MaxLength = 48 : Me.emailBox.Name = "emailBox"
        Me.linkBox = boxes(6) : Me.linkBox.MaxLength = 3 : Me.linkBox.Name = "linkBox"
        Me.invoiceCk = New System.Windows.Forms.CheckBox With {.Location = New System.Drawing.Point(310, 210), .Size = New System.Drawing.Size(200, 22), .Text = "Invoice contact", .Name = "invoiceCk"}
        Me.okbut = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(380, 245), .Size = New System.Drawing.Size(90, 28), .Text = "&Ok", .Name = "okbut"}
        Me.exitbut = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(480, 245), .Size = New System.Drawing.Size(90, 28), .Text = "E&xit", .Name = "exitbut"}
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.slotList, Me.nameBox, Me.positionBox, Me.phBox, Me.faxBox, Me.mobBox, Me.emailBox, Me.linkBox, Me.invoiceCk, Me.okbut, Me.exitbut})
        Me.ClientSize = New System.Drawing.Size(584, 285)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "contactform"
        Me.Text = "Contacts"
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
