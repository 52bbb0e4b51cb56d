Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            ' Makes priceform the window that the application opens with and runs around.
            Me.MainForm = Global.pricebook.priceform
        End Sub
    End Class
End Namespace
