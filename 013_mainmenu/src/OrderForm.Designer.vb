<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class orderForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents snbox As System.Windows.Forms.Label
    Friend WithEvents HelpBox As System.Windows.Forms.Label
    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents verLabel As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents HelpBut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents nameBox As System.Windows.Forms.TextBox
    Friend WithEvents AddressBox As System.Windows.Forms.TextBox
    Friend WithEvents CityBox As System.Windows.Forms.TextBox
    Friend WithEvents PhoneBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailBox As System.Windows.Forms.TextBox
    Friend WithEvents purchasePanel As System.Windows.Forms.Panel
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Price17 As System.Windows.Forms.Label
    Friend WithEvents Qty17 As System.Windows.Forms.TextBox
    Friend WithEvents product17 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Price16 As System.Windows.Forms.Label
    Friend WithEvents Qty16 As System.Windows.Forms.TextBox
    Friend WithEvents product16 As System.Windows.Forms.Label
    Friend WithEvents Price15 As System.Windows.Forms.Label
    Friend WithEvents Qty15 As System.Windows.Forms.TextBox
    Friend WithEvents product15 As System.Windows.Forms.Label
    Friend WithEvents Price14 As System.Windows.Forms.Label
    Friend WithEvents Qty14 As System.Windows.Forms.TextBox
    Friend WithEvents product14 As System.Windows.Forms.Label
    Friend WithEvents Price13 As System.Windows.Forms.Label
    Friend WithEvents Qty13 As System.Windows.Forms.TextBox
    Friend WithEvents product13 As System.Windows.Forms.Label
    Friend WithEvents Price4 As System.Windows.Forms.Label
    Friend WithEvents Qty4 As System.Windows.Forms.TextBox
    Friend WithEvents product4 As System.Windows.Forms.Label
    Friend WithEvents Price6 As System.Windows.Forms.Label
    Friend WithEvents Qty6 As System.Windows.Forms.TextBox
    Friend WithEvents product6 As System.Windows.Forms.Label
    Friend WithEvents Price5 As System.Windows.Forms.Label
    Friend WithEvents Qty5 As System.Windows.Forms.TextBox
    Friend WithEvents product5 As System.Windows.Forms.Label
    Friend WithEvents Price12 As System.Windows.Forms.Label
    Friend WithEvents Qty12 As System.Windows.Forms.TextBox
    Friend WithEvents product12 As System.Windows.Forms.Label
    Friend WithEvents Price11 As System.Windows.Forms.Label
    Friend WithEvents Qty11 As System.Windows.Forms.TextBox
    Friend WithEvents product11 As System.Windows.Forms.Label
    Friend WithEvents Price10 As System.Windows.Forms.Label
    Friend WithEvents Qty10 As System.Windows.Forms.TextBox
    Friend WithEvents product10 As System.Windows.Forms.Label
    Friend WithEvents Price9 As System.Windows.Forms.Label
    Friend WithEvents Qty9 As System.Windows.Forms.TextBox
    Friend WithEvents product9 As System.Windows.Forms.Label
    Friend WithEvents Price8 As System.Windows.Forms.Label
    Friend WithEvents Qty8 As System.Windows.Forms.TextBox
    Friend WithEvents product8 As System.Windows.Forms.Label
    Friend WithEvents Price7 As System.Windows.Forms.Label
    Friend WithEvents Qty7 As System.Windows.Forms.TextBox
    Friend WithEvents product7 As System.Windows.Forms.Label
    Friend WithEvents Price3 As System.Windows.Forms.Label
    Friend WithEvents Qty3 As System.Windows.Forms.TextBox
    Friend WithEvents product3 As System.Windows.Forms.Label
    Friend WithEvents Price2 As System.Windows.Forms.Label
    Friend WithEvents Qty2 As System.Windows.Forms.TextBox
    Friend WithEvents product2 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Price1 As System.Windows.Forms.Label
    Friend WithEvents Qty1 As System.Windows.Forms.TextBox
    Friend WithEvents product1 As System.Windows.Forms.Label
    Friend WithEvents Totalbox As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Price19 As System.Windows.Forms.Label
    Friend WithEvents Qty19 As System.Windows.Forms.TextBox
    Friend WithEvents product19 As System.Windows.Forms.Label
    Friend WithEvents Price18 As System.Windows.Forms.Label
    Friend WithEvents Qty18 As System.Windows.Forms.TextBox
    Friend WithEvents product18 As System.Windows.Forms.Label
    Friend WithEvents ccBut As System.Windows.Forms.Button
    Friend WithEvents ddbut As System.Windows.Forms.Button
    Friend WithEvents OtherQut As System.Windows.Forms.TextBox
    Friend WithEvents OtherPrice As System.Windows.Forms.TextBox
    Friend WithEvents OtherDes As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PayPanel As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ccBox4 As System.Windows.Forms.TextBox
    Friend WithEvents ccBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ccBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ccBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents yearBox As System.Windows.Forms.TextBox
    Friend WithEvents monBox As System.Windows.Forms.TextBox
    Friend WithEvents DDPanel As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents receiptbox As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents printbut As System.Windows.Forms.Button
    Friend WithEvents PrtEmlbut As System.Windows.Forms.Button
    Friend WithEvents abortBut As System.Windows.Forms.Button
    Friend WithEvents emlBut As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents dateBox As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents contactbox As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
End Class
