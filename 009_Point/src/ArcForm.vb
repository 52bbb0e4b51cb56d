' Declares a Windows form's WithEvents buttons and column headers along with private integer,
' string and color fields that hold its state; importing System.Drawing.Color lets that type's
' shared members be named unqualified.
Imports System.Drawing.Color
Imports System.Data.OleDb
Namespace Point
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ArcForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these buttons, and reassigning a field moves its
    ''' handlers to the new instance.
    ''' </summary>
    Friend WithEvents DnBut As Button
    Friend WithEvents RighBut As Button
    Friend WithEvents PUpBut As Button
    Friend WithEvents upBut As Button
    Friend WithEvents PBotBut As Button
    Friend WithEvents PTopBut As Button
    Friend WithEvents staffSalesBut As Button
    Friend WithEvents timeCol As ColumnHeader
    Friend WithEvents tillCol As ColumnHeader

    ''' <summary>
    ''' Until assigned, the Integer fields start at zero and the String fields at Nothing.
    ''' </summary>
    Dim sort As Integer
    Dim taglink As String
    Dim archage As String
    Dim repeat As Integer
    Dim pag As Integer
    Dim start As Integer
    Dim z As System.Drawing.Color
    Dim staff As Integer
    Dim paytype As Integer
    Dim actnum As Integer
    Dim Hgt As Integer
    Dim topp As Integer


End Class
End Namespace
