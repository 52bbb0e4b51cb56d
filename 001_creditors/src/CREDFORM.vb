' Declares a Windows Forms window whose controls (text box, button, labels, combo boxes, check
' boxes, radio button, column header) are held as fields alongside private integer and string
' state. The constructor builds the controls through InitializeComponent, and Dispose releases the
' component container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class credform
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring controls WithEvents lets event handlers attach to them through Handles clauses;
    ''' each field stays Nothing until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents companybox As System.Windows.Forms.TextBox
    Friend WithEvents contractorOKBut As System.Windows.Forms.Button
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents banklabel As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents yearCombo As System.Windows.Forms.ComboBox
    Friend WithEvents CrCk As System.Windows.Forms.CheckBox
    Friend WithEvents abatypeCk As System.Windows.Forms.CheckBox
    Friend WithEvents Optwait As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents creditCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents FontCombo As System.Windows.Forms.ComboBox
    Friend WithEvents fontLabel As System.Windows.Forms.Label

    Private lastselected As Integer
    Private rf As Integer
    Private repeat As Integer
    Private keyPressed As String
    Private d As String
    Private Hgt As Integer
    Private topp As Integer
    ''' <summary>
    ''' These initializers run when the instance is created, before the constructor body calls
    ''' InitializeComponent, so wt and Ht hold 930 and 719 from the start.
    ''' </summary>
    Private wt As Integer = 930
    Private Ht As Integer = 719

    Private keyrepeet As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag limits this to explicit disposal, and the Nothing check covers a form
        ' that never created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both cases so the base form can release its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
