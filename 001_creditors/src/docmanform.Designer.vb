<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class docmanform
    Inherits System.Windows.Forms.Form

    Friend WithEvents listNameLabel As System.Windows.Forms.Label
    Friend WithEvents docList As System.Windows.Forms.ListView
    Friend WithEvents desBox As System.Windows.Forms.TextBox
    Friend WithEvents addbut As System.Windows.Forms.Button
    Friend WithEvents openbut As System.Windows.Forms.Button
    Friend WithEvents removebut As System.Windows.Forms.Button
    Friend WithEvents exitbut As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

    Private Sub InitializeComponent()
        Me.listNameLabel = New System.Windows.Forms.Label With {.Location = New System.Drawing.Point(12, 10), .Size = New System.Drawing.Size(560, 22), .Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold), .Name = "listNameLabel"}
        Me.docList = New System.Windows.Forms.ListView With {.Location = New System.Drawing.Point(12, 38), .Size = New System.Drawing.Size(560, 260), .View = System.Windows.Forms.View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False, .Name = "docList"}
        Me.docList.Columns.Add("Description", 250)
        Me.docList.Columns.Add("File", 210)
        Me.docList.Columns.Add("Date", 80)
        Me.desBox = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(100, 308), .Size = New System.Drawing.Size(472, 20), .MaxLength = 60, .Name = "desBox"}
        Me.addbut = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(12, 340), .Size = New System.Drawing.Size(100, 30), .Text = "&Add", .Name = "addbut"}
        Me.openbut = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(120, 340), .Size = New System.Drawing.Size(100, 30), .Text = "&Open", .Name = "openbut"}
        Me.removebut = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(228, 340), .Size = New System.Drawing.Size(100, 30), .Text = "&Remove", .Name = "removebut"}
        Me.exitbut = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(472, 340), .Size = New System.Drawing.Size(100, 30), .Text = "E&xit", .Name = "exitbut"}
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.listNameLabel, Me.docList, Me.desBox, Me.addbut, Me.openbut, Me.removebut, Me.exitbut})
        Me.Controls.Add(New System.Windows.Forms.Label With {.Text = "Description:", .Location = New System.Drawing.Point(12, 311), .AutoSize = True})
        Me.CancelButton = Me.exitbut
        Me.ClientSize = New System.Drawing.Size(584, 382)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "docmanform"
        Me.Text = "Documents"
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
