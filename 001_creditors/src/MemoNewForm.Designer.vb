<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MemoNewForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents userCombo, typeCombo, urgentCombo As System.Windows.Forms.ComboBox
    Friend WithEvents TimeBox, dayBox, monthBox, yearBox, AccountBox, memoBox As System.Windows.Forms.TextBox
    Friend WithEvents sendbut, cancelbut As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.userCombo = New System.Windows.Forms.ComboBox With {.Location = New System.Drawing.Point(80, 12), .Size = New System.Drawing.Size(200, 21), .DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList, .Name = "userCombo"}
        Me.typeCombo = New System.Windows.Forms.ComboBox With {.Location = New System.Drawing.Point(80, 40), .Size = New System.Drawing.Size(140, 21), .DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList, .Name = "typeCombo"}
        Me.typeCombo.Items.AddRange(New Object() {"Memo", "Phone Message", "Reminder"})
        Me.urgentCombo = New System.Windows.Forms.ComboBox With {.Location = New System.Drawing.Point(300, 40), .Size = New System.Drawing.Size(100, 21), .DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList, .Name = "urgentCombo"}
        Me.urgentCombo.Items.AddRange(New Object() {"Normal", "Urgent"})
        Me.dayBox = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(80, 68), .Size = New System.Drawing.Size(30, 20), .MaxLength = 2, .Name = "dayBox"}
        Me.monthBox = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(115, 68), .Size = New System.Drawing.Size(30, 20), .MaxLength = 2, .Name = "monthBox"}
        Me.yearBox = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(150, 68), .Size = New System.Drawing.Size(45, 20), .MaxLength = 4, .Name = "yearBox"}
        Me.TimeBox = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(200, 68), .Size = New System.Drawing.Size(50, 20), .MaxLength = 5, .Name = "TimeBox"}
        Me.AccountBox = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(340, 68), .Size = New System.Drawing.Size(60, 20), .MaxLength = 5, .Name = "AccountBox"}
        Me.memoBox = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(12, 100), .Size = New System.Drawing.Size(388, 220), .Multiline = True, .AcceptsReturn = True, .MaxLength = 1000, .ScrollBars = System.Windows.Forms.ScrollBars.Vertical, .Name = "memoBox"}
        Me.sendbut = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(310, 330), .Size = New System.Drawing.Size(90, 28), .Text = "&Send", .Name = "sendbut"}
        Me.cancelbut = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(210, 330), .Size = New System.Drawing.Size(90, 28), .Text = "&Cancel", .Name = "cancelbut"}
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userCombo, Me.typeCombo, Me.urgentCombo, Me.dayBox, Me.monthBox, Me.yearBox, Me.TimeBox, Me.AccountBox, Me.memoBox, Me.sendbut, Me.cancelbut})
        Dim caps() As String = {"To:", "Type:", "Date/Time:"}
        For n As Integer = 0 To 2
            Me.Controls.Add(New System.Windows.Forms.Label With {.Text = caps(n), .Location = New System.Drawing.Point(12, 15 + n * 28), .AutoSize = True})
        Next
        Me.Controls.Add(New System.Windows.Forms.Label With {.Text = "Account:", .Location = New System.Drawing.Point(280, 71), .AutoSize = True})
        Me.CancelButton = Me.cancelbut
        Me.ClientSize = New System.Drawing.Size(412, 370)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "MemoNewForm"
        Me.Text = "New Memo"
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
