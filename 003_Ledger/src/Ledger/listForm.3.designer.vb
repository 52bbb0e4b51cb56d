Namespace Ledger
Partial Class listForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents addbut2 As System.Windows.Forms.Button
    Friend WithEvents exitbut2 As System.Windows.Forms.Button
    Friend WithEvents deposlistpanel As System.Windows.Forms.Panel
    Friend WithEvents olddepositbut As System.Windows.Forms.Button
    Friend WithEvents okdepbut As System.Windows.Forms.Button
    Friend WithEvents exitdepbut As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents deposlist As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents movePanel As System.Windows.Forms.Panel
    Friend WithEvents datetodaybut As System.Windows.Forms.Button
    Friend WithEvents dateydnbut As System.Windows.Forms.Button
    Friend WithEvents dateyupbut As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents moveokbut As System.Windows.Forms.Button
    Friend WithEvents moveexitbut As System.Windows.Forms.Button
    Friend WithEvents movednbut As System.Windows.Forms.Button
    Friend WithEvents moveupbut As System.Windows.Forms.Button
    Friend WithEvents moveLabel As System.Windows.Forms.Label
    Friend WithEvents totalPanel As System.Windows.Forms.Panel
    Friend WithEvents changebalbut As System.Windows.Forms.Button
    Friend WithEvents taggedbut As System.Windows.Forms.Button
    Friend WithEvents nottagbut As System.Windows.Forms.Button
    Friend WithEvents bkLabel As System.Windows.Forms.Label
    Friend WithEvents banktotLabel As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents taxLabel As System.Windows.Forms.Label
    Friend WithEvents perLabel As System.Windows.Forms.Label
    Friend WithEvents totLabel As System.Windows.Forms.Label
    Friend WithEvents toppanel As System.Windows.Forms.Panel
    Friend WithEvents topdatePanel As System.Windows.Forms.Panel
    Friend WithEvents dateMdnbut As System.Windows.Forms.Button
    Friend WithEvents dateMupbut As System.Windows.Forms.Button
    Friend WithEvents datelabel As System.Windows.Forms.Label
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents toplabel As System.Windows.Forms.Label
    Friend WithEvents botpanel As System.Windows.Forms.Panel
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents refreshBut As System.Windows.Forms.Button
End Class
End Namespace
