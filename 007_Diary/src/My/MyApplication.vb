Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' The form that Global.Diary.mainWindow returns becomes the application's main form.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Diary.mainWindow
        End Sub
    End Class
End Namespace
