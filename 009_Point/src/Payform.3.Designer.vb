Namespace Point
Partial Class Payform
    Inherits System.Windows.Forms.Form

End Class
End Namespace
