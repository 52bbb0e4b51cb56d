Namespace Point
Partial Class ArcForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents LoadingLabel As System.Windows.Forms.Label
    Friend WithEvents countLabel As System.Windows.Forms.Label
    Friend WithEvents paycol As System.Windows.Forms.ColumnHeader
    Friend WithEvents AllBut As System.Windows.Forms.Button
    Friend WithEvents DayDnBut As System.Windows.Forms.Button
    Friend WithEvents DayUpBut As System.Windows.Forms.Button
    Friend WithEvents dayLabel As System.Windows.Forms.Label
    Friend WithEvents TillDnBut As System.Windows.Forms.Button
    Friend WithEvents TillUpBut As System.Windows.Forms.Button
    Friend WithEvents monthDnBut As System.Windows.Forms.Button
    Friend WithEvents MonthUpBut As System.Windows.Forms.Button
    Friend WithEvents monthLabel As System.Windows.Forms.Label
    Friend WithEvents tillLabel As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents salemanCk As System.Windows.Forms.CheckBox
    Friend WithEvents PayCk As System.Windows.Forms.CheckBox
    Friend WithEvents PaymentCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents OkTopBut As System.Windows.Forms.Button
    Friend WithEvents findBox As System.Windows.Forms.TextBox
    Friend WithEvents ExitarchSetupBut As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents orderLabel As System.Windows.Forms.Label
    Friend WithEvents TillBox As System.Windows.Forms.TextBox
    Friend WithEvents Timerscroll As System.Windows.Forms.Timer
    Friend WithEvents Staffcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents taxCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents dayPanel As System.Windows.Forms.Panel
    Friend WithEvents pointeCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents cashoutCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents phCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CashoutLabel As System.Windows.Forms.Label
    Friend WithEvents taxLabel As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents CardLabel As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents chqeLabel As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents eftposLabel As System.Windows.Forms.Label
    Friend WithEvents tendCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents paidCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents openSBarBut As System.Windows.Forms.Button
    Friend WithEvents scrollPanel As System.Windows.Forms.Panel
    Friend WithEvents openBut As System.Windows.Forms.Button
    Friend WithEvents LeftBut As System.Windows.Forms.Button
    Friend WithEvents PDnBut As System.Windows.Forms.Button
End Class
End Namespace
