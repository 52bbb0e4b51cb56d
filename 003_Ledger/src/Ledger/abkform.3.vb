Namespace Ledger
Partial Public Class abkform
    Inherits System.Windows.Forms.Form

End Class
End Namespace
