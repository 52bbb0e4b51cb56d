<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmailForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToTxt As System.Windows.Forms.TextBox
    Friend WithEvents FromTxt As System.Windows.Forms.TextBox
    Friend WithEvents SubjectTxt As System.Windows.Forms.TextBox
    Friend WithEvents MessageTxt As System.Windows.Forms.TextBox
    Friend WithEvents Attachlst As System.Windows.Forms.ListBox
    Friend WithEvents lheadCk As System.Windows.Forms.CheckBox
    Friend WithEvents copyCk As System.Windows.Forms.CheckBox
    Friend WithEvents defaultbut As System.Windows.Forms.Button
    Friend WithEvents sendbut As System.Windows.Forms.Button
    Friend WithEvents cancelbut As System.Windows.Forms.Button
    Friend WithEvents attachbut As System.Windows.Forms.Button
    Friend WithEvents removebut As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.ToTxt = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(90, 12), .Size = New System.Drawing.Size(420, 20), .Name = "ToTxt"}
        Me.FromTxt = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(90, 40), .Size = New System.Drawing.Size(420, 20), .Name = "FromTxt"}
        Me.SubjectTxt = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(90, 68), .Size = New System.Drawing.Size(420, 20), .Name = "SubjectTxt"}
        Me.MessageTxt = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(12, 100), .Size = New System.Drawing.Size(498, 200), .Multiline = True, .ScrollBars = System.Windows.Forms.ScrollBars.Vertical, .AcceptsReturn = True, .Name = "MessageTxt"}
        Me.Attachlst = New System.Windows.Forms.ListBox With {.Location = New System.Drawing.Point(12, 330), .Size = New System.Drawing.Size(400, 60), .Name = "Attachlst"}
        Me.attachbut = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(420, 330), .Size = New System.Drawing.Size(90, 26), .Text = "Attach...", .Name = "attachbut"}
        Me.removebut = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(420, 362), .Size = New System.Drawing.Size(90, 26), .Text = "Remove", .Name = "removebut"}
        Me.lheadCk = New System.Windows.Forms.CheckBox With {.Location = New System.Drawing.Point(12, 400), .Size = New System.Drawing.Size(140, 22), .Text = "Letterhead", .Name = "lheadCk"}
        Me.copyCk = New System.Windows.Forms.CheckBox With {.Location = New System.Drawing.Point(160, 400), .Size = New System.Drawing.Size(160, 22), .Text = "Copy to sender", .Name = "copyCk"}
        Me.defaultbut = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(12, 432), .Size = New System.Drawing.Size(90, 28), .Text = "Default", .Name = "defaultbut"}
        Me.cancelbut = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(322, 432), .Size = New System.Drawing.Size(90, 28), .Text = "Cancel", .Name = "cancelbut"}
        Me.sendbut = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(420, 432), .Size = New System.Drawing.Size(90, 28), .Text = "Send", .Name = "sendbut"}
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ToTxt, Me.FromTxt, Me.SubjectTxt, Me.MessageTxt, Me.Attachlst, Me.attachbut, Me.removebut, Me.lheadCk, Me.copyCk, Me.defaultbut, Me.cancelbut, Me.sendbut})
        Dim y As Integer = 15
        For Each t As String In New String() {"To:", "From:", "Subject:"}
            Me.Controls.Add(New System.Windows.Forms.Label With {.Text = t, .Location = New System.Drawing.Point(12, y), .AutoSize = True})
            y += 28
        Next
        Me.Controls.Add(New System.Windows.Forms.Label With {.Text = "Attachments:", .Location = New System.Drawing.Point(12, 310), .AutoSize = True})
        Me.AcceptButton = Me.sendbut
        Me.CancelButton = Me.cancelbut
        Me.ClientSize = New System.Drawing.Size(524, 472)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "EmailForm"
        Me.Text = "Email"
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
