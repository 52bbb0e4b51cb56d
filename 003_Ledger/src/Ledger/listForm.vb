' Declares one part of a partial Windows Forms class: the buttons, labels, radio buttons, check
' boxes, panel and list column header of a window, plus private integer and string fields the
' class's other parts can share as state. No methods or behavior appear in this part.
Option Explicit On
Imports RareFind.DigitalDocumentCreation

Namespace Ledger
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets methods in any part of this partial class attach to these controls' events
    ''' with Handles clauses, and Friend exposes the controls to other code in the same assembly.
    ''' </summary>
    Friend WithEvents RighBut As System.Windows.Forms.Button
    Friend WithEvents PUpBut As System.Windows.Forms.Button
    Friend WithEvents upBut As System.Windows.Forms.Button
    Friend WithEvents PBotBut As System.Windows.Forms.Button
    Friend WithEvents PTopBut As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents RetCredBut As System.Windows.Forms.Button
    Friend WithEvents retInvBut As System.Windows.Forms.Button
    Friend WithEvents balPanel As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents bankbalLabel As System.Windows.Forms.Label
    Friend WithEvents DepRmitCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents bulkdepCk As System.Windows.Forms.CheckBox
    Friend WithEvents YearLabel As System.Windows.Forms.Label
    Friend WithEvents chBulkBut As System.Windows.Forms.Button
    Friend WithEvents collateBut As System.Windows.Forms.Button
    Friend WithEvents recLabel As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents move2But As System.Windows.Forms.Button
    Friend WithEvents RecOpt As System.Windows.Forms.RadioButton
    Friend WithEvents unOpt As System.Windows.Forms.RadioButton
    Friend WithEvents allOpt As System.Windows.Forms.RadioButton
    Friend WithEvents YupBut As System.Windows.Forms.Button
    Friend WithEvents YdnBut As System.Windows.Forms.Button
    Friend WithEvents AmountCk As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Class-level Dim makes these fields Private. The one trailing As Integer types bankcolor, rf,
    ''' linecnt, pag and start alike, so each starts at zero, while toptext starts as Nothing.
    ''' </summary>
    Dim sort As Integer, toptext As String, bankcolor, rf, linecnt, pag, start As Integer
    ''' <summary>
    ''' These four integers also start at zero until other code assigns them.
    ''' </summary>
    Dim movem As Integer
    Dim movey As Integer
    Dim Hgt As Integer
    Dim topp As Integer

End Class
End Namespace
