' Holds the designer-side declarations for a Windows Forms window: a constructor, a Dispose
' override, and the WithEvents fields for every panel, button, box, dialog, timer and spell
' component on the form, plus four private state fields. The constructor's InitializeComponent
' call is what assigns these fields. Because the fields are WithEvents, any handler declared with
' a Handles clause for one of them attaches when the field is assigned and detaches when it is
' reassigned or set to Nothing. Dispose releases the component container before handing off to the
' Form base class.
Imports C1.Win.C1Spell
Imports EaseWinControl
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class priceform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor and treat it as non-user
    ''' code, so stepping into a New priceform goes straight past the designer setup.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, and managed objects such as
        ' the container must not be touched then. The IsNot Nothing test also covers a form that
        ' never registered any components, where the container may never have been created.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the container disposes each component added to it, so non-control
            ' components registered there are released with the form.
            components.Dispose()
        End If
        ' The base call must run in both the disposing and finalizing paths. Form's own Dispose
        ' disposes the child controls and releases the window handle, so skipping it would leak
        ' them.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from anywhere in the assembly, not only from this form.
    ''' Every field stays Nothing until it is assigned, so code that runs before InitializeComponent
    ''' and touches one of them throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents asetupPanel As System.Windows.Forms.Panel
    Friend WithEvents BarcodeCk As System.Windows.Forms.CheckBox
    Friend WithEvents alineleftbox As System.Windows.Forms.TextBox
    Friend WithEvents alinetopbox As System.Windows.Forms.TextBox
    Friend WithEvents noteBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents fileNameLabel As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents savesetupBut As System.Windows.Forms.Button
    Friend WithEvents soundCk As System.Windows.Forms.CheckBox
    Friend WithEvents mainbut As System.Windows.Forms.Button
    Friend WithEvents setupBut As System.Windows.Forms.Button
    Friend WithEvents ageBut As System.Windows.Forms.Button
    ''' <summary>
    ''' Panels act as containers, so hiding, disabling or moving a panel applies to every control
    ''' parented to it, whichever panel field the child is declared near.
    ''' </summary>
    Friend WithEvents topbarPanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents botpanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' botdatepan is declared as a Label, not a Panel, so it shows text only and cannot host child
    ''' controls.
    ''' </summary>
    Friend WithEvents botdatepan As System.Windows.Forms.Label
    ''' <summary>
    ''' helpbox is a Label as well, so users cannot edit the text it shows.
    ''' </summary>
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents amainpanel As System.Windows.Forms.Panel
    Friend WithEvents biznamelabel As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents mainExitbut As System.Windows.Forms.Button
    Friend WithEvents AddStockBut As System.Windows.Forms.Button
    Friend WithEvents menupanel As System.Windows.Forms.Panel
    Friend WithEvents abkbut As System.Windows.Forms.Button
    Friend WithEvents calcubut As System.Windows.Forms.Button
    Friend WithEvents lettbut As System.Windows.Forms.Button
    Friend WithEvents wagesbut As System.Windows.Forms.Button
    Friend WithEvents pointbut As System.Windows.Forms.Button
    Friend WithEvents ordbut As System.Windows.Forms.Button
    Friend WithEvents Credbut As System.Windows.Forms.Button
    Friend WithEvents invbut As System.Windows.Forms.Button
    Friend WithEvents phonebut As System.Windows.Forms.Button
    Friend WithEvents diraybut As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Selectbut As System.Windows.Forms.Button
    Friend WithEvents newFilebut As System.Windows.Forms.Button
    Friend WithEvents buttonPanel As System.Windows.Forms.Panel
    Friend WithEvents acopypanel As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents newfilepanel As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents NewfileBox As System.Windows.Forms.TextBox
    Friend WithEvents newexitbut As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents newOkBut As System.Windows.Forms.Button
    Friend WithEvents newlabel As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents chFileNameBut As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents updatepartbut As System.Windows.Forms.Button
    Friend WithEvents updatefileBut As System.Windows.Forms.Button
    Friend WithEvents delfilebut As System.Windows.Forms.Button
    Friend WithEvents renameBut As System.Windows.Forms.Button
    Friend WithEvents filenoteLabel As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handler can update these
    ''' controls directly, but a long-running handler blocks the form while it runs.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' RadioButtons with AutoCheck exclude each other only among siblings in the same parent
    ''' container. Which of the opt fields clear one another therefore depends on their parents, not
    ''' on their names or numbering.
    ''' </summary>
    Friend WithEvents opt10 As System.Windows.Forms.RadioButton
    Friend WithEvents opt9 As System.Windows.Forms.RadioButton
    Friend WithEvents TaxToBox As System.Windows.Forms.TextBox
    Friend WithEvents taxfromBox As System.Windows.Forms.TextBox
    Friend WithEvents opt1 As System.Windows.Forms.RadioButton
    Friend WithEvents catToBox As System.Windows.Forms.TextBox
    Friend WithEvents catfromBox As System.Windows.Forms.TextBox
    Friend WithEvents opt2 As System.Windows.Forms.RadioButton
    Friend WithEvents rollbackBox As System.Windows.Forms.TextBox
    Friend WithEvents Opt8 As System.Windows.Forms.RadioButton
    Friend WithEvents opt3 As System.Windows.Forms.RadioButton
    Friend WithEvents optimiseBut As System.Windows.Forms.Button
    Friend WithEvents Opt6 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt7 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt5 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents setupOkBut As System.Windows.Forms.Button
    Friend WithEvents importButton As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' countbox is declared as a Label, so any count it shows is written by code and cannot be
    ''' typed in by the user.
    ''' </summary>
    Friend WithEvents countbox As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents OPT0 As System.Windows.Forms.RadioButton
    Friend WithEvents saletaxck As System.Windows.Forms.CheckBox
    Friend WithEvents gstck As System.Windows.Forms.CheckBox
    Friend WithEvents supToBox As System.Windows.Forms.TextBox
    Friend WithEvents supFrombox As System.Windows.Forms.TextBox
    Friend WithEvents totalsBut As System.Windows.Forms.Button
    Friend WithEvents printSalesBut As System.Windows.Forms.Button
    Friend WithEvents filesalesgrphbut As System.Windows.Forms.Button
    Friend WithEvents StockTakeBut As System.Windows.Forms.Button
    Friend WithEvents quantityCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents copyExitBut As System.Windows.Forms.Button
    Friend WithEvents mergebut As System.Windows.Forms.Button
    Friend WithEvents copyAllBut As System.Windows.Forms.Button
    Friend WithEvents CopyOneBut As System.Windows.Forms.Button
    ''' <summary>
    ''' CheckBoxes are independent of one another, so any combination of the mergeckBox fields can
    ''' be checked at once. Numbers 8 and 9 are declared further down, so a search by declaration
    ''' order alone misses them.
    ''' </summary>
    Friend WithEvents mergeckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents mergeckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents mergeckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents mergeckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents mergeckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents mergeckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents mergeckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents countlabel As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents loadnote As System.Windows.Forms.Label
    Friend WithEvents fileCatGraphBut As System.Windows.Forms.Button
    Friend WithEvents exportPanel As System.Windows.Forms.Panel
    Friend WithEvents filebox As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents doExportBut As System.Windows.Forms.Button
    Friend WithEvents importExitBut As System.Windows.Forms.Button
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents browseBut As System.Windows.Forms.Button
    Friend WithEvents headck As System.Windows.Forms.CheckBox
    Friend WithEvents TabOpt As System.Windows.Forms.RadioButton
    Friend WithEvents commaOpt As System.Windows.Forms.RadioButton
    Friend WithEvents Label39 As System.Windows.Forms.Label
    ''' <summary>
    ''' Because this field has the same name as its type, an unqualified SaveFileDialog inside the
    ''' class means the field. Naming the type therefore needs the full namespace, as this
    ''' declaration uses.
    ''' </summary>
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents exportButton As System.Windows.Forms.Button
    ''' <summary>
    ''' The type is written fully qualified, so this declaration compiles whether or not the
    ''' C1.Win.C1Spell import at the top is present.
    ''' </summary>
    Friend WithEvents C1Spell1 As C1.Win.C1Spell.C1Spell
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents EditMarkupBUT As System.Windows.Forms.Button
    Friend WithEvents MarkPanel As System.Windows.Forms.Panel
    Friend WithEvents WmarkBut As System.Windows.Forms.Button
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents RmarkBut As System.Windows.Forms.Button
    Friend WithEvents TmarkBut As System.Windows.Forms.Button
    Friend WithEvents BmarkBut As System.Windows.Forms.Button
    Friend WithEvents markexitBut As System.Windows.Forms.Button
    Friend WithEvents addMBox As System.Windows.Forms.TextBox
    Friend WithEvents fromMBox As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents notheldCk As System.Windows.Forms.CheckBox
    Friend WithEvents nonStockCk As System.Windows.Forms.CheckBox
    Friend WithEvents menuBut As System.Windows.Forms.Button
    Friend WithEvents memoBut As System.Windows.Forms.Button
    Friend WithEvents chDatePriceCk As System.Windows.Forms.CheckBox
    Friend WithEvents chDateQTYCk As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A ComboBox raises SelectedIndexChanged whenever its selection changes, including changes
    ''' made in code. Setting the selection while loading therefore runs any handler attached
    ''' through WithEvents.
    ''' </summary>
    Friend WithEvents groupComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents groupCk As System.Windows.Forms.CheckBox
    Friend WithEvents optGrpCombo As System.Windows.Forms.ComboBox
    Friend WithEvents optGrpCk As System.Windows.Forms.CheckBox
    Friend WithEvents markbutPanel As System.Windows.Forms.Panel
    Friend WithEvents upBuyBut As System.Windows.Forms.Button
    Friend WithEvents fileBuyButPanel As System.Windows.Forms.Panel
    Friend WithEvents upBuyBox As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents keepsellCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents hotkeyCk As System.Windows.Forms.CheckBox
    Friend WithEvents Plus5Ck As System.Windows.Forms.CheckBox
    Friend WithEvents roundCk As System.Windows.Forms.CheckBox
    Friend WithEvents up1By1But As System.Windows.Forms.Button
    Friend WithEvents howtoLabel As System.Windows.Forms.Label
    Friend WithEvents PDABut As System.Windows.Forms.Button
    ''' <summary>
    ''' This field has the same name as its type too, so inside the class the unqualified name
    ''' OpenFileDialog refers to the field, not the dialog class.
    ''' </summary>
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mergeckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents mergeckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents RmPriceCk As System.Windows.Forms.CheckBox
    Friend WithEvents rollBkBut As System.Windows.Forms.Button
    Friend WithEvents rollBkBox As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These last declarations name Label and ListBox without a namespace, so they resolve through
    ''' imports. If another imported namespace also defines either name, the reference becomes
    ''' ambiguous and fails to compile, unlike the fully qualified fields above.
    ''' </summary>
    Friend WithEvents Label55 As Label
    ''' <summary>
    ''' A ListBox keeps its own Items collection. Code that reads the selection gets Nothing, or an
    ''' index of -1, when no item is selected.
    ''' </summary>
    Friend WithEvents fileListBx1 As ListBox
    Friend WithEvents FiletoBox1 As ListBox
    Friend WithEvents Label61 As Label

    ''' <summary>
    ''' Dim at class level declares a private field, visible to every member of priceform but not
    ''' outside it. This String starts as Nothing until code assigns it.
    ''' </summary>
    Dim days As String
    ''' <summary>
    ''' This Integer field starts at 0 until code assigns it, so any reader that runs before
    ''' assignment sees 0.
    ''' </summary>
    Dim keepmarkups As Integer
    ''' <summary>
    ''' This String field is private and starts as Nothing, so concatenating it gives an empty
    ''' contribution, while calling a method on it throws until it is assigned.
    ''' </summary>
    Dim formatdol As String
    ''' <summary>
    ''' This private Integer also starts at 0. Because it is a field and not a local, its value
    ''' persists across handler calls for the lifetime of the form instance.
    ''' </summary>
    Dim loadnum As Integer
End Class
