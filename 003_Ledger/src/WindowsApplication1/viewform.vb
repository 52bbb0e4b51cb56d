Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the form holds no components, so it is checked first. When
        ' disposing is False, managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths and runs last, so the form's own resources go after its components.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

    ''' <summary>
    ''' Class-level Dim fields are Private and start at zero. Decimal keeps these totals free of
    ''' binary rounding.
    ''' </summary>
    Dim notincdTot As Decimal
    Dim exnotincdTot As Decimal
    Dim exincdTot As Decimal
    Dim incdTot As Decimal
End Class
End Namespace
