Namespace Ledger
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class abkform
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents FBTck As System.Windows.Forms.CheckBox
    Friend WithEvents wageck As System.Windows.Forms.CheckBox
    Friend WithEvents gstck As System.Windows.Forms.CheckBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents taxinck As System.Windows.Forms.CheckBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents okbasbut As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' LalineBox and TalineBox are also plain text. A failed parse must be handled before a value
    ''' is saved.
    ''' </summary>
    Friend WithEvents LalineBox As System.Windows.Forms.TextBox
    Friend WithEvents TalineBox As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents savealinebut As System.Windows.Forms.Button
    Friend WithEvents basexitbut As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents G21Box As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents gcodebut As System.Windows.Forms.Button
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents YYExGraphBut As System.Windows.Forms.Button
    Friend WithEvents YYInGraphBut As System.Windows.Forms.Button
    Friend WithEvents graphInExBut As System.Windows.Forms.Button
    Friend WithEvents GraphTotBut As System.Windows.Forms.Button
    Friend WithEvents YYTotGraphBut As System.Windows.Forms.Button
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents expirybox As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents cardnamebox As System.Windows.Forms.TextBox
    Friend WithEvents VerLabel As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label57 As System.Windows.Forms.Label
    ''' <summary>
    ''' BSBBox, bankcodeBox and userNoBox hold text, so leading zeros survive only while the value
    ''' stays a string. Converting to a number drops them, for example "012" becomes 12.
    ''' </summary>
    Friend WithEvents BSBBox As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents bankcodeBox As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents userNoBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents StatementDateBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A DateTimePicker always holds a DateTime. StatementDateBox, declared above, is a TextBox
    ''' holding free text, which must be parsed and checked before it is used as a date.
    ''' </summary>
    Friend WithEvents reconDatebox As System.Windows.Forms.DateTimePicker
    Friend WithEvents menuBut As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents noStockCk As System.Windows.Forms.CheckBox
    Friend WithEvents IncLedgerBut As System.Windows.Forms.Button
    Friend WithEvents ExpLedgerBut As System.Windows.Forms.Button
    Friend WithEvents genLedgerBut As System.Windows.Forms.Button
    Friend WithEvents graphcatBut As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents howToLabel As System.Windows.Forms.Label
    Friend WithEvents TipPanel As System.Windows.Forms.Panel
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents wageBut As System.Windows.Forms.Button
    Friend WithEvents allRecDateBut As System.Windows.Forms.Button
    Friend WithEvents ListStatementBut As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents importBut As System.Windows.Forms.Button
    Friend WithEvents AskMonWageCk As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Dim at class level is Private, so D is reachable only inside this class, unlike the Friend
    ''' controls above. Until assigned it is Nothing, so calling a String member on it throws.
    ''' </summary>
    Dim D As String
    ''' <summary>
    ''' Private like D. It starts at 0 on every new instance of the form and is not carried over
    ''' when the form is opened again as a new instance.
    ''' </summary>
    Dim bkck As Integer
End Class
End Namespace
