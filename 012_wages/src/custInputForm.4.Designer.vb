Partial Class custInputForm
    Inherits System.Windows.Forms.Form

End Class
