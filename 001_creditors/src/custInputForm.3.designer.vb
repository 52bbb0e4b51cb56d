Partial Class custInputForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents LinkBox As System.Windows.Forms.TextBox
    Friend WithEvents mailOpt2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PcodeBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cityBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents AddressBox2 As System.Windows.Forms.TextBox
    Friend WithEvents mailOpt1 As System.Windows.Forms.RadioButton
    Friend WithEvents swapBut As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents mobBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailBox As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents MDBox As System.Windows.Forms.TextBox
    Friend WithEvents RateBox As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents CodeBox As System.Windows.Forms.TextBox
    Friend WithEvents SpareLabel As System.Windows.Forms.Label
    Friend WithEvents SpareBox As System.Windows.Forms.TextBox
    Friend WithEvents PointBALBox As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ServDaysBox As System.Windows.Forms.TextBox
    Friend WithEvents Emailbut As System.Windows.Forms.Button
    Friend WithEvents memoBox As System.Windows.Forms.TextBox
    Friend WithEvents nowbut As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Codelabel As System.Windows.Forms.Label
    Friend WithEvents MemoCk As System.Windows.Forms.CheckBox
    Friend WithEvents ResizeNoteBut As System.Windows.Forms.Button
    Friend WithEvents docCk As System.Windows.Forms.CheckBox
    Friend WithEvents payActCk As System.Windows.Forms.CheckBox
    Friend WithEvents C1Spell1 As C1.Win.C1Spell.C1Spell
    Friend WithEvents spellnoteBut As System.Windows.Forms.Button
    Friend WithEvents bsbnameBox As System.Windows.Forms.TextBox
    Friend WithEvents bsbNoBox As System.Windows.Forms.TextBox
End Class
