' Holds part of custForm: four instance fields with starting values, and a constructor that builds
' the form's controls.
Imports Point.sysWide
Imports Point.Tables
Imports Point.OutlookGridControl
Imports Point.Business.Middle

Namespace Point
Partial Public Class custForm

    Dim prContact As Integer = 0
    Dim z As Color = New Color
    Dim wt As Integer = 1024
    Dim Ht As Integer = 730

    ''' <summary>
    ''' The form's controls exist only after InitializeComponent returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
