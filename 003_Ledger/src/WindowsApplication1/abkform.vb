' Declares the controls of a Windows Forms window: panels for the main, top, bank, report, setup,
' menu, date and year areas, plus labels, text boxes, a month spinner, a one-column list view,
' check boxes and buttons. Every control field is Friend WithEvents, so other code in the assembly
' can reach it and handlers declared with Handles can bind to its events. The constructor builds
' the controls through InitializeComponent before any other setup runs. Dispose frees the
' components container only on an explicit dispose, then always hands off to the base Form.
Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class abkform
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new control to one of these WithEvents fields detaches any Handles-bound
    ''' handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents aMainpanel As System.Windows.Forms.Panel
    Friend WithEvents topPanel As System.Windows.Forms.Panel
    Friend WithEvents aBankpanel As System.Windows.Forms.Panel
    Friend WithEvents aReportPanel As System.Windows.Forms.Panel
    Friend WithEvents datelabel As System.Windows.Forms.Label
    Friend WithEvents menupanel As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents aSetuppanel As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents banknambox As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents accnumbox As System.Windows.Forms.TextBox
    Friend WithEvents monthUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents banklist As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents taxbox As System.Windows.Forms.TextBox
    Friend WithEvents Accrualck As System.Windows.Forms.CheckBox
    Friend WithEvents firstQck As System.Windows.Forms.CheckBox
    Friend WithEvents yearLabel As System.Windows.Forms.Label
    Friend WithEvents ForthQck As System.Windows.Forms.CheckBox
    Friend WithEvents thirdQck As System.Windows.Forms.CheckBox
    Friend WithEvents secondQck As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents datetodaybut As System.Windows.Forms.Button
    Friend WithEvents prefixBox As System.Windows.Forms.TextBox
    Friend WithEvents saveprefixbut As System.Windows.Forms.Button
    Friend WithEvents setstockbut As System.Windows.Forms.Button
    Friend WithEvents savestockbut As System.Windows.Forms.Button
    Friend WithEvents stocktotBox As System.Windows.Forms.TextBox
    Friend WithEvents datefram As System.Windows.Forms.Panel
    Friend WithEvents YearFram As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents userNoBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    Private D As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The base Form is constructed first, so its window state exists before
        ' InitializeComponent creates the child controls and adds them to it.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True for an explicit Dispose call and False when the finalizer runs.
        ' Managed components are released only in the first case, because during finalization they
        ' may already have been collected. The Nothing check covers forms that never created the
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This call runs whatever the value of disposing is, so the base Form can release its own
        ' resources on both the explicit and the finalizer path.
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
