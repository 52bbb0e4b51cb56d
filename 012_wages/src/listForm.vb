' Declares a Windows Forms window whose controls are held as WithEvents fields, so the class's
' methods can attach to their events with Handles clauses. Below the controls, a group of plain
' Dim fields keeps values between those event calls for as long as the form instance exists.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents botpanel As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents helpbox As System.Windows.Forms.Label
    ''' <summary>
    ''' Because this field is WithEvents, a method can handle its PrintPage event with a Handles
    ''' clause, and Print on it raises that event once for each page.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents RareGraphicsExport As RareFind.DigitalDocumentCreation.Graphics
    Friend WithEvents toplabel As System.Windows.Forms.Label
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents toppanel As System.Windows.Forms.Panel
    Friend WithEvents exitbut As System.Windows.Forms.Button
    Friend WithEvents changebut As System.Windows.Forms.Button
    Friend WithEvents deletebut As System.Windows.Forms.Button
    Friend WithEvents undeletebut As System.Windows.Forms.Button
    Friend WithEvents printslipBut As System.Windows.Forms.Button
    Friend WithEvents listPrintbut As System.Windows.Forms.Button
    Friend WithEvents findBut As System.Windows.Forms.Button
    Friend WithEvents allbut As System.Windows.Forms.Button
    Friend WithEvents AdjustBut As System.Windows.Forms.Button
    Friend WithEvents listPanel As System.Windows.Forms.Panel
    Friend WithEvents recnumCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents datecol As System.Windows.Forms.ColumnHeader
    Friend WithEvents NameCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents hourscol As System.Windows.Forms.ColumnHeader
    Friend WithEvents OtCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Grosscol As System.Windows.Forms.ColumnHeader
    Friend WithEvents TaxCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents SuperCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents deductCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents NetCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents paidtoCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents SickCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents holCol As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Items added to this ListView appear as rows, and each ColumnHeader in its Columns collection
    ''' adds a column to those rows.
    ''' </summary>
    Friend WithEvents Listall As System.Windows.Forms.ListView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents allowBox As System.Windows.Forms.Label
    Friend WithEvents superbox As System.Windows.Forms.Label
    Friend WithEvents deductBox As System.Windows.Forms.Label
    Friend WithEvents nottagbut As System.Windows.Forms.Button
    Friend WithEvents taggedbut As System.Windows.Forms.Button
    Friend WithEvents grossbox As System.Windows.Forms.Label
    Friend WithEvents basebox As System.Windows.Forms.Label
    Friend WithEvents otBox As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents SuperbutPanel As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents uploadSuperbut As System.Windows.Forms.Button
    Friend WithEvents PrintSupDetailCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents SuperUpBut As System.Windows.Forms.Button
    Friend WithEvents lpayrunBut As System.Windows.Forms.Button
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents printSupListCk As System.Windows.Forms.CheckBox
    Friend WithEvents SuperDoneBut As System.Windows.Forms.Button
    Friend WithEvents SuperTagBut As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Labelsuper As System.Windows.Forms.Label
    Friend WithEvents helpButt As System.Windows.Forms.Button
    ''' <summary>
    ''' Text in these two boxes stays only in the controls until some code reads it.
    ''' </summary>
    Friend WithEvents supPassBox As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents supUserBox As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents SupListBut As System.Windows.Forms.Button
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Dim at class level declares a Private field. Integer fields start at 0 and String fields
    ''' start as Nothing until they are assigned.
    ''' </summary>
    Dim sort As Integer
    Dim pag As Integer
    Dim start As Integer
    ''' <summary>
    ''' This array has no bounds, so it is Nothing until a ReDim or an assignment gives it elements,
    ''' and indexing it before then throws a NullReferenceException.
    ''' </summary>
    Dim STPemployRec() As String
    Dim firstdate As String
    Dim lastdate As String
    Dim Hgt As Integer
    Dim topp As Integer
    Dim abn As String
    Dim WPN As String
    Dim FileABN As String

End Class
