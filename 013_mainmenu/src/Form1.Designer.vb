Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents WebPanel As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LedgerBut As System.Windows.Forms.Button
    Friend WithEvents OrdersBut As System.Windows.Forms.Button
    Friend WithEvents StockBut As System.Windows.Forms.Button
    Friend WithEvents InvoiceBut As System.Windows.Forms.Button
    Friend WithEvents PhoneBut As System.Windows.Forms.Button
    Friend WithEvents DiaryBut As System.Windows.Forms.Button
    Friend WithEvents WebBut As System.Windows.Forms.Button
    Friend WithEvents ProgramBut As System.Windows.Forms.Button
    Friend WithEvents CalulatorBut As System.Windows.Forms.Button
    Friend WithEvents DocumentsBut As System.Windows.Forms.Button
    Friend WithEvents Creditors As System.Windows.Forms.Button
    Friend WithEvents POSaleBut As System.Windows.Forms.Button
    Friend WithEvents BackPanel As System.Windows.Forms.Panel
    Friend WithEvents ProgramPanel As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents HelpBox As System.Windows.Forms.Label
    Friend WithEvents UpdatesBut As System.Windows.Forms.Button
    Friend WithEvents EmailBWBut As System.Windows.Forms.Button
    Friend WithEvents BWNewsBut As System.Windows.Forms.Button
    Friend WithEvents BWHomeBut As System.Windows.Forms.Button
    Friend WithEvents UnlockBut As System.Windows.Forms.Button
    Friend WithEvents Backup As System.Windows.Forms.Button
    Friend WithEvents DesignerBut As System.Windows.Forms.Button
    Friend WithEvents UninstallBut As System.Windows.Forms.Button
    Friend WithEvents LoadOldVersionDataBut As System.Windows.Forms.Button
    Friend WithEvents MainBut As System.Windows.Forms.Button
    Friend WithEvents UtilityBut As System.Windows.Forms.Button
    Friend WithEvents UtilityPanel As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label

End Class
