Namespace Point
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Payform
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents namebox As System.Windows.Forms.TextBox

    Friend WithEvents Label1 As System.Windows.Forms.Label

    Friend WithEvents Label4 As System.Windows.Forms.Label

    Friend WithEvents catnamelabel As System.Windows.Forms.Label

    Friend WithEvents catnumlabel As System.Windows.Forms.Label

    Friend WithEvents Label7 As System.Windows.Forms.Label

    Friend WithEvents desbox As System.Windows.Forms.TextBox

    Friend WithEvents Label10 As System.Windows.Forms.Label

    Friend WithEvents daybox As System.Windows.Forms.TextBox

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

    Friend WithEvents creatbox As System.Windows.Forms.TextBox

    Friend WithEvents Label22 As System.Windows.Forms.Label

    Friend WithEvents helpbox As System.Windows.Forms.Label

    Friend WithEvents mainpanel As System.Windows.Forms.Panel

    Friend WithEvents banklist As System.Windows.Forms.ListView

    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader

    Friend WithEvents Label24 As System.Windows.Forms.Label

    Friend WithEvents okbut As System.Windows.Forms.Button

    Friend WithEvents multbut As System.Windows.Forms.Button
    Friend WithEvents catbut As System.Windows.Forms.Button
    Friend WithEvents exitinbut As System.Windows.Forms.Button

    Friend WithEvents topPanel As System.Windows.Forms.Panel

    Friend WithEvents topbutpanel As System.Windows.Forms.Panel

    Friend WithEvents texitbut As System.Windows.Forms.Button

    Friend WithEvents Tminbut As System.Windows.Forms.Button

    Friend WithEvents topLabel As System.Windows.Forms.Label

    Friend WithEvents botPanel As System.Windows.Forms.Panel

    Friend WithEvents helpBut As System.Windows.Forms.Button

    Friend WithEvents topdatePanel As System.Windows.Forms.Panel

    Friend WithEvents dateMdnbut As System.Windows.Forms.Button

    Friend WithEvents dateMupbut As System.Windows.Forms.Button

    Friend WithEvents datelabel As System.Windows.Forms.Label

    Friend WithEvents HelpLabel As System.Windows.Forms.Label

    Friend WithEvents accrualLabel As System.Windows.Forms.Label
    Friend WithEvents TillBut As System.Windows.Forms.Button
    Friend WithEvents drawLabel As System.Windows.Forms.Label

    Friend WithEvents card1ck As System.Windows.Forms.RadioButton
    Friend WithEvents card2ck As System.Windows.Forms.RadioButton
    Friend WithEvents cashCk As System.Windows.Forms.RadioButton
    Friend WithEvents EftposCk As System.Windows.Forms.RadioButton
    Friend WithEvents chequeCk As System.Windows.Forms.RadioButton


    Friend WithEvents card5ck As System.Windows.Forms.RadioButton
    Friend WithEvents card4ck As System.Windows.Forms.RadioButton
    Friend WithEvents card3ck As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents payPanel As System.Windows.Forms.Panel
    Friend WithEvents cashoutbut As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As Label
    Friend WithEvents keybut As Button

    Private chknum As String
    Private crdch As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
