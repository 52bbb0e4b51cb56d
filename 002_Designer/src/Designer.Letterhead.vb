Partial Public Class Letterhead
    Inherits System.Windows.Forms.Form

End Class
