Partial Class credform
    Inherits System.Windows.Forms.Form

    Friend WithEvents paylistBut As System.Windows.Forms.Button
    Friend WithEvents listBut As System.Windows.Forms.Button
    Friend WithEvents Optdue As System.Windows.Forms.RadioButton
    Friend WithEvents OptDueOverdue As System.Windows.Forms.RadioButton
    Friend WithEvents OptOverdue As System.Windows.Forms.RadioButton
    Friend WithEvents optAll As System.Windows.Forms.RadioButton
    Friend WithEvents findLabel As System.Windows.Forms.Label
    Friend WithEvents C1Spell1 As C1.Win.C1Spell.C1Spell
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents wagesbut As System.Windows.Forms.Button
    Friend WithEvents ABAfileBut As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents optwages As System.Windows.Forms.RadioButton
    Friend WithEvents optdeduct As System.Windows.Forms.RadioButton
    Friend WithEvents optSuper As System.Windows.Forms.RadioButton
    Friend WithEvents RefreshBut As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintdisCk As System.Windows.Forms.CheckBox
    Friend WithEvents menuBut As System.Windows.Forms.Button
    Friend WithEvents memoBut As System.Windows.Forms.Button
    Friend WithEvents PayTotWageCk As System.Windows.Forms.CheckBox
    Friend WithEvents spreadPrBut As System.Windows.Forms.Button
    Friend WithEvents scrollPanel As System.Windows.Forms.Panel
    Friend WithEvents PDnBut As System.Windows.Forms.Button
    Friend WithEvents DnBut As System.Windows.Forms.Button
    Friend WithEvents PUpBut As System.Windows.Forms.Button
    Friend WithEvents upBut As System.Windows.Forms.Button
    Friend WithEvents PBotBut As System.Windows.Forms.Button
    Friend WithEvents PTopBut As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents contractorsetupPanel As System.Windows.Forms.Panel
    Friend WithEvents phBox As System.Windows.Forms.TextBox
    Friend WithEvents contactBox As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents pcodeBox As System.Windows.Forms.TextBox
    Friend WithEvents stateBox As System.Windows.Forms.TextBox
    Friend WithEvents CityBox As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents AddBox As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents BranchBox As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents ABNBox As System.Windows.Forms.TextBox
End Class
