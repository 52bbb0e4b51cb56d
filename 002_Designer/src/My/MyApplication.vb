Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            ' The Letterhead form is the window the application starts with.
            Me.MainForm = Global.Designer.Letterhead
        End Sub
    End Class
End Namespace
