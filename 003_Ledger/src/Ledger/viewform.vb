Namespace Ledger
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' Variables used to total rows subject to conditions.
    ''' </summary>
    Dim notincdTot, exnotincdTot, exincdTot, incdTot, incdTot2, exincdTot2 As Decimal

    'logic determines form size at form.load and form.visable events.
    Dim Hgt, topp, cntH As Integer

    'Logic to deal with hiding the wage multiplier panel on larger screens.
    Dim wagemon As Integer
    'neccessary to store print preview form size
    Dim wt As Integer = 1024
    ''' <summary>
    ''' Together with wt this gives a stored preview size of 1024 by 730.
    ''' </summary>
    Dim Ht As Integer = 730

    ''' <summary>
    ''' InitializeComponent creates every control; until it returns those fields are Nothing, so any
    ''' setup that touches controls must come after it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not from the finalizer, because
        ' other managed objects may already be collected then.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        ' Always call the base, even when components is Nothing, so the window handle and child
        ' controls are still freed.
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
