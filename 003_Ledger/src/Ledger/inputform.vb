' Declares part of a Windows Forms input form: its controls, held as fields, plus two integer
' fields.
Namespace Ledger
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class inputform
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class handle these controls' events through Handles clauses.
    ''' Friend lets other code in the same assembly reach them.
    ''' </summary>
    Friend WithEvents bulkDepBox As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents pZeroBut As System.Windows.Forms.Button
    Friend WithEvents tZeroBut As System.Windows.Forms.Button
    Friend WithEvents pCalcBut As System.Windows.Forms.Button
    Friend WithEvents tCalcBut As System.Windows.Forms.Button
    Friend WithEvents collFundsBut As System.Windows.Forms.Button
    Friend WithEvents collDelBut As System.Windows.Forms.Button
    Friend WithEvents CollPanel As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents delBut As System.Windows.Forms.Button

    ''' <summary>
    ''' Dim at class level declares private instance fields, and each starts at zero.
    ''' </summary>
    Dim savename As Integer
    Dim crdch As Integer

End Class
End Namespace
