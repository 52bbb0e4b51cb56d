Partial Class Importform
    Inherits System.Windows.Forms.Form

    Friend WithEvents botPanel As System.Windows.Forms.Panel
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents topPanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents topLabel As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mainPanel As System.Windows.Forms.Panel
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents AgeDfBox As System.Windows.Forms.TextBox
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents AgeRecBox As System.Windows.Forms.TextBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Add2Opt As System.Windows.Forms.RadioButton
    Friend WithEvents Add1Opt As System.Windows.Forms.RadioButton
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Post2Ck As System.Windows.Forms.CheckBox
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents City2RecBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Post1Ck As System.Windows.Forms.CheckBox
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents City1RecBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents KeepPointsDfBox As System.Windows.Forms.TextBox
    Friend WithEvents memoDfBox As System.Windows.Forms.TextBox
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents ServiceDfBox As System.Windows.Forms.TextBox
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents SpareDfBox As System.Windows.Forms.TextBox
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents codeDfBox As System.Windows.Forms.TextBox
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents TermDfBox As System.Windows.Forms.TextBox
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Add1RecBox As System.Windows.Forms.TextBox
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents City2RecBox As System.Windows.Forms.TextBox
    Friend WithEvents ServiceRecBox As System.Windows.Forms.TextBox
    Friend WithEvents KeepPointsRecBox As System.Windows.Forms.TextBox
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents memoRecBox As System.Windows.Forms.TextBox
    Friend WithEvents FaxRecBox As System.Windows.Forms.TextBox
    Friend WithEvents NoteRecBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents AbnRecbox As System.Windows.Forms.TextBox

End Class
