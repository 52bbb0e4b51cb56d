Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            ' The application starts with alarmForm's default instance as its main form.
            Me.MainForm = Global.Alarm.alarmForm
        End Sub
    End Class
End Namespace
