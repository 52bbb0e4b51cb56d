Partial Class employInputForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents topLabel As System.Windows.Forms.Label
    Friend WithEvents botPanel As System.Windows.Forms.Panel
    Friend WithEvents topPanel As System.Windows.Forms.Panel
    Friend WithEvents C1Spell1 As C1.Win.C1Spell.C1Spell
    Friend WithEvents adjustPanel As System.Windows.Forms.Panel
    Friend WithEvents adjustmentList As System.Windows.Forms.ListView
    Friend WithEvents changAdjBut As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DescripBox As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents CreditorBox As System.Windows.Forms.TextBox
    Friend WithEvents TaxBeforeCk As System.Windows.Forms.CheckBox
    Friend WithEvents AmountCombo As System.Windows.Forms.ComboBox
    Friend WithEvents AmountBox As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PaymentCombo As System.Windows.Forms.ComboBox
    Friend WithEvents suppBut As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents AllowanceCk As System.Windows.Forms.RadioButton
    Friend WithEvents DeductionCk As System.Windows.Forms.RadioButton
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents CredPanel As System.Windows.Forms.Panel
    Friend WithEvents DelAdjBut As System.Windows.Forms.Button
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents PayRefBox As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents SpecialCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents adjustPanel2 As System.Windows.Forms.Panel
    Friend WithEvents catbut2 As System.Windows.Forms.Button
    Friend WithEvents BankCombo2 As System.Windows.Forms.ComboBox
    Friend WithEvents catAdjBox As System.Windows.Forms.TextBox

End Class
