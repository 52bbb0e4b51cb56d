<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class barcodeForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents bcodeBox As EaseSoftBarcode.EaseWinControl
    Friend WithEvents ComboBox_Symbology As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LeftpageBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pagealineBox As System.Windows.Forms.TextBox
    Friend WithEvents NumColumnsBox As System.Windows.Forms.TextBox
    Friend WithEvents BarWidthBox As System.Windows.Forms.TextBox
    Friend WithEvents VgapBox As System.Windows.Forms.TextBox
    Friend WithEvents amountBox As System.Windows.Forms.TextBox
    Friend WithEvents StartRowBox As System.Windows.Forms.TextBox
    Friend WithEvents newexitbut As System.Windows.Forms.Button
    Friend WithEvents AddToPrintBut As System.Windows.Forms.Button
    Friend WithEvents PrintBut As System.Windows.Forms.Button
    Friend WithEvents BusNameLabel As System.Windows.Forms.Label
    Friend WithEvents PriceLabel As System.Windows.Forms.Label
    Friend WithEvents DescripionLabel As System.Windows.Forms.Label
    Friend WithEvents PagePanel As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents stickerPanel As System.Windows.Forms.Panel
    Friend WithEvents PriceCk As System.Windows.Forms.CheckBox
    Friend WithEvents DescripCk As System.Windows.Forms.CheckBox
    Friend WithEvents bNameCk As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents WidthBox As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents SaveBut As System.Windows.Forms.Button
    Friend WithEvents barHeightBox As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents BNameUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents PriceUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents DescriptionUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents bNameCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents PriceCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents DescriptionCombo As System.Windows.Forms.ComboBox
    Friend WithEvents barcodeUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents priceRightJustCk As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents topPanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents addchecksumCk As System.Windows.Forms.CheckBox
    Friend WithEvents loadlastsaveBut As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents seqPartNumBox As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents SeqDescripBox As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents SeqPriceBox As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents seqcountbox As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents addseqBut As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents clearBut As System.Windows.Forms.Button
    Friend WithEvents showboxCk As System.Windows.Forms.CheckBox
    Friend WithEvents leftMarginBox As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents RightMarginBox As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents pendingLabel As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents pagelenBox As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents extaxCk As System.Windows.Forms.CheckBox
    Friend WithEvents noteLabel As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents noteBox As System.Windows.Forms.TextBox
    Friend WithEvents NoteUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents noteFontcombo As System.Windows.Forms.ComboBox
    Friend WithEvents bnoteCk As System.Windows.Forms.CheckBox
    Friend WithEvents binCk As System.Windows.Forms.CheckBox
    Friend WithEvents lcfBox As System.Windows.Forms.TextBox
    Friend WithEvents catlogCk As System.Windows.Forms.CheckBox

End Class
