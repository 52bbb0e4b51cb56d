Namespace Ledger
Partial Class listForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents dRefreshBut As System.Windows.Forms.Button
    Friend WithEvents Statedate As System.Windows.Forms.ColumnHeader
    Friend WithEvents acctCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents statedatePanel As System.Windows.Forms.Panel
    Friend WithEvents listDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents StatementDateBox2 As System.Windows.Forms.TextBox
    Friend WithEvents findPanel As System.Windows.Forms.Panel
    Friend WithEvents PayDatebox As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents paydateCk As System.Windows.Forms.CheckBox
    Friend WithEvents createCombo As System.Windows.Forms.ComboBox
    Friend WithEvents payTypeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents SubFindBut As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents AcctCk As System.Windows.Forms.CheckBox
    Friend WithEvents findsavebut As System.Windows.Forms.Button
    Friend WithEvents NameCk As System.Windows.Forms.CheckBox
    Friend WithEvents BranchCk As System.Windows.Forms.CheckBox
    Friend WithEvents AccNamCk As System.Windows.Forms.CheckBox
    Friend WithEvents bknamCk As System.Windows.Forms.CheckBox
    Friend WithEvents DepositCk As System.Windows.Forms.CheckBox
    Friend WithEvents RemitCk As System.Windows.Forms.CheckBox
    Friend WithEvents OrderCk As System.Windows.Forms.CheckBox
    Friend WithEvents DesCk As System.Windows.Forms.CheckBox
    Friend WithEvents chekCk As System.Windows.Forms.CheckBox
    Friend WithEvents InvoiceCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents findTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents findOkBut As System.Windows.Forms.Button
    Friend WithEvents FindExitBut As System.Windows.Forms.Button
    Friend WithEvents PaytypeCk As System.Windows.Forms.CheckBox
    Friend WithEvents CreateDateCk As System.Windows.Forms.CheckBox
    Friend WithEvents untickBut As System.Windows.Forms.Button
    Friend WithEvents tickBut As System.Windows.Forms.Button
    Friend WithEvents monCombo As System.Windows.Forms.ComboBox
    Friend WithEvents multiChangePanel As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents multiMoveBut As System.Windows.Forms.Button
    Friend WithEvents multiCatChangeBut As System.Windows.Forms.Button
    Friend WithEvents multiStatementDateBut As System.Windows.Forms.Button
    Friend WithEvents multiBankChangeBut As System.Windows.Forms.Button
    Friend WithEvents exitMultiBut As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents multiOkBut As System.Windows.Forms.Button
    Friend WithEvents MultiDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents multiSDLabel As System.Windows.Forms.Label
    Friend WithEvents openSBarBut As System.Windows.Forms.Button
    Friend WithEvents scrollPanel As System.Windows.Forms.Panel
    Friend WithEvents openBut As System.Windows.Forms.Button
    Friend WithEvents LeftBut As System.Windows.Forms.Button
    Friend WithEvents PDnBut As System.Windows.Forms.Button
    Friend WithEvents DnBut As System.Windows.Forms.Button
End Class
End Namespace
