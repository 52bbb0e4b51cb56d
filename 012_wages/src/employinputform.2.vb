Imports System.Drawing.Text
Imports C1.Win.C1Spell
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Tab

Partial Public Class employInputForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ' combo box old index
    Private salyOldIndex As Int32 = -1
    ''' <summary>
    ''' -1 matches a combo box's no-selection index, so both start with no earlier choice.
    ''' </summary>
    Private taxtypOldIndex As Integer = -1

    Private sk As Int32 = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Release components only on an explicit Dispose, not from the finalizer; components is
        ' Nothing when the designer added none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
