Namespace Point
Partial Class setupform
    Inherits System.Windows.Forms.Form

End Class
End Namespace
