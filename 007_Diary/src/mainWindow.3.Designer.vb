Partial Class mainWindow
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents actLabel As System.Windows.Forms.Label
    Friend WithEvents MobLabel As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents AlarmLabel As System.Windows.Forms.Label
    Friend WithEvents alarmLab As System.Windows.Forms.Label
    Friend WithEvents undelBut As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents saveuserBut As System.Windows.Forms.Button
    Friend WithEvents todoLabel As System.Windows.Forms.Label
    Friend WithEvents TodoLab As System.Windows.Forms.Label
    Friend WithEvents DoByLabel As System.Windows.Forms.Label
    Friend WithEvents doBylab As System.Windows.Forms.Label
    Friend WithEvents addressCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents actBut As System.Windows.Forms.Button
    Friend WithEvents findLabel As System.Windows.Forms.Label
    Friend WithEvents abkbut As System.Windows.Forms.Button
    Friend WithEvents pointbut As System.Windows.Forms.Button
    Friend WithEvents ordbut As System.Windows.Forms.Button
    Friend WithEvents pricebut As System.Windows.Forms.Button
    Friend WithEvents invbut As System.Windows.Forms.Button
    Friend WithEvents credBut As System.Windows.Forms.Button
    Friend WithEvents phBut As System.Windows.Forms.Button
    Friend WithEvents refreshBut As System.Windows.Forms.Button
    Friend WithEvents MemoBut As System.Windows.Forms.Button
    Friend WithEvents openSBarBut As System.Windows.Forms.Button
    Friend WithEvents scrollPanel As System.Windows.Forms.Panel
    Friend WithEvents openBut As System.Windows.Forms.Button
    Friend WithEvents LeftBut As System.Windows.Forms.Button
    Friend WithEvents PDnBut As System.Windows.Forms.Button
    Friend WithEvents DnBut As System.Windows.Forms.Button
    Friend WithEvents RighBut As System.Windows.Forms.Button
    Friend WithEvents PUpBut As System.Windows.Forms.Button
    Friend WithEvents upBut As System.Windows.Forms.Button
    Friend WithEvents PBotBut As System.Windows.Forms.Button
    Friend WithEvents PTopBut As System.Windows.Forms.Button
    Friend WithEvents verLable As System.Windows.Forms.Label
End Class
