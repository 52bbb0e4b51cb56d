Partial Class Letterhead
    Inherits System.Windows.Forms.Form

    Friend WithEvents DisplayPanel As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents NameFontBut As System.Windows.Forms.Button
    Friend WithEvents NameBox As System.Windows.Forms.TextBox
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents Spare1FontBut As System.Windows.Forms.Button
    Friend WithEvents Spare1Box As System.Windows.Forms.TextBox
    Friend WithEvents Spare1Label As System.Windows.Forms.Label
    Friend WithEvents EmailFontBut As System.Windows.Forms.Button
    Friend WithEvents EmailBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailLabel As System.Windows.Forms.Label
    Friend WithEvents ABNFontBut As System.Windows.Forms.Button
    Friend WithEvents ABNBox As System.Windows.Forms.TextBox
    Friend WithEvents ABNLabel As System.Windows.Forms.Label
    Friend WithEvents PhoneFontBut As System.Windows.Forms.Button
    Friend WithEvents PhoneBox As System.Windows.Forms.TextBox
    Friend WithEvents PhoneLabel As System.Windows.Forms.Label
    Friend WithEvents AddressFontBut As System.Windows.Forms.Button
    Friend WithEvents AddressBox As System.Windows.Forms.TextBox
    Friend WithEvents AddressLabel As System.Windows.Forms.Label
    Friend WithEvents CityFontBut As System.Windows.Forms.Button
    Friend WithEvents CityBox As System.Windows.Forms.TextBox
    Friend WithEvents CityLabel As System.Windows.Forms.Label
    Friend WithEvents Spare2FontBut As System.Windows.Forms.Button
    Friend WithEvents Spare2Box As System.Windows.Forms.TextBox
    Friend WithEvents Spare2Label As System.Windows.Forms.Label
    Friend WithEvents lblHeaderTitle As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Pay1ImageBut As System.Windows.Forms.Button
    Friend WithEvents Pay1Check As System.Windows.Forms.CheckBox
End Class
