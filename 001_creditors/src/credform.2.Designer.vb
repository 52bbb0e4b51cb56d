Partial Class credform
    Inherits System.Windows.Forms.Form

    Friend WithEvents listallbut As System.Windows.Forms.Button
    Friend WithEvents addbut As System.Windows.Forms.Button
    Friend WithEvents botpanel As System.Windows.Forms.Panel
    Friend WithEvents botdatepan As System.Windows.Forms.Label
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents amainpanel As System.Windows.Forms.Panel
    Friend WithEvents setupPanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents topbarPanel As System.Windows.Forms.Panel
    Friend WithEvents biznamelabel As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents menupanel As System.Windows.Forms.Panel
    Friend WithEvents abkbut As System.Windows.Forms.Button
    Friend WithEvents calcubut As System.Windows.Forms.Button
    Friend WithEvents lettbut As System.Windows.Forms.Button
    Friend WithEvents pointbut As System.Windows.Forms.Button
    Friend WithEvents ordbut As System.Windows.Forms.Button
    Friend WithEvents pricebut As System.Windows.Forms.Button
    Friend WithEvents invbut As System.Windows.Forms.Button
    Friend WithEvents phonebut As System.Windows.Forms.Button
    Friend WithEvents diraybut As System.Windows.Forms.Button
    Friend WithEvents mainExitbut As System.Windows.Forms.Button
    Friend WithEvents agepayBut As System.Windows.Forms.Button
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents BlueChk As System.Windows.Forms.CheckBox
    Friend WithEvents boxsChk As System.Windows.Forms.CheckBox
    Friend WithEvents LHeadChk As System.Windows.Forms.CheckBox
    Friend WithEvents alineleftbox As System.Windows.Forms.TextBox
    Friend WithEvents alinetopbox As System.Windows.Forms.TextBox
    Friend WithEvents noteBox2 As System.Windows.Forms.TextBox
    Friend WithEvents noteBox1 As System.Windows.Forms.TextBox
    Friend WithEvents LheadBut As System.Windows.Forms.Button
    Friend WithEvents SmallOpt As System.Windows.Forms.RadioButton
    Friend WithEvents longOpt As System.Windows.Forms.RadioButton
End Class
