Partial Class Letterhead
    Inherits System.Windows.Forms.Form

    Friend WithEvents ABNDisplayLabel As System.Windows.Forms.Label
    Friend WithEvents PhoneDisplayLabel As System.Windows.Forms.Label
    Friend WithEvents CityDisplayLabel As System.Windows.Forms.Label
    Friend WithEvents LogoBackPanel As System.Windows.Forms.Panel
    Friend WithEvents TaxInvoiceDisplayLabel As System.Windows.Forms.Label
    Friend WithEvents UnderlineLabel As System.Windows.Forms.Label
    Friend WithEvents LogoImagePanel As System.Windows.Forms.Panel
    Friend WithEvents logoResizeLabel As System.Windows.Forms.Label
    Friend WithEvents Pay4PicBox As System.Windows.Forms.PictureBox
    Friend WithEvents Pay3PicBox As System.Windows.Forms.PictureBox
    Friend WithEvents Pay2PicBox As System.Windows.Forms.PictureBox
    Friend WithEvents Pay1PicBox As System.Windows.Forms.PictureBox
    Friend WithEvents LogoPicThumb As System.Windows.Forms.PictureBox
    Friend WithEvents SaveBut As System.Windows.Forms.Button
    Friend WithEvents ExitBut As System.Windows.Forms.Button
    Friend WithEvents PinNumbersBut As System.Windows.Forms.Button
    Friend WithEvents copyBut As System.Windows.Forms.Button
    Friend WithEvents PrintBut As System.Windows.Forms.Button
    Friend WithEvents topbarPanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents biznamelabel As System.Windows.Forms.Label
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents RareGraphicsExport As RareFind.DigitalDocumentCreation.Graphics
    Friend WithEvents Pay1Box3 As System.Windows.Forms.TextBox
    Friend WithEvents Pay1Box2 As System.Windows.Forms.TextBox
    Friend WithEvents Pay4Box3 As System.Windows.Forms.TextBox
    Friend WithEvents Pay4Box2 As System.Windows.Forms.TextBox
    Friend WithEvents Pay4Box1 As System.Windows.Forms.TextBox
    Friend WithEvents Pay3Box3 As System.Windows.Forms.TextBox
    Friend WithEvents Pay3Box2 As System.Windows.Forms.TextBox
End Class
