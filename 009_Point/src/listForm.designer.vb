Namespace Point
Partial Class listForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents listPanel As System.Windows.Forms.Panel
    Friend WithEvents Listall As System.Windows.Forms.ListView
    Friend WithEvents PayBut As System.Windows.Forms.Button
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
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents newIvListPanel As System.Windows.Forms.Panel
    Friend WithEvents salesCombo As System.Windows.Forms.ComboBox
    Friend WithEvents UserLabel As System.Windows.Forms.Label
    Friend WithEvents IvCk As System.Windows.Forms.CheckBox
    Friend WithEvents findBox As System.Windows.Forms.TextBox
    Friend WithEvents orderLabel As System.Windows.Forms.Label
    Friend WithEvents ExitListSetupBut As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents bookBox As TextBox
    Friend WithEvents AllActBut As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents PayAllCk As CheckBox
End Class
End Namespace
