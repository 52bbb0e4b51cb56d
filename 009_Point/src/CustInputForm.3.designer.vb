Namespace Point
    Partial Class custInputForm
        Inherits System.Windows.Forms.Form

    End Class
End Namespace
