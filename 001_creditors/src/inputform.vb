Partial Public Class inputform
    Dim crdch As Integer
    Dim fullfile As String = " "                            'payrun file storage
    Dim header, newrec, records, trailer As String
    Dim oldAmount As Decimal
    Dim invioceOldTop As Integer

    ''' <summary>
    ''' InitializeComponent builds the designer controls, so call it before using them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
