Namespace WindowsApplication1
Partial Class catform
    Inherits System.Windows.Forms.Form

End Class
End Namespace
