Namespace Point
Partial Class ArcForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents archPanel As System.Windows.Forms.Panel
    Friend WithEvents archall As System.Windows.Forms.ListView
    Friend WithEvents PartsFindBut As System.Windows.Forms.Button
    Friend WithEvents salesbut As System.Windows.Forms.Button
    Friend WithEvents cashbut As System.Windows.Forms.Button
    Friend WithEvents printBut As System.Windows.Forms.Button
    Friend WithEvents OneActBut As System.Windows.Forms.Button
    Friend WithEvents showbut As System.Windows.Forms.Button
    Friend WithEvents exitbut As System.Windows.Forms.Button
    Friend WithEvents chokbut As System.Windows.Forms.Button
    Friend WithEvents exitchbut As System.Windows.Forms.Button
    Friend WithEvents totalPanel As System.Windows.Forms.Panel
    Friend WithEvents taggedbut As System.Windows.Forms.Button
    Friend WithEvents nottagbut As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PaidLabel As System.Windows.Forms.Label
    Friend WithEvents NotPaidLabel As System.Windows.Forms.Label
    Friend WithEvents totLabel As System.Windows.Forms.Label
    Friend WithEvents toppanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents toplabel As System.Windows.Forms.Label
    Friend WithEvents botpanel As System.Windows.Forms.Panel
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents IvfindPanel As System.Windows.Forms.Panel
    Friend WithEvents salesCombo As System.Windows.Forms.ComboBox
    Friend WithEvents FindTopLabel As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As Windows.Forms.Label
    Friend WithEvents Label11 As Windows.Forms.Label
    Friend WithEvents AllActBut As Windows.Forms.Button
    Friend WithEvents Label3 As Windows.Forms.Label
    Friend WithEvents Label13 As Windows.Forms.Label
    Friend WithEvents daycol As Windows.Forms.ColumnHeader
    Friend WithEvents InvNumcol As Windows.Forms.ColumnHeader
    Friend WithEvents actcol As Windows.Forms.ColumnHeader
    Friend WithEvents Statcol As Windows.Forms.ColumnHeader
    Friend WithEvents rateCol As Windows.Forms.ColumnHeader
    Friend WithEvents crDateCol As Windows.Forms.ColumnHeader
    Friend WithEvents NameCol As Windows.Forms.ColumnHeader
    Friend WithEvents TotalCol As Windows.Forms.ColumnHeader
    Friend WithEvents onActCol As Windows.Forms.ColumnHeader
    Friend WithEvents OrderCol As Windows.Forms.ColumnHeader
    Friend WithEvents cashlabel As Windows.Forms.Label
    Friend WithEvents Label16 As Windows.Forms.Label
End Class
End Namespace
