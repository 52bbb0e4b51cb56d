Partial Class employInputForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TaxFreeCk As System.Windows.Forms.CheckBox
    Friend WithEvents NotAusResCk As System.Windows.Forms.CheckBox
    Friend WithEvents levLoadBox As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents wageCatBox As System.Windows.Forms.TextBox
    Friend WithEvents BankCombo As System.Windows.Forms.ComboBox
    Friend WithEvents listCatBut As System.Windows.Forms.Button
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents TaxScaleBox As System.Windows.Forms.TextBox
    Friend WithEvents taxScBut As System.Windows.Forms.Button
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents payTypeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lslBox As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents lsldueBox As System.Windows.Forms.TextBox
    Friend WithEvents ageLabel As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents PaidToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents HPDayBox As System.Windows.Forms.TextBox
    Friend WithEvents mainpanel As System.Windows.Forms.Panel
    Friend WithEvents SuperCk As System.Windows.Forms.CheckBox
    Friend WithEvents CheckAmountCK As System.Windows.Forms.CheckBox
    Friend WithEvents StopDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents StopAdjCK As System.Windows.Forms.CheckBox
    Friend WithEvents creditorPanel As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents empTimeLabel As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents wageCredBut As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents superPanel As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents superlistCatBut As System.Windows.Forms.Button
    Friend WithEvents SuperBankcombo As System.Windows.Forms.ComboBox
    Friend WithEvents superCredBut As System.Windows.Forms.Button
    Friend WithEvents superCatBox As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents SuperBankRefBox As System.Windows.Forms.TextBox
End Class
