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
    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
