' Windows Forms form class that declares the labels, text boxes, check boxes, radio buttons and
' buttons of an entry screen, builds them in its constructor, and releases its component container
' when disposed. When it is shown modally and hidden without a result, it sets Cancel so that
' ShowDialog can return.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class custInputForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets other code in the assembly reach these controls and lets Handles
    ''' clauses bind to their events; each field stays Nothing until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents bankactbox As System.Windows.Forms.TextBox
    Friend WithEvents AcctLabel As System.Windows.Forms.Label
    Friend WithEvents bsbNoLabel As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ABAck As System.Windows.Forms.CheckBox
    Friend WithEvents memoMailBut As System.Windows.Forms.Button
    Friend WithEvents contactsBut As System.Windows.Forms.Button
    Friend WithEvents Contactlabel As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents contactNumbox As System.Windows.Forms.TextBox
    Friend WithEvents LastInvBut As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents optContr As System.Windows.Forms.RadioButton
    Friend WithEvents optEmpy As System.Windows.Forms.RadioButton
    Friend WithEvents optStd As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents taxexCk As System.Windows.Forms.CheckBox
    Friend WithEvents DeactivateCK As System.Windows.Forms.CheckBox
    Friend WithEvents CreditBox As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents findBut As System.Windows.Forms.Button
    Friend WithEvents MapBut1 As System.Windows.Forms.Button
    Friend WithEvents MapBut2 As System.Windows.Forms.Button

    Dim chtag As Integer = 0

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, because it is what creates
    ''' the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only a call from Dispose sets disposing to True, so managed components are released
        ' then; components is Nothing when nothing was added to it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged also fires on show, so the Not Visible test limits this to hiding; the
        ' None check keeps any result a button already set, such as OK.
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
