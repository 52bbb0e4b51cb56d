' Declares part of the employForm Windows Forms class: buttons, a text box and labels as
' WithEvents controls, private integer and string state fields, and two public string arrays.
Imports System.Drawing.Printing
Imports C1.C1Spell
Imports System.Net.Mail
Imports wages.Utils
Imports System.ComponentModel
Imports System.Threading
Imports wages.StaticVariables
Imports wages.xtraMessage
Imports wages.DBVariables
Imports wages.TaxVariables

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class employForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets the class attach handlers to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents ButNat1005 As Button
    Friend WithEvents ButNat1013 As Button
    Friend WithEvents terminationBut As Button
    Friend WithEvents but1004 As Button
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label95 As Label
    Friend WithEvents Label97 As Label

    Dim lastselected%
    Dim rf%
    Dim repeat As Integer
    Dim keyPressed$
    Dim retotaltags%
    Dim starttag%
    Dim pag%
    Dim start%

    Dim workdays1%

    Dim Hgt%
    Dim topp%
    Dim flag$
    Dim indexi%
    ''' <summary>
    ''' These arrays stay Nothing until dimensioned; VBFixedString fixes each element at 628
    ''' characters only for VB file I/O such as FileGet and FilePut.
    ''' </summary>
    <VBFixedString(628)> Public atoGroup0$()
    <VBFixedString(628)> Public ATOtermin0$()

End Class
