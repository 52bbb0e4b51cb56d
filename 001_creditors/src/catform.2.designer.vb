Partial Class catform
    Inherits System.Windows.Forms.Form

    Friend WithEvents listpanel As System.Windows.Forms.Panel
    Friend WithEvents changePanel As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents notelabel As System.Windows.Forms.Label
    Friend WithEvents listexpbut As System.Windows.Forms.Button
    Friend WithEvents listincbut As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents perbox As System.Windows.Forms.TextBox
    Friend WithEvents catnamebox As System.Windows.Forms.TextBox
    Friend WithEvents dot5 As System.Windows.Forms.RadioButton
    Friend WithEvents dot4 As System.Windows.Forms.RadioButton
    Friend WithEvents dot3 As System.Windows.Forms.RadioButton
    Friend WithEvents dot2 As System.Windows.Forms.RadioButton
    Friend WithEvents dot1 As System.Windows.Forms.RadioButton
    Friend WithEvents basck5 As System.Windows.Forms.CheckBox
    Friend WithEvents basck4 As System.Windows.Forms.CheckBox
    Friend WithEvents basck3 As System.Windows.Forms.CheckBox
    Friend WithEvents basck2 As System.Windows.Forms.CheckBox
    Friend WithEvents basck1 As System.Windows.Forms.CheckBox
    Friend WithEvents gstbox1 As System.Windows.Forms.TextBox
    Friend WithEvents gstbox4 As System.Windows.Forms.TextBox
    Friend WithEvents gstbox3 As System.Windows.Forms.TextBox
    Friend WithEvents gstbox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents catlist As System.Windows.Forms.ListView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pntcodebut As System.Windows.Forms.Button
    Friend WithEvents selectbut As System.Windows.Forms.Button
    Friend WithEvents changebut As System.Windows.Forms.Button
    Friend WithEvents allincbut As System.Windows.Forms.Button
    Friend WithEvents allexpbut As System.Windows.Forms.Button
    Friend WithEvents allbut As System.Windows.Forms.Button
    Friend WithEvents exitBut As System.Windows.Forms.Button
    Friend WithEvents chokprvbut As System.Windows.Forms.Button
End Class
