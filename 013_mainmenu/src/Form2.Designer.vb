<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    Friend WithEvents Companycombo As System.Windows.Forms.ComboBox
    Friend WithEvents LedgerBut As System.Windows.Forms.Button
    Friend WithEvents CredBut As System.Windows.Forms.Button
    Friend WithEvents DiaryBut As System.Windows.Forms.Button
    Friend WithEvents PhoneBut As System.Windows.Forms.Button
    Friend WithEvents StockBut As System.Windows.Forms.Button
    Friend WithEvents PointBut As System.Windows.Forms.Button
    Friend WithEvents DocBut As System.Windows.Forms.Button
    Friend WithEvents BackBut As System.Windows.Forms.Button
    Friend WithEvents MenuBut As System.Windows.Forms.Button

    Private Function bar(ByVal txt As String, ByVal x As Integer, ByVal w As Integer) As System.Windows.Forms.Button
        bar = New System.Windows.Forms.Button()
        bar.Text = txt
        bar.SetBounds(x, 2, w, 28)
        Me.Controls.Add(bar)
    End Function

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Companycombo = New System.Windows.Forms.ComboBox()
        Me.Companycombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Companycombo.SetBounds(2, 5, 160, 24)
        Me.Controls.Add(Me.Companycombo)
        Me.LedgerBut = bar("Ledger", 166, 70)
        Me.CredBut = bar("Creditors", 238, 70)
        Me.DiaryBut = bar("Diary", 310, 60)
        Me.PhoneBut = bar("Phone", 372, 60)
        Me.StockBut = bar("Stock", 434, 60)
        Me.PointBut = bar("Point", 496, 60)
        Me.DocBut = bar("Documents", 558, 80)
        Me.BackBut = bar("Backup", 640, 70)
        Me.MenuBut = bar("Menu", 712, 60)
        Me.ClientSize = New System.Drawing.Size(776, 32)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Location = New System.Drawing.Point(0, 0)
        Me.TopMost = True
        Me.Text = "Menu"
    End Sub
End Class
