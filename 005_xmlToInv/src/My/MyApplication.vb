Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' The application framework calls this at startup and opens whichever form is assigned to
        ''' MainForm.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.xmlToInv.mainform
        End Sub
    End Class
End Namespace
