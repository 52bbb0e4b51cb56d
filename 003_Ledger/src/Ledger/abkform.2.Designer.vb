Namespace Ledger
    Partial Class abkform
        Inherits System.Windows.Forms.Form

        Friend WithEvents Label37 As System.Windows.Forms.Label
        Friend WithEvents yearendbut As System.Windows.Forms.Button
        Friend WithEvents onedayBut As System.Windows.Forms.Button
        Friend WithEvents mainExitbut As System.Windows.Forms.Button
        Friend WithEvents creditorsbut As System.Windows.Forms.Button
        Friend WithEvents calcubut As System.Windows.Forms.Button
        Friend WithEvents lettbut As System.Windows.Forms.Button
        Friend WithEvents wagesbut As System.Windows.Forms.Button
        Friend WithEvents pointbut As System.Windows.Forms.Button
        Friend WithEvents ordbut As System.Windows.Forms.Button
        Friend WithEvents pricebut As System.Windows.Forms.Button
        Friend WithEvents invbut As System.Windows.Forms.Button
        Friend WithEvents phonebut As System.Windows.Forms.Button
        Friend WithEvents diraybut As System.Windows.Forms.Button
        Friend WithEvents addbut As System.Windows.Forms.Button
        Friend WithEvents allbut As System.Windows.Forms.Button
        Friend WithEvents MONTHFINDBUT As System.Windows.Forms.Button
        Friend WithEvents expbut As System.Windows.Forms.Button
        Friend WithEvents catbut As System.Windows.Forms.Button
        Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
        Friend WithEvents incbut As System.Windows.Forms.Button
        Friend WithEvents savetaxbut As System.Windows.Forms.Button
        Friend WithEvents catchbut As System.Windows.Forms.Button
        Friend WithEvents savestartbut As System.Windows.Forms.Button
        Friend WithEvents chbankbut As System.Windows.Forms.Button
        Friend WithEvents bankallBut As System.Windows.Forms.Button
        Friend WithEvents bankfindbut As System.Windows.Forms.Button
        Friend WithEvents allrecbut As System.Windows.Forms.Button
        Friend WithEvents allunrecbut As System.Windows.Forms.Button
        Friend WithEvents expunrecbut As System.Windows.Forms.Button
        Friend WithEvents exprecbut As System.Windows.Forms.Button
        Friend WithEvents allexpbkbut As System.Windows.Forms.Button
        Friend WithEvents incunrecbut As System.Windows.Forms.Button
        Friend WithEvents increcbut As System.Windows.Forms.Button
        Friend WithEvents allincbkbut As System.Windows.Forms.Button
    End Class
End Namespace
