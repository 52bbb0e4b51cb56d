Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            ' The default instance of pointForm is the form the application starts with.
            Me.MainForm = Global.Point.pointForm
        End Sub
    End Class
End Namespace
