''' <summary>
''' The price book's small dialogs: PrintPanel (K 1 print, 2 printer setup, 4 preview, 0 exit)
''' for listForm.printtype, and resetPanel (confirm leaves CNT 1, cancel sets CNT 0) before a
''' stock reset.
''' </summary>
Public Class utilform
    Public K As Integer

    Private Sub printBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBut.Click
        K = 1 : Me.Hide()
    End Sub

    Private Sub setupPrnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setupPrnBut.Click
        K = 2 : Me.Hide()
    End Sub

    Private Sub viewBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles viewBut.Click
        K = 4 : Me.Hide()
    End Sub

    Private Sub exitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitBut.Click
        K = 0 : Me.Hide()
    End Sub

    Private Sub resetOkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles resetOkBut.Click
        resetPanel.Visible = False : Me.Hide()
    End Sub

    Private Sub resetCancelBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles resetCancelBut.Click
        CNT = 0
        resetPanel.Visible = False : Me.Hide()
    End Sub

    ''' <summary>
    ''' Sets DialogResult when the modal form only hides itself: under Mono, ShowDialog ended by
    ''' Hide() leaves every other window disabled.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible And Me.Modal Then Me.DialogResult = DialogResult.OK
    End Sub
End Class
