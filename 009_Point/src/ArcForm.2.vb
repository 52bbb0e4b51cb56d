' Part of a Windows Forms window: the constructor builds its controls, and disposal releases the
' designer's components before the base form cleans up.
Namespace Point
Partial Public Class ArcForm
    Inherits System.Windows.Forms.Form

    Private rf As Integer = 0
    Private wt As Integer = 1024
    Private Ht As Integer = 730

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Skipped when called from a finalizer or when no components exist.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
