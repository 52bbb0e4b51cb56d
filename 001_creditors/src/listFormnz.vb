
' Declares the fields, constructor and disposal for a Windows Forms window that shows records in
' columns, with buttons, panels, labels, a print document and a graphics export component. The
' fields also hold running totals, paging positions and width and height values. The constructor
' calls InitializeComponent so the controls exist before any handler uses them. Dispose releases
' the component container before the base form frees its own resources.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these as Friend WithEvents lets handlers in the class attach to their events
    ''' through Handles clauses, and lets other code in the same assembly reach them.
    ''' </summary>
    Friend WithEvents recnumCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents datecol As System.Windows.Forms.ColumnHeader
    Friend WithEvents catCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents NameCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents invcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents AmtCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents PerCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents TaxCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents OrdCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents desCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents PayBut As System.Windows.Forms.Button
    Friend WithEvents allbut As System.Windows.Forms.Button
    Friend WithEvents findBut As System.Windows.Forms.Button
    Friend WithEvents spreadbut As System.Windows.Forms.Button
    Friend WithEvents printBut As System.Windows.Forms.Button
    Friend WithEvents undeletebut As System.Windows.Forms.Button
    Friend WithEvents deletebut As System.Windows.Forms.Button
    Friend WithEvents changebut As System.Windows.Forms.Button
    Friend WithEvents addbut As System.Windows.Forms.Button
    Friend WithEvents exitbut As System.Windows.Forms.Button
    Friend WithEvents chokbut As System.Windows.Forms.Button
    Friend WithEvents exitchbut As System.Windows.Forms.Button
    Friend WithEvents taggedbut As System.Windows.Forms.Button
    Friend WithEvents nottagbut As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents toppanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents toplabel As System.Windows.Forms.Label
    Friend WithEvents botpanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' Because this is WithEvents, a PrintPage handler can draw each printed page and report
    ''' whether more pages follow.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents agecol As System.Windows.Forms.ColumnHeader
    Friend WithEvents ActCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SelAllBut As System.Windows.Forms.Button
    Friend WithEvents RareGraphicsExport As RareFind.DigitalDocumentCreation.Graphics



    Dim taglink As String
    Dim listage As String
    Dim pag As Integer
    Dim start As Integer

    ''' <summary>
    ''' New Color yields the default structure, which equals Color.Empty, so IsEmpty is True until a
    ''' real color is assigned.
    ''' </summary>
    Dim z As System.Drawing.Color = New System.Drawing.Color
    Dim rf As Integer = 0
    ''' <summary>
    ''' Starts as a single space rather than an empty string.
    ''' </summary>
    Dim fullfile As String = " "

    Dim header, newrec, trailer As String
    ''' <summary>
    ''' Decimal keeps base-10 values exact, so adding many amounts with fractional parts does not
    ''' build up binary rounding error.
    ''' </summary>
    Dim amount, totnet, totcred, totdebit, totTrains As Decimal
    Dim wt As Integer = 1024
    Dim Ht As Integer = 730

    ''' <summary>
    ''' MyBase.New must run first so the base form is set up before InitializeComponent adds
    ''' controls to it.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call. On the finalizer path
        ' (disposing False) they may already have been collected.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases so the base form always releases its window handle.
        MyBase.Dispose(disposing)
    End Sub

End Class
