Partial Class employForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents PhLabel As System.Windows.Forms.Label
    Friend WithEvents PhBox As System.Windows.Forms.Label
    Friend WithEvents mobLabel As System.Windows.Forms.Label
    Friend WithEvents holiLabel As System.Windows.Forms.Label
    Friend WithEvents sickLabel As System.Windows.Forms.Label
    Friend WithEvents ListHoilbox As System.Windows.Forms.Label
    Friend WithEvents mobbox As System.Windows.Forms.Label
    Friend WithEvents totalPanel As System.Windows.Forms.Panel
    Friend WithEvents listSickbox As System.Windows.Forms.Label
    Friend WithEvents findPanel As System.Windows.Forms.Panel
    Friend WithEvents findOkBut As System.Windows.Forms.Button
    Friend WithEvents FindExitBut As System.Windows.Forms.Button
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents Selectbut As System.Windows.Forms.Button
    Friend WithEvents changebut As System.Windows.Forms.Button
    Friend WithEvents deletebut As System.Windows.Forms.Button
    Friend WithEvents addbut As System.Windows.Forms.Button
    Friend WithEvents exitbut As System.Windows.Forms.Button
    Friend WithEvents listPanel As System.Windows.Forms.Panel
    Friend WithEvents findBut As System.Windows.Forms.Button
    Friend WithEvents Emailbut As System.Windows.Forms.Button
    Friend WithEvents printBut As System.Windows.Forms.Button
    Friend WithEvents botpanel As System.Windows.Forms.Panel
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents FaxLabel As System.Windows.Forms.Label
    Friend WithEvents FaxBox As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents DocBut As System.Windows.Forms.Button
    Friend WithEvents MemoLabel As System.Windows.Forms.Label
    Friend WithEvents employlist As System.Windows.Forms.ListView
    Friend WithEvents employnumcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Namecol As System.Windows.Forms.ColumnHeader
    Friend WithEvents lastpayCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents paytermCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents AddCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Emailcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents findTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MobCk As System.Windows.Forms.CheckBox
    Friend WithEvents TfileCk As System.Windows.Forms.CheckBox
    Friend WithEvents SpouseCk As System.Windows.Forms.CheckBox
    Friend WithEvents titleCk As System.Windows.Forms.CheckBox
    Friend WithEvents PhCk As System.Windows.Forms.CheckBox
    Friend WithEvents PostCk As System.Windows.Forms.CheckBox
End Class
