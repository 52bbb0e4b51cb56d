' Declares the controls and form-level variables of one part of a partial Windows Forms class; the
' designer attribute marks it as designer-managed. The WithEvents control fields let event
' handlers anywhere in the partial class bind to them through Handles clauses. The Dim fields hold
' state that lives as long as the form instance, so every handler of the form reads and writes the
' same values across separate events. The Imports bring threading and mail types into scope, and
' importing the Thread, MailMessage and SmtpClient classes also lets their shared members be
' called without a class prefix.
Imports System.Threading
Imports System.Threading.Thread
Imports System.Net.Mail.MailMessage
Imports System.Net.Mail.SmtpClient
Imports System.Net.Mail

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents fields are visible to the whole assembly. Assigning a new control to one
    ''' of them makes Visual Basic detach Handles-clause handlers from the old instance and attach
    ''' them to the new one, so replacing a control at run time keeps its handlers.
    ''' </summary>
    Friend WithEvents PhLabel As System.Windows.Forms.Label
    Friend WithEvents PhBox As System.Windows.Forms.Label
    Friend WithEvents mobLabel As System.Windows.Forms.Label
    Friend WithEvents spareLabel As System.Windows.Forms.Label
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents sparebox As System.Windows.Forms.Label
    Friend WithEvents mobbox As System.Windows.Forms.Label
    Friend WithEvents totalPanel As System.Windows.Forms.Panel
    Friend WithEvents codebox As System.Windows.Forms.Label
    Friend WithEvents findPanel As System.Windows.Forms.Panel
    Friend WithEvents findOkBut As System.Windows.Forms.Button
    Friend WithEvents FindExitBut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents toplabel As System.Windows.Forms.Label
    Friend WithEvents changebut As System.Windows.Forms.Button
    Friend WithEvents deletebut As System.Windows.Forms.Button
    Friend WithEvents stickerbut As System.Windows.Forms.Button
    Friend WithEvents addbut As System.Windows.Forms.Button
    Friend WithEvents exitbut As System.Windows.Forms.Button
    Friend WithEvents listPanel As System.Windows.Forms.Panel
    Friend WithEvents letterbut As System.Windows.Forms.Button
    Friend WithEvents findBut As System.Windows.Forms.Button
    Friend WithEvents Emailbut As System.Windows.Forms.Button
    Friend WithEvents printBut As System.Windows.Forms.Button
    Friend WithEvents toppanel As System.Windows.Forms.Panel
    Friend WithEvents botpanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' A PrintDocument draws nothing by itself. Calling its Print method raises PrintPage once per
    ''' page, and a handler must set HasMorePages to True to get another page.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents FaxLabel As System.Windows.Forms.Label
    Friend WithEvents FaxBox As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread only while Enabled is True. Its handlers
    ''' can therefore touch these controls directly without Invoke, but a long Tick handler blocks
    ''' the form.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents findLabel As System.Windows.Forms.Label
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents DocBut As System.Windows.Forms.Button
    Friend WithEvents MemoLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' A ListView shows its columns in the order they sit in its Columns collection, not in the
    ''' order these ColumnHeader fields are declared. Code that reads SubItems by index depends on
    ''' that collection order.
    ''' </summary>
    Friend WithEvents custlist As System.Windows.Forms.ListView
    Friend WithEvents custnumcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Namecol As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContactCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Add1Col As System.Windows.Forms.ColumnHeader
    Friend WithEvents Add2Col As System.Windows.Forms.ColumnHeader
    Friend WithEvents Emailcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A TextBox's Text is an empty string, not Nothing, when the box is cleared, so reads of Text
    ''' need no null check.
    ''' </summary>
    Friend WithEvents findTextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A CheckBox starts with Checked False unless it is set when the control is built. Code
    ''' testing these boxes sees False for any box left untouched.
    ''' </summary>
    Friend WithEvents MobCk As System.Windows.Forms.CheckBox
    Friend WithEvents CodeCk As System.Windows.Forms.CheckBox
    Friend WithEvents SpareCk As System.Windows.Forms.CheckBox
    Friend WithEvents ContactCk As System.Windows.Forms.CheckBox
    Friend WithEvents PhCk As System.Windows.Forms.CheckBox
    Friend WithEvents PostCk As System.Windows.Forms.CheckBox
    Friend WithEvents cityCk As System.Windows.Forms.CheckBox
    Friend WithEvents AddCk As System.Windows.Forms.CheckBox
    Friend WithEvents NameCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents findLetBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents FirstCk As System.Windows.Forms.CheckBox
    Friend WithEvents findsavebut As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents EmailCk As System.Windows.Forms.CheckBox
    Friend WithEvents SubFindBut As System.Windows.Forms.Button
    Friend WithEvents BalCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents notePanel As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Ratecol As System.Windows.Forms.ColumnHeader
    Friend WithEvents termCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents araynumCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents LastInvBut As System.Windows.Forms.Button
    Friend WithEvents selectAllBut As System.Windows.Forms.Button
    Friend WithEvents newIvPanel As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents newcustBut As System.Windows.Forms.Button
    Friend WithEvents ExitNewBut As System.Windows.Forms.Button
    Friend WithEvents NewsuppBut As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LHeadLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' RadioButtons that share the same parent control uncheck one another automatically. Code
    ''' reading these three can expect at most one to be checked only while they sit in one
    ''' container.
    ''' </summary>
    Friend WithEvents suppOpt As System.Windows.Forms.RadioButton
    Friend WithEvents custOpt As System.Windows.Forms.RadioButton
    Friend WithEvents allOpt As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents withAddCk As System.Windows.Forms.CheckBox
    Friend WithEvents emCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents letterPanel As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents partfindPanel As System.Windows.Forms.Panel
    Friend WithEvents PrefixpartfindBox As System.Windows.Forms.TextBox
    Friend WithEvents partfindbox As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents findpartOkBut As System.Windows.Forms.Button
    Friend WithEvents partfindexitbut As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents LoadingLabel As System.Windows.Forms.Label
    Friend WithEvents setupBut As System.Windows.Forms.Button
    Friend WithEvents credBut As System.Windows.Forms.Button
    Friend WithEvents abkbut As System.Windows.Forms.Button
    Friend WithEvents pointbut As System.Windows.Forms.Button
    Friend WithEvents ordbut As System.Windows.Forms.Button
    Friend WithEvents pricebut As System.Windows.Forms.Button
    Friend WithEvents invbut As System.Windows.Forms.Button
    Friend WithEvents invcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents paidck As System.Windows.Forms.CheckBox
    Friend WithEvents memoBut As System.Windows.Forms.Button
    Friend WithEvents finduntickBut As System.Windows.Forms.Button
    Friend WithEvents findtickBut As System.Windows.Forms.Button
    Friend WithEvents openSBarBut As System.Windows.Forms.Button
    Friend WithEvents scrollPanel As System.Windows.Forms.Panel
    Friend WithEvents openBut As System.Windows.Forms.Button
    Friend WithEvents LeftBut As System.Windows.Forms.Button
    Friend WithEvents PDnBut As System.Windows.Forms.Button
    Friend WithEvents DnBut As System.Windows.Forms.Button
    Friend WithEvents RighBut As System.Windows.Forms.Button
    Friend WithEvents PUpBut As System.Windows.Forms.Button
    Friend WithEvents upBut As System.Windows.Forms.Button
    Friend WithEvents PBotBut As System.Windows.Forms.Button
    Friend WithEvents PTopBut As System.Windows.Forms.Button
    Friend WithEvents refreshBut As System.Windows.Forms.Button
    Friend WithEvents recentsBut As System.Windows.Forms.Button
    ''' <summary>
    ''' A ComboBox's SelectedIndex is -1 when nothing is chosen, so indexing its Items with
    ''' SelectedIndex needs that case handled first.
    ''' </summary>
    Friend WithEvents recentsList As System.Windows.Forms.ComboBox
    Friend WithEvents recentcBut As System.Windows.Forms.Button
    Friend WithEvents recentcList As System.Windows.Forms.ComboBox
    Friend WithEvents DeactivateCK As System.Windows.Forms.CheckBox
    Friend WithEvents HideCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents otherCk As System.Windows.Forms.CheckBox
    Friend WithEvents noteCk As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Dim at class level declares Private fields. The Integer fields start at 0 and keep their
    ''' values between calls, so any count or index held here carries over from one event to the
    ''' next until code resets it.
    ''' </summary>
    Dim prContact As Integer
    ''' <summary>
    ''' These String fields start as Nothing rather than an empty string. Visual Basic treats
    ''' Nothing as empty in concatenation and in comparisons with =, but calling a member such as
    ''' Length on it throws until a value has been assigned.
    ''' </summary>
    Dim messages As String
    Dim bcc As String
    Dim lastselected As Integer
    Dim rf As Integer
    Dim repeat As Integer
    ''' <summary>
    ''' Like the other String fields, this one starts as Nothing until it is first assigned.
    ''' </summary>
    Dim keyPressed As String
    Dim retotaltags As Integer
    Dim starttag As Integer
    Dim custtype As Integer
    Dim emailtag As Integer
    Dim pag As Integer
    Dim start As Integer
    ''' <summary>
    ''' This field starts as Nothing. Appending to it with &amp; works from the first use, because
    ''' &amp; treats Nothing as an empty string.
    ''' </summary>
    Dim emailsinerr As String
    Dim z As Color
    ''' <summary>
    ''' These Integer fields start at 0, so any division by one of them, or any size computed from
    ''' one of them, before it has been assigned gives a zero or a divide error.
    ''' </summary>
    Dim Hgt As Integer
    Dim topp As Integer
    Dim wt As Integer
    Dim Ht As Integer

End Class
