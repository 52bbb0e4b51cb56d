Namespace Point
Partial Class listForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents FormAllCk As System.Windows.Forms.CheckBox
    Friend WithEvents PaidCk As System.Windows.Forms.CheckBox
    Friend WithEvents NotPaidCk As System.Windows.Forms.CheckBox
    Friend WithEvents EstCk As System.Windows.Forms.CheckBox
    Friend WithEvents QuoteCk As System.Windows.Forms.CheckBox
    Friend WithEvents BorderCk As System.Windows.Forms.CheckBox
    Friend WithEvents JobCk As System.Windows.Forms.CheckBox
    Friend WithEvents HireCk As System.Windows.Forms.CheckBox
    Friend WithEvents LaybuyCk As System.Windows.Forms.CheckBox
    Friend WithEvents BookAllCk As System.Windows.Forms.CheckBox
    Friend WithEvents SalesCk As System.Windows.Forms.CheckBox
    Friend WithEvents salesTrigerlabel As System.Windows.Forms.Label
    Friend WithEvents bookTrigerLabel As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents EnteredBkCk As System.Windows.Forms.CheckBox
    Friend WithEvents CurrentBkCk As System.Windows.Forms.CheckBox
    Friend WithEvents OkAllBut As System.Windows.Forms.Button
    Friend WithEvents Ok20But As System.Windows.Forms.Button
    Friend WithEvents OkTopBut As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents araynumcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents InvNumcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents actcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Statcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents TermCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents crDateCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents DateCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents NameCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents TotalCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents JobCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents OrderCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents printcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents PHBox As System.Windows.Forms.Label
    Friend WithEvents Mobbox As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents contactCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents LoadingLabel As System.Windows.Forms.Label
    Friend WithEvents countLabel As System.Windows.Forms.Label
    Friend WithEvents paycol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents AllBut As System.Windows.Forms.Button
    Friend WithEvents paidBut As System.Windows.Forms.Button
    Friend WithEvents npaidBut As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents savebookBut As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
End Namespace
