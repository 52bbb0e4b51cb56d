Partial Class employInputForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents MidNamebox As System.Windows.Forms.TextBox
    Friend WithEvents banklabel As System.Windows.Forms.Label
    Friend WithEvents phbox As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Faxbox As System.Windows.Forms.TextBox
    Friend WithEvents Sickbox As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents HourRatebox1 As System.Windows.Forms.TextBox
    Friend WithEvents okbut As System.Windows.Forms.Button
    Friend WithEvents sexBox As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents childrenBox As System.Windows.Forms.TextBox
    Friend WithEvents mobBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailBox As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents holiBox As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents exitbut As System.Windows.Forms.Button
    Friend WithEvents Emailbut As System.Windows.Forms.Button
    Friend WithEvents memoBox As System.Windows.Forms.TextBox
    Friend WithEvents wageCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents weekTotBox As System.Windows.Forms.TextBox
    Friend WithEvents HoursStd1Box As System.Windows.Forms.TextBox
    Friend WithEvents HourOvT1Box As System.Windows.Forms.TextBox
    Friend WithEvents HourOvT2Box As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents holiDueBox As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents sickDueBox As System.Windows.Forms.TextBox
    Friend WithEvents pictureBut As System.Windows.Forms.Button
    Friend WithEvents PictureText As System.Windows.Forms.TextBox
    Friend WithEvents TaxfileBox As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents medcareCombo As System.Windows.Forms.ComboBox
End Class
