Namespace Ledger
Partial Class abkform
    Inherits System.Windows.Forms.Form

    Friend WithEvents aMainpanel As System.Windows.Forms.Panel
    Friend WithEvents topPanel As System.Windows.Forms.Panel
    Friend WithEvents aBankpanel As System.Windows.Forms.Panel
    Friend WithEvents aReportPanel As System.Windows.Forms.Panel
    Friend WithEvents datelabel As System.Windows.Forms.Label
    Friend WithEvents menupanel As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents aSetuppanel As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents banknambox As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents accnumbox As System.Windows.Forms.TextBox
    Friend WithEvents monthUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents banklist As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents taxbox As System.Windows.Forms.TextBox
    Friend WithEvents Accrualck As System.Windows.Forms.CheckBox
    Friend WithEvents firstQck As System.Windows.Forms.CheckBox
    Friend WithEvents yearLabel As System.Windows.Forms.Label
    Friend WithEvents ForthQck As System.Windows.Forms.CheckBox
    Friend WithEvents thirdQck As System.Windows.Forms.CheckBox
    Friend WithEvents secondQck As System.Windows.Forms.CheckBox
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents datetodaybut As System.Windows.Forms.Button
    Friend WithEvents prefixBox As System.Windows.Forms.TextBox
    Friend WithEvents saveprefixbut As System.Windows.Forms.Button
    Friend WithEvents setstockbut As System.Windows.Forms.Button
    Friend WithEvents savestockbut As System.Windows.Forms.Button
    Friend WithEvents stocktotBox As System.Windows.Forms.TextBox
    Friend WithEvents datefram As System.Windows.Forms.Panel
    Friend WithEvents YearFram As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
End Class
End Namespace
