Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' Opens the default instance of custForm as the startup form.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Phone.custForm
        End Sub
    End Class
End Namespace
