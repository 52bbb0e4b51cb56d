' Declares the window for the Ledger category screen. Its fields hold the buttons, panels, labels,
' check boxes, radio buttons, combo boxes and text box the form lays out. The constructor builds
' these controls through InitializeComponent. Dispose releases the component container before
' handing cleanup to the base Form.
Namespace Ledger
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class catform
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls through Handles clauses. Friend lets
    ''' other code in the same assembly reach the controls directly.
    ''' </summary>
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
    Friend WithEvents defbankBox As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents scrollPanel As System.Windows.Forms.Panel
    Friend WithEvents PDnBut As System.Windows.Forms.Button
    Friend WithEvents PUpBut As System.Windows.Forms.Button
    Friend WithEvents DnBut As System.Windows.Forms.Button
    Friend WithEvents upBut As System.Windows.Forms.Button
    Friend WithEvents PBotBut As System.Windows.Forms.Button
    Friend WithEvents PTopBut As System.Windows.Forms.Button
    Friend WithEvents askpersBox As System.Windows.Forms.ComboBox
    Friend WithEvents asktaxBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label

    ''' <summary>
    ''' Until they are assigned, these three fields hold their defaults: 0, Nothing and 0.
    ''' </summary>
    Private listindex As Integer
    Private rub As String
    Private catlisttype As Integer ' list all, include list or exclude list

    ''' <summary>
    ''' InitializeComponent must run first, because until it does every WithEvents control field is
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, where disposing is
        ' True, and never from a finalizer. The Nothing check covers forms whose container was
        ' never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not the container existed, so the form's own resources are
        ' always released.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
