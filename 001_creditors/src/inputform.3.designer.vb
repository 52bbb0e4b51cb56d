Partial Class inputform
    Inherits System.Windows.Forms.Form

End Class
