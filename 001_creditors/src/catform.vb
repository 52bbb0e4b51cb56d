' Windows Forms dialog class that declares its buttons, panels, labels, check boxes, text box and
' combo boxes as event-bound fields, builds them in its constructor and releases its component
' container on disposal. A VisibleChanged handler ends a modal session that was only hidden by
' giving it a Cancel result.
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class catform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control fields below stay Nothing until assigned, so InitializeComponent must run before
    ''' anything touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing when the form holds no designer components, and it is released
        ' only on an explicit Dispose, not from the finalizer path where disposing is False.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's window handle and child controls are
        ' released even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses, and
    ''' assigning a new control to a field moves those handlers onto it.
    ''' </summary>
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
    Friend WithEvents defbankBox As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents basck7 As System.Windows.Forms.CheckBox
    Friend WithEvents basck6 As System.Windows.Forms.CheckBox
    Friend WithEvents scrollPanel As System.Windows.Forms.Panel
    Friend WithEvents PDnBut As System.Windows.Forms.Button
    Friend WithEvents PUpBut As System.Windows.Forms.Button
    Friend WithEvents DnBut As System.Windows.Forms.Button
    Friend WithEvents upBut As System.Windows.Forms.Button
    Friend WithEvents PBotBut As System.Windows.Forms.Button
    Friend WithEvents PTopBut As System.Windows.Forms.Button
    Friend WithEvents askpersBox As System.Windows.Forms.ComboBox
    Friend WithEvents asktaxBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label

    Dim sort As Integer
    Dim listindex As Integer
    Dim rub As String
    Dim catlisttype As Integer
    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Checking for None keeps any result set before hiding, such as OK, from being replaced
        ' with Cancel. The Visible test means showing the form never changes the result.
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
