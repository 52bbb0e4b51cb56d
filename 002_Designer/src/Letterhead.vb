' Partial definition of a Windows Form that holds the controls managed by the Forms designer and
' cleans them up on disposal. It also holds form-level state for the code that uses these
' controls. That state includes integer codes from 1 to 17 for each letterhead element, fields for
' mouse position and the selected object, a logo bitmap, and arrays that group the payment text
' boxes. A GDI BitBlt import is also declared for use with device-context handles.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Letterhead
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, when disposing is True, and only if
        ' the designer created a container. MyBase.Dispose must run in every case so the form
        ' still frees its own window resources.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, handlers in other parts of this partial class can attach through Handles
    ''' clauses. With Friend, other code in the assembly can reach these controls directly.
    ''' </summary>
    Friend WithEvents Pay1Box1 As System.Windows.Forms.TextBox
    Friend WithEvents PaymentOptionsLabel As System.Windows.Forms.Label
    Friend WithEvents Pay3ImageBut As System.Windows.Forms.Button
    Friend WithEvents Pay3Check As System.Windows.Forms.CheckBox
    Friend WithEvents Pay2ImageBut As System.Windows.Forms.Button
    Friend WithEvents Pay2Check As System.Windows.Forms.CheckBox
    Friend WithEvents Pay4ImageBut As System.Windows.Forms.Button
    Friend WithEvents Pay4Check As System.Windows.Forms.CheckBox
    Friend WithEvents LogoImageBut As System.Windows.Forms.Button
    Friend WithEvents LogoLabel As System.Windows.Forms.Label
    Friend WithEvents LogoClearBut As System.Windows.Forms.Button
    Friend WithEvents LogoScaleBut As System.Windows.Forms.Button
    Friend WithEvents Pay1FontBut As System.Windows.Forms.Button
    Friend WithEvents Pay4FontBut As System.Windows.Forms.Button
    Friend WithEvents Pay3FontBut As System.Windows.Forms.Button
    Friend WithEvents Pay2FontBut As System.Windows.Forms.Button
    Friend WithEvents PrintAlignCheck As System.Windows.Forms.CheckBox
    Friend WithEvents UnderlineCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents CursorPosTitleLabel As System.Windows.Forms.Label
    Friend WithEvents CursorLabelX As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents SeparatorLabel As System.Windows.Forms.Label
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CursorLabelY As System.Windows.Forms.Label
    Friend WithEvents CursorLabelComma As System.Windows.Forms.Label
    Friend WithEvents NameDisplayLabel As System.Windows.Forms.Label
    Friend WithEvents AddressDisplayLabel As System.Windows.Forms.Label
    Friend WithEvents Spare2DisplayLabel As System.Windows.Forms.Label
    Friend WithEvents Spare1Displaylabel As System.Windows.Forms.Label
    Friend WithEvents EmailDisplayLabel As System.Windows.Forms.Label
    Friend WithEvents Pay3Box1 As System.Windows.Forms.TextBox
    Friend WithEvents Pay2Box3 As System.Windows.Forms.TextBox
    Friend WithEvents Pay2Box2 As System.Windows.Forms.TextBox
    Friend WithEvents Pay2Box1 As System.Windows.Forms.TextBox
    Friend WithEvents HelpPanel As System.Windows.Forms.Panel
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents HelpBut As System.Windows.Forms.Button
    Friend WithEvents PO4Label As System.Windows.Forms.Label
    Friend WithEvents PO3Label As System.Windows.Forms.Label
    Friend WithEvents PO2Label As System.Windows.Forms.Label
    Friend WithEvents PO1Label As System.Windows.Forms.Label
    Friend WithEvents C1Spell1 As C1.Win.C1Spell.C1Spell
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents headopt3 As System.Windows.Forms.RadioButton
    Friend WithEvents headopt2 As System.Windows.Forms.RadioButton
    Friend WithEvents headopt1 As System.Windows.Forms.RadioButton
    Friend WithEvents headopt4 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Raster-operation code for the dwRop argument of the BitBlt import below.
    ''' </summary>
    Private Const SRCCOPY As Integer = 13369376
    Public bizName As String
    ''' <summary>
    ''' Each letterhead element gets its own integer code. Codes 1 to 8 are text fields, 9 to 12 are
    ''' payment texts, 13 to 16 are payment pictures and 17 is the logo. Each picture code equals
    ''' its text code plus four, so PAY2TEXT 10 pairs with PAY2PIC 14.
    ''' </summary>
    Public Const BNAME As Integer = 1
    Public Const ADDR As Integer = 2
    Public Const CITY As Integer = 3
    Public Const PHONE As Integer = 4
    Public Const ABN As Integer = 5
    Public Const EMAIL As Integer = 6
    Public Const SPARE1 As Integer = 7
    Public Const SPARE2 As Integer = 8
    Public Const PAY1TEXT As Integer = 9
    Public Const PAY2TEXT As Integer = 10
    Public Const PAY3TEXT As Integer = 11
    Public Const PAY4TEXT As Integer = 12
    Public Const PAY1PIC As Integer = 13
    Public Const PAY2PIC As Integer = 14
    Public Const PAY3PIC As Integer = 15
    Public Const PAY4PIC As Integer = 16
    Public Const LOGO As Integer = 17
    Public MouseIsDown As Integer
    Public print_layout As Integer
    ''' <summary>
    ''' Declared as Object so that any kind of control can be held here.
    ''' </summary>
    Public SelectedObject As Object
    Private offset_x As Integer
    Private offset_y As Integer
    ''' <summary>
    ''' The tax invoice box's designer position, set when the form is first shown.
    ''' </summary>
    Private TaxInvoiceDefaultPos As System.Drawing.Point
    Private LogoImage As System.Drawing.Bitmap
    ''' <summary>
    ''' A bound of 2 gives each array three slots, indices 0 to 2, one for each box such as Pay2Box1
    ''' to Pay2Box3. Every slot stays Nothing until code fills it.
    ''' </summary>
    Private Pay1Boxes(2) As System.Windows.Forms.TextBox
    Private Pay2Boxes(2) As System.Windows.Forms.TextBox
    Private Pay3Boxes(2) As System.Windows.Forms.TextBox
    Private Pay4Boxes(2) As System.Windows.Forms.TextBox
    Private PAYOPT As Integer

    ''' <summary>
    ''' Auto lets the runtime choose the ANSI or Unicode entry point. Device-context handles are
    ''' passed as 32-bit Integers.
    ''' </summary>
    Private Declare Auto Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As Integer, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As Integer, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean
End Class
