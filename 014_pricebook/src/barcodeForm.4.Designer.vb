Partial Class barcodeForm
    Inherits System.Windows.Forms.Form

End Class
