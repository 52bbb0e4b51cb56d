' Holds this form's size and path settings, and builds its designer controls on construction.
Imports Microsoft.Win32

Namespace Ledger
Partial Public Class bankinform
    ''' <summary>
    ''' Width is taken once, at construction, from the primary screen's working area minus 20, so a
    ''' 1920-pixel area gives 1900.
    ''' </summary>
    Dim wt As Integer = Screen.PrimaryScreen.WorkingArea.Size.Width - 20
    Dim Ht As Integer = 720
    Dim myDocumentsPath As String = " "
    Dim delimit As Integer = 44

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
