''' <summary>
''' The menu's toolbar view: a small top-most bar with the company list, the main programs,
''' Documents, Backup and a button back to the full menu (Form1).
''' </summary>
Public Class Form2

    Private Sub Companycombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Companycombo.SelectedIndexChanged
        If skiptag = 0 Then Form1.BuzCombo.SelectedIndex = Companycombo.SelectedIndex
    End Sub

    Private Sub LedgerBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LedgerBut.Click
        loadprogram("Ledger.exe", 0, 0, 0)
    End Sub

    Private Sub CredBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CredBut.Click
        loadprogram("creditors.exe", 0, 0, 0)
    End Sub

    Private Sub DiaryBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DiaryBut.Click
        loadprogram("diary.exe", 0, 0, 0)
    End Sub

    Private Sub PhoneBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PhoneBut.Click
        loadprogram("phone.exe", 0, 0, 0)
    End Sub

    Private Sub StockBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StockBut.Click
        loadprogram("Stock.exe", 0, 0, 0)
    End Sub

    Private Sub PointBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PointBut.Click
        loadprogram("point.exe", 0, 0, 0)
    End Sub

    Private Sub DocBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DocBut.Click
        docmanform.returnform = 0
        docmanform.Show()
    End Sub

    Private Sub BackBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BackBut.Click
        ' As Form1's Backup button; its PerformClick does nothing while Form1 is hidden.
        If backstart = 0 Then Form1.mainTimer.Stop()
        BackForm.Show()
    End Sub

    Private Sub MenuBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuBut.Click
        Form1.Show()
        Form1.Activate()
        Me.Hide()
    End Sub
End Class
