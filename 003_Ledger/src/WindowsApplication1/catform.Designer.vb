Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class catform
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents listpanel As System.Windows.Forms.Panel
    Friend WithEvents changePanel As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents notelabel As System.Windows.Forms.Label
    Friend WithEvents listexpbut As System.Windows.Forms.Button
    Friend WithEvents listincbut As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents perbox As System.Windows.Forms.TextBox
    Friend WithEvents catnamebox As System.Windows.Forms.TextBox
    Friend WithEvents dot3 As System.Windows.Forms.RadioButton
    Friend WithEvents dot2 As System.Windows.Forms.RadioButton
    Friend WithEvents dot1 As System.Windows.Forms.RadioButton
    Friend WithEvents basck5 As System.Windows.Forms.CheckBox
    Friend WithEvents basck4 As System.Windows.Forms.CheckBox
    Friend WithEvents basck3 As System.Windows.Forms.CheckBox
    Friend WithEvents basck2 As System.Windows.Forms.CheckBox
    Friend WithEvents basck1 As System.Windows.Forms.CheckBox
    Friend WithEvents gstbox1 As System.Windows.Forms.TextBox
    Friend WithEvents gstbox4 As System.Windows.Forms.TextBox
    Friend WithEvents gstbox3 As System.Windows.Forms.TextBox
    Friend WithEvents gstbox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents catlist As System.Windows.Forms.ListView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents dateLabel As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pntcodebut As System.Windows.Forms.Button
    Friend WithEvents selectbut As System.Windows.Forms.Button
    Friend WithEvents changebut As System.Windows.Forms.Button
    Friend WithEvents allincbut As System.Windows.Forms.Button
    Friend WithEvents allexpbut As System.Windows.Forms.Button
    Friend WithEvents allbut As System.Windows.Forms.Button
    Friend WithEvents exitBut As System.Windows.Forms.Button
    Friend WithEvents chokprvbut As System.Windows.Forms.Button
    Friend WithEvents chnextbut As System.Windows.Forms.Button
    Friend WithEvents chokbut As System.Windows.Forms.Button
    Friend WithEvents exitchbut As System.Windows.Forms.Button
    Friend WithEvents Buildbut As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents tExitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents catLabel As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents botpanel As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents notePanel As System.Windows.Forms.Panel
    Friend WithEvents notetoplabel As System.Windows.Forms.Label
    Friend WithEvents wizPanel As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents codePanel As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents wizzck As System.Windows.Forms.CheckBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents catsortCk As System.Windows.Forms.CheckBox
    Friend WithEvents dot5 As System.Windows.Forms.RadioButton
    Friend WithEvents dot4 As System.Windows.Forms.RadioButton
    Friend WithEvents basck6 As System.Windows.Forms.CheckBox
    Friend WithEvents basck7 As System.Windows.Forms.CheckBox

    Dim sort As Integer
    Dim listindex As Integer
    Dim rub As String
    Dim catlisttype As Integer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
