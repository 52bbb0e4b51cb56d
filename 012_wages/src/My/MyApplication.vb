Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            ' wageform is the start-up form, through the default form instance of the My
            ' application framework.
            Me.MainForm = Global.wages.wageform
        End Sub
    End Class
End Namespace
