Namespace Ledger
Partial Class inputform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each field is declared WithEvents, so any method with a Handles clause on it follows the
    ''' field: assigning a new control detaches that handler from the old instance and attaches it
    ''' to the new one.
    ''' </summary>
    Friend WithEvents TaxLabel As System.Windows.Forms.Label
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents lastlabel As System.Windows.Forms.Label
    Friend WithEvents depospanel As System.Windows.Forms.Panel
    Friend WithEvents mainpanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' recyesbut is a CheckBox, so its on or off value is read from its Checked state rather than
    ''' from a click event.
    ''' </summary>
    Friend WithEvents recyesbut As System.Windows.Forms.CheckBox
    Friend WithEvents banklist As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents bank2box As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents fundspanel As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' GroupBox1 is typed as a Label, so only Label members and events are reachable through it,
    ''' whatever its name says.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these buttons directly, not only the
    ''' form itself.
    ''' </summary>
    Friend WithEvents okbut As System.Windows.Forms.Button
    Friend WithEvents fundsbut As System.Windows.Forms.Button
    Friend WithEvents catbut As System.Windows.Forms.Button
    Friend WithEvents exitinbut As System.Windows.Forms.Button
    Friend WithEvents okfundsbut As System.Windows.Forms.Button
    Friend WithEvents exitfundsbut As System.Windows.Forms.Button
    Friend WithEvents topPanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As Panel
    Friend WithEvents texitbut As Button
    Friend WithEvents Tminbut As Button
    Friend WithEvents topLabel As Label
    Friend WithEvents botPanel As Panel
    Friend WithEvents helpBut As Button
    Friend WithEvents topdatePanel As Panel
    Friend WithEvents dateMdnbut As Button
    Friend WithEvents dateMupbut As Button
    Friend WithEvents datelabel As Label
    Friend WithEvents savenamebut As Button
    Friend WithEvents depnotelabel As Label
    ''' <summary>
    ''' reconDatebox is a DateTimePicker, so its Value is read as a DateTime, while recdateBox and
    ''' AccountBox are TextBox fields whose contents are plain strings.
    ''' </summary>
    Friend WithEvents reconDatebox As DateTimePicker
    Friend WithEvents AccountBox As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents recdateBox As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents listcustBut As Button
    Friend WithEvents reconpanel As Panel
    Friend WithEvents replaceActtBut As Button
    Friend WithEvents saveDesBut As Button
    Friend WithEvents cleardatebut As Button
    Friend WithEvents printBut As Button
    Friend WithEvents okdoneBut As Button
    ''' <summary>
    ''' Setting any of these fields to Nothing detaches its Handles-clause handlers, so events from
    ''' the old control stop reaching the form.
    ''' </summary>
    Friend WithEvents okfundretbut As Button
End Class
End Namespace
