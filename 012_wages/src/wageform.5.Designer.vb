Partial Class wageform
    Inherits System.Windows.Forms.Form

    Friend WithEvents PayWageCk As System.Windows.Forms.CheckBox
    Friend WithEvents PayAjtCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents ButNat1005 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents alltablebut As System.Windows.Forms.Button
    Friend WithEvents Label55 As Label
    Friend WithEvents allowtablebut As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents PortalBUT As Button
    Friend WithEvents EmailBox As TextBox
    Friend WithEvents EmLabel As Label
    Friend WithEvents nat4466but As Button
    Friend WithEvents WorkingHolBut As Button
    Friend WithEvents Tax4box3 As TextBox
    Friend WithEvents Label56 As Label
    Friend WithEvents Label57 As Label
End Class
