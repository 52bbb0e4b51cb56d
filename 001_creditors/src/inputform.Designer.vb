<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class inputform
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents namebox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents catnamelabel As System.Windows.Forms.Label
    Friend WithEvents catnumlabel As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents desbox As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents invbox As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ordbox As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents invdaybox As System.Windows.Forms.TextBox
    Friend WithEvents banklabel As System.Windows.Forms.Label
    Friend WithEvents bankbox As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cqhbox As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents amtbox As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents taxbox As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents personbox As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents invyearbox As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents daybox As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents MonthBox As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents YearBox As System.Windows.Forms.TextBox
    Friend WithEvents personlabel As System.Windows.Forms.Label
    Friend WithEvents TaxLabel As System.Windows.Forms.Label
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents lastlabel As System.Windows.Forms.Label
    Friend WithEvents mainpanel As System.Windows.Forms.Panel
    Friend WithEvents banklist As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents okbut As System.Windows.Forms.Button
    Friend WithEvents Paybut As System.Windows.Forms.Button
    Friend WithEvents catbut As System.Windows.Forms.Button
    Friend WithEvents exitinbut As System.Windows.Forms.Button
    Friend WithEvents topPanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents topLabel As System.Windows.Forms.Label
    Friend WithEvents botPanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents invmonthbox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents repeatBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents autoddCk As System.Windows.Forms.CheckBox
    Friend WithEvents chHelpbox As System.Windows.Forms.Label
    Friend WithEvents morebut As System.Windows.Forms.Button
    Friend WithEvents printCk As System.Windows.Forms.CheckBox
    Friend WithEvents CopyBox As System.Windows.Forms.TextBox
    Friend WithEvents setupbut As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PartPayLabel As System.Windows.Forms.Label
    Friend WithEvents notePanel As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents payoneBut As System.Windows.Forms.Button
    Friend WithEvents acctBox As System.Windows.Forms.TextBox
    Friend WithEvents AcctLabel As System.Windows.Forms.Label
    Friend WithEvents bsbNoBox As System.Windows.Forms.TextBox
    Friend WithEvents bsbNoLabel As System.Windows.Forms.Label
    Friend WithEvents cardck As System.Windows.Forms.CheckBox
    Friend WithEvents ABAck As System.Windows.Forms.CheckBox
    Friend WithEvents abaPanel As System.Windows.Forms.Panel
    Friend WithEvents CardPanel As System.Windows.Forms.Panel
    Friend WithEvents bsbnameBox As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents refBox As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents accrualLabel As System.Windows.Forms.Label
    Friend WithEvents termsLabel As System.Windows.Forms.Label
    Friend WithEvents TermsBox As System.Windows.Forms.TextBox
    Friend WithEvents pZeroBut As System.Windows.Forms.Button
    Friend WithEvents tZeroBut As System.Windows.Forms.Button
    Friend WithEvents pCalcBut As System.Windows.Forms.Button
    Friend WithEvents tCalcBut As System.Windows.Forms.Button
End Class
