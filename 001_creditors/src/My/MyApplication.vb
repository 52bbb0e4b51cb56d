Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            ' The program starts with credform as its main window.
            Me.MainForm = Global.creditors.credform
        End Sub
    End Class
End Namespace
