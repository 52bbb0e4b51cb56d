Namespace Ledger
''' <summary>
''' Account picker opened by inputform.listcustBut: customers (Anamedata.bw3) for an income
''' category (above 100), else suppliers (Snamedata.bw3). Entry 1 is the holding account.
''' Select sets custnum and custrec0 to the chosen account; Exit sets custnum to 0.
''' </summary>
Public Class CustSuppform
    Inherits System.Windows.Forms.Form

    Friend WithEvents custlist As System.Windows.Forms.ListView
    Friend WithEvents selectbut As System.Windows.Forms.Button
    Friend WithEvents exitbut As System.Windows.Forms.Button
    ''' <summary>
    ''' Points at the customer or supplier array loaded when the form was last shown.
    ''' selectbut_Click reads the chosen record from it, so the form must have been shown first.
    ''' </summary>
    Dim accts() As cust
    ''' <summary>
    ''' Upper bound of the listing loop. It is passed to the load call along with the file name.
    ''' </summary>
    Dim acctENDI As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.custlist = New System.Windows.Forms.ListView
        Me.selectbut = New System.Windows.Forms.Button
        Me.exitbut = New System.Windows.Forms.Button
        Me.custlist.Location = New System.Drawing.Point(8, 8)
        Me.custlist.Size = New System.Drawing.Size(420, 380)
        Me.custlist.View = System.Windows.Forms.View.Details
        Me.custlist.FullRowSelect = True
        Me.custlist.HideSelection = False
        Me.custlist.MultiSelect = False
        Me.custlist.Columns.Add("Account", 70)
        Me.custlist.Columns.Add("Name", 330)
        Me.selectbut.Location = New System.Drawing.Point(8, 396)
        Me.selectbut.Size = New System.Drawing.Size(200, 34)
        Me.selectbut.Text = "&Select"
        Me.exitbut.Location = New System.Drawing.Point(228, 396)
        Me.exitbut.Size = New System.Drawing.Size(200, 34)
        Me.exitbut.Text = "E&xit"
        Me.ClientSize = New System.Drawing.Size(436, 438)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.custlist, Me.selectbut, Me.exitbut})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.CancelButton = Me.exitbut
        Me.Name = "CustSuppform"
    End Sub

    Private Sub CustSuppform_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Hiding the form also raises this event and is skipped here. Each showing reloads the
        ' list, so it follows the category current at that moment.
        If Not Visible Then Exit Sub
        If Val(inputform.catnumlabel.Text) > 100 Then
            Text = "Customers"
            Loadcust("Anamedata.bw3", acctENDI, custln)
            accts = custAray0
        Else
            Text = "Suppliers"
            Loadsupp("Snamedata.bw3", acctENDI, custln)
            accts = SuppAray0
        End If
        custlist.Items.Clear()
        For I = 1 To acctENDI
            ' Account 1 is listed even when its name is blank, while other blank slots are left
            ' out. List positions can therefore differ from account numbers, which is why Tag
            ' carries the number.
            If I = 1 Or Trim(accts(I).name0) <> "" Then
                Dim item = custlist.Items.Add(Format(I, "00000"))
                item.SubItems.Add(Trim(accts(I).name0))
                item.Tag = I
                ' The account already in custnum starts out selected. For example, custnum 7
                ' selects "00007" if that account is listed.
                If I = custnum Then item.Selected = True : item.Focused = True : item.EnsureVisible()
            End If
        Next
        ' When custnum is not listed (for example 0 after Exit), the first row is selected
        ' instead.
        If custlist.SelectedItems.Count = 0 And custlist.Items.Count > 0 Then custlist.Items(0).Selected = True
        custlist.Focus()
    End Sub

    Private Sub selectbut_Click(sender As Object, e As EventArgs) Handles selectbut.Click, custlist.DoubleClick
        If custlist.SelectedItems.Count = 0 Then Beep() : Exit Sub
        custnum = CInt(custlist.SelectedItems(0).Tag)
        custrec0 = accts(custnum)
        Hide()
    End Sub

    Private Sub exitbut_Click(sender As Object, e As EventArgs) Handles exitbut.Click
        custnum = 0
        Hide()
    End Sub

    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
End Namespace
