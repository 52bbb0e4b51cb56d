Namespace xmlToInv
Partial Class mainform
    Inherits System.Windows.Forms.Form

    Friend WithEvents biznamelabel As Label
    Friend WithEvents makeBut As Button
    Friend WithEvents loadnote As Label
    Friend WithEvents selectBut As Button
    Friend WithEvents DelBut As Button
    Friend WithEvents PrintBut As Button
    Friend WithEvents viewBut As Button
    Friend WithEvents PrintDoc1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents prefixBox As TextBox
    Friend WithEvents OptCk3 As RadioButton
    Friend WithEvents OptCk2 As RadioButton
    Friend WithEvents OptCk1 As RadioButton
    Friend WithEvents KillCk As CheckBox
    Friend WithEvents pntCk As CheckBox
    Friend WithEvents refreshBut As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents stockfileBox As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label4 As Label
    Friend WithEvents C1BarCode1 As C1.Win.C1BarCode.C1BarCode
    Friend WithEvents devdockCh As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents refreshBut2 As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents explorerBut1 As Button
    Friend WithEvents explorerBut2 As Button
    Friend WithEvents invloadbut As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents refreshLabel1 As Label
    Friend WithEvents refreshLabel2 As Label
    Friend WithEvents fileListBox1 As ListBox
    Friend WithEvents fileListBx2 As ListBox
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents BrowseBut1 As Button
End Class
End Namespace
