Namespace Ledger
Partial Class abkform
    Inherits System.Windows.Forms.Form

    Friend WithEvents startbalbut As System.Windows.Forms.Button
    Friend WithEvents lockbut As System.Windows.Forms.Button
    Friend WithEvents depbut As System.Windows.Forms.Button
    Friend WithEvents totalsbut As System.Windows.Forms.Button
    Friend WithEvents Picturebank As System.Windows.Forms.PictureBox
    Friend WithEvents spreadbut As System.Windows.Forms.Button
    Friend WithEvents BalanceBut As System.Windows.Forms.Button
    Friend WithEvents credlistBut As System.Windows.Forms.Button
    Friend WithEvents Deblistbut As System.Windows.Forms.Button
    Friend WithEvents cashflowbut As System.Windows.Forms.Button
    Friend WithEvents ProfLossbut As System.Windows.Forms.Button
    Friend WithEvents categorybut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents topbarPanel As System.Windows.Forms.Panel
    Friend WithEvents biznamelabel As System.Windows.Forms.Label
    Friend WithEvents setupbut As System.Windows.Forms.Button
    Friend WithEvents bankbut As System.Windows.Forms.Button
    Friend WithEvents reportsbut As System.Windows.Forms.Button
    Friend WithEvents mainbut As System.Windows.Forms.Button
    Friend WithEvents yearlistbut As System.Windows.Forms.RadioButton
    Friend WithEvents Monthlistbut As System.Windows.Forms.RadioButton
    Friend WithEvents dateyupbut As System.Windows.Forms.Button
    Friend WithEvents dateMdnbut As System.Windows.Forms.Button
    Friend WithEvents dateMupbut As System.Windows.Forms.Button
    Friend WithEvents dateydnbut As System.Windows.Forms.Button
    Friend WithEvents yearlistbut1 As System.Windows.Forms.RadioButton
    Friend WithEvents monlistbut1 As System.Windows.Forms.RadioButton
    Friend WithEvents upyearbut As System.Windows.Forms.Button
    Friend WithEvents dnyearbut As System.Windows.Forms.Button
    Friend WithEvents botpanel As System.Windows.Forms.Panel
    Friend WithEvents botdatepan As System.Windows.Forms.Label
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents basGSTBut As System.Windows.Forms.Button
    Friend WithEvents accCk As System.Windows.Forms.CheckBox
    Friend WithEvents baspanel As System.Windows.Forms.Panel
    Friend WithEvents F1Box As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents T2Box As System.Windows.Forms.TextBox
    Friend WithEvents t7Box As System.Windows.Forms.TextBox

End Class
End Namespace
