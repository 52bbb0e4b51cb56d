' Declares the control fields of a Windows Forms form in the designer-generated half of a partial
' class, along with a set of plain state fields. The controls are held in WithEvents fields, so
' methods of the class can attach to their events with Handles clauses. The state fields hold
' values shared between those methods that persist beyond a single call.
Imports System.Drawing.Printing
Namespace Point
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from any code in the same assembly. Assigning a new
    ''' control to a WithEvents field unhooks Handles handlers from the old control and hooks them
    ''' to the new one.
    ''' </summary>
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents qkLaybuyBut As System.Windows.Forms.Button
    Friend WithEvents loadInvProBut As System.Windows.Forms.Button
    Friend WithEvents LoadunpaidCk As System.Windows.Forms.CheckBox
    Friend WithEvents paynumberBut As System.Windows.Forms.Button
    Friend WithEvents salescol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents FindTopLabel As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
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
    Friend WithEvents keybut As System.Windows.Forms.Button
    Friend WithEvents keysBut As System.Windows.Forms.Button
    Friend WithEvents QQuoteBut As System.Windows.Forms.Button
    Friend WithEvents QJobsBut As System.Windows.Forms.Button

    ''' <summary>
    ''' Dim at class level makes these fields Private. The Integers start at 0 and the Strings at
    ''' Nothing until code assigns them.
    ''' </summary>
    Dim Hgt As Integer
    Dim repeat As Integer
    Dim listage As String
    Dim pag As Integer
    Dim start As Integer
    Dim sort As Integer
    Dim taglink As String
    Dim topp As Integer
    Dim printCond As Integer
End Class
End Namespace
