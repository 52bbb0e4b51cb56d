' Builds the form's controls when constructed and, on disposal, releases the designer component
' container before the base form's own cleanup.
Namespace Ledger
Partial Public Class inputform
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim printrec As Integer = 0
    Dim recDone As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal, not from a finalizer, and only if
        ' it exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
