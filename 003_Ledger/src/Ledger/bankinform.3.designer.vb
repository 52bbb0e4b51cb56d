Namespace Ledger
Partial Class bankinform
    Inherits System.Windows.Forms.Form

    Friend WithEvents Listall As System.Windows.Forms.ListView
    Friend WithEvents recnumCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents datecol As System.Windows.Forms.ColumnHeader
    Friend WithEvents catCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents NameCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Statedate As System.Windows.Forms.ColumnHeader
    Friend WithEvents invcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents ChqCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents bulkdepCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents BkCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents AmtCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents TaxCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents PerCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents OrdCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents DepRmitCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents creCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents acctCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents desCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents bknameCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents bkbranchCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents actnamCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents toppanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents statedatePanel As System.Windows.Forms.Panel
    Friend WithEvents StatementDateBox3 As System.Windows.Forms.TextBox
    Friend WithEvents listDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents topdatePanel As System.Windows.Forms.Panel
    Friend WithEvents dateMdnbut As System.Windows.Forms.Button
    Friend WithEvents dateMupbut As System.Windows.Forms.Button
    Friend WithEvents datelabel As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents toplabel As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents totalPanel As System.Windows.Forms.Panel
    Friend WithEvents balPanel As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents bankbalLabel As System.Windows.Forms.Label
    Friend WithEvents refreshBut As System.Windows.Forms.Button
    Friend WithEvents changebalbut As System.Windows.Forms.Button
    Friend WithEvents taggedbut As System.Windows.Forms.Button
    Friend WithEvents nottagbut As System.Windows.Forms.Button
    Friend WithEvents banktotLabel As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents taxLabel As System.Windows.Forms.Label
    Friend WithEvents perLabel As System.Windows.Forms.Label
    Friend WithEvents totLabel As System.Windows.Forms.Label
    Friend WithEvents bkLabel As System.Windows.Forms.Label
    Friend WithEvents changebut As System.Windows.Forms.Button
    Friend WithEvents exitbut As System.Windows.Forms.Button
    Friend WithEvents listPanel As System.Windows.Forms.Panel
End Class
End Namespace
