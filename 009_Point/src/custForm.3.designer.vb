Namespace Point
Partial Class custForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents findTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MobCk As System.Windows.Forms.CheckBox
    Friend WithEvents CodeCk As System.Windows.Forms.CheckBox
    Friend WithEvents SpareCk As System.Windows.Forms.CheckBox
    Friend WithEvents ContactCk As System.Windows.Forms.CheckBox
    Friend WithEvents PhCk As System.Windows.Forms.CheckBox
    Friend WithEvents PostCk As System.Windows.Forms.CheckBox
    Friend WithEvents cityCk As System.Windows.Forms.CheckBox
    Friend WithEvents AddCk As System.Windows.Forms.CheckBox
    Friend WithEvents NameCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents findLetBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents FirstCk As System.Windows.Forms.CheckBox
    Friend WithEvents findsavebut As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents EmailCk As System.Windows.Forms.CheckBox
    Friend WithEvents SubFindBut As System.Windows.Forms.Button
    Friend WithEvents BalCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Ratecol As System.Windows.Forms.ColumnHeader
    Friend WithEvents termCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents araynumCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents toplabel As System.Windows.Forms.Label
    Friend WithEvents ClearKey As System.Windows.Forms.Label
    Friend WithEvents RightKey As System.Windows.Forms.Label
    Friend WithEvents LeftKey As System.Windows.Forms.Label
    Friend WithEvents DelKey As System.Windows.Forms.Label
    Friend WithEvents enterKey As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Spacekey As System.Windows.Forms.Label
    Friend WithEvents key11 As System.Windows.Forms.Label
    Friend WithEvents key12 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents key13 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents key16 As System.Windows.Forms.Label
    Friend WithEvents key15 As System.Windows.Forms.Label
    Friend WithEvents key14 As System.Windows.Forms.Label
    Friend WithEvents key10 As System.Windows.Forms.Label
End Class
End Namespace
