Partial Class listForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents agentdaybox As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents agentPanel As System.Windows.Forms.Panel
    Friend WithEvents lastPayBut As System.Windows.Forms.Button
    Friend WithEvents STPbutPanel As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents updateSTPBut As System.Windows.Forms.Button
    Friend WithEvents STPprintCk As System.Windows.Forms.CheckBox
    Friend WithEvents wpnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents uploadBut As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents clientidBox As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents fileRepCK As System.Windows.Forms.CheckBox
    Friend WithEvents emailBox As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents SuperPanel As System.Windows.Forms.Panel
    Friend WithEvents emailBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents clientidBox2 As System.Windows.Forms.TextBox
    Friend WithEvents wpnBox2 As System.Windows.Forms.TextBox
    Friend WithEvents superExitBut As System.Windows.Forms.Button
    Friend WithEvents CheckCK As System.Windows.Forms.CheckBox
    Friend WithEvents YYbox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents MMbox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents DDbox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents SuperRunCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents BizPhBox2 As System.Windows.Forms.TextBox
    Friend WithEvents contactBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents pcodeBox2 As System.Windows.Forms.TextBox
    Friend WithEvents stateBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CityBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents AddBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents BranchBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ABNBox2 As System.Windows.Forms.TextBox
    Friend WithEvents companybox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label

End Class
