' Declares the controls of a Windows Forms window as WithEvents fields, so that handlers written
' with Handles clauses in the class attach to whatever control object is assigned to each field.
' It also declares a few private fields that keep state between calls to the form's methods.
Namespace Ledger
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class bankinform
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents browsebut As System.Windows.Forms.Button
    Friend WithEvents reconcileBut As System.Windows.Forms.Button
    Friend WithEvents undeletebut As System.Windows.Forms.Button
    Friend WithEvents deletebut As System.Windows.Forms.Button
    Friend WithEvents addbut As System.Windows.Forms.Button
    Friend WithEvents labelrecord As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The dialog is a component rather than a visible control. It appears only when code calls
    ''' ShowDialog, which returns DialogResult.OK when the user picks a file.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents noFileLabel As System.Windows.Forms.Label
    Friend WithEvents ButUpNext As System.Windows.Forms.Button
    Friend WithEvents ButDnNext As System.Windows.Forms.Button
    Friend WithEvents Labelamount As System.Windows.Forms.Label
    Friend WithEvents Labelname As System.Windows.Forms.Label
    Friend WithEvents Labeldate As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents unreconcileBut As System.Windows.Forms.Button
    Friend WithEvents botpanel As System.Windows.Forms.Panel
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents RecCheck As System.Windows.Forms.CheckBox
    Friend WithEvents butpanel As System.Windows.Forms.Panel
    Friend WithEvents fileDelBut As System.Windows.Forms.Button
    Friend WithEvents YearLabel As System.Windows.Forms.Label
    Friend WithEvents sChangePanel As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lastBut As System.Windows.Forms.Button
    Friend WithEvents nochangeDateBut As System.Windows.Forms.Button
    Friend WithEvents firstBut As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents RecLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' RadioButtons that share one parent container uncheck each other, so at most one of them in
    ''' that container is checked at a time.
    ''' </summary>
    Friend WithEvents DaysOpt4 As System.Windows.Forms.RadioButton
    Friend WithEvents DaysOpt3 As System.Windows.Forms.RadioButton
    Friend WithEvents DaysOpt2 As System.Windows.Forms.RadioButton
    Friend WithEvents DaysOpt1 As System.Windows.Forms.RadioButton
    Friend WithEvents OptPanel As System.Windows.Forms.Panel
    Friend WithEvents DaysOpt5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ShowNextChk As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents listRecCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents pricechek As System.Windows.Forms.CheckBox
    Friend WithEvents allchek As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Dim at class level declares Private fields. Until they are assigned, the Integer fields read
    ''' as zero and the String fields read as Nothing.
    ''' </summary>
    Dim sort As Integer
    Dim rf As Integer
    Dim refreshOnly As Integer
    Dim setonly As Integer
    Dim Hgt As Integer
    Dim topp As Integer
    ''' <summary>
    ''' A Date field cannot hold Nothing. Until it is assigned, it holds Date.MinValue.
    ''' </summary>
    Dim tranDateD As Date
    Dim currentdirectory As String
    Dim newfile As String

End Class

End Namespace
