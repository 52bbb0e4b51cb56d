Namespace WindowsApplication1
Partial Class listForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents listPanel As System.Windows.Forms.Panel
    Friend WithEvents deposPanel As System.Windows.Forms.Panel
    Friend WithEvents depostotPanel As System.Windows.Forms.Panel
    Friend WithEvents Listall As System.Windows.Forms.ListView
    Friend WithEvents recnumCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents datecol As System.Windows.Forms.ColumnHeader
    Friend WithEvents catCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents NameCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents creCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents invcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents ChqCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents DepRmitCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents BkCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents AmtCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents PerCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents TaxCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents OrdCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents desCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents bknameCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents bkbranchCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents actnamCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents depostotlabel As System.Windows.Forms.Label
    Friend WithEvents othertotlabel As System.Windows.Forms.Label
    Friend WithEvents ChequetotLabel As System.Windows.Forms.Label
    Friend WithEvents cashtotLabel As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents OtherCK As System.Windows.Forms.CheckBox
    Friend WithEvents ChequeCK As System.Windows.Forms.CheckBox
    Friend WithEvents CashCK As System.Windows.Forms.CheckBox
    Friend WithEvents reconcileBut As System.Windows.Forms.Button
    Friend WithEvents graphbut As System.Windows.Forms.Button
    Friend WithEvents invbut As System.Windows.Forms.Button
    Friend WithEvents findBut As System.Windows.Forms.Button
    Friend WithEvents spreadbut As System.Windows.Forms.Button
    Friend WithEvents printBut As System.Windows.Forms.Button
    Friend WithEvents undeletebut As System.Windows.Forms.Button
    Friend WithEvents deletebut As System.Windows.Forms.Button
    Friend WithEvents movebut As System.Windows.Forms.Button
    Friend WithEvents changebut As System.Windows.Forms.Button
    Friend WithEvents addbut As System.Windows.Forms.Button
    Friend WithEvents exitbut As System.Windows.Forms.Button
    Friend WithEvents chokbut As System.Windows.Forms.Button
    Friend WithEvents exitchbut As System.Windows.Forms.Button
    Friend WithEvents PrtResetbut As System.Windows.Forms.Button
    Friend WithEvents invbut2 As System.Windows.Forms.Button
    Friend WithEvents olddeposbut As System.Windows.Forms.Button
    Friend WithEvents printslipBut As System.Windows.Forms.Button
End Class
End Namespace
