' Partial form class whose constructor builds the designer-generated controls and whose Dispose
' releases the designer's component container before the base form disposes itself.
Imports RareFind.DigitalDocumentCreation

Namespace Ledger
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim z As System.Drawing.Color = New System.Drawing.Color
    ''' <summary>
    ''' Leaves 20 pixels of the primary screen's working area unused; a 1920-pixel-wide working area
    ''' gives 1900.
    ''' </summary>
    Dim wt As Integer = Screen.PrimaryScreen.WorkingArea.Size.Width - 20
    Dim Ht As Integer = 720

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal and only when the container exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
