' Sets up the form's designer-built controls when constructed and releases the designer's
' component container when disposed.
Imports C1.Win.C1Spell
Imports RareFind.DigitalDocumentCreation
Imports System.Drawing.Printing

Namespace Point
Partial Public Class listForm

    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

#End Region

    Private QutAjust As Integer = 0
    Private z As Color = New Color
    Private rf As Integer = 0
    Private wt As Integer = 1024
    Private Ht As Integer = 730

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, not during finalization, and the
        ' container is Nothing when the designer added none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
