''' <summary>
''' Lists the e-mail batches that failed in a bulk send (custForm.EmailSelectedCust).
''' </summary>
Public Class DialogemailErr

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

End Class
