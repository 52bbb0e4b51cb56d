''' <summary>
''' The five contacts of the open record (shared: 009 links this file), edited in place in
''' contactaray0.cLine0(0..4). cindex is the slot shown (in and out); conpos names the field that
''' gets the focus: 1 list, 2 name, 3 phone, 4 fax, 5 mobile, 6 email. The caller saves the file.
''' </summary>
Public Class contactform

    ''' <summary>
    ''' Read when the form is shown (a value outside 0..4 becomes 0) and set on exit to the slot
    ''' last shown, so the caller can open the form again on the same contact.
    ''' </summary>
    Public cindex As Integer
    ''' <summary>
    ''' -1 until ShowSlot has filled the boxes; while it is -1, KeepSlot writes nothing and list
    ''' clicks are ignored, so empty boxes never overwrite a slot.
    ''' </summary>
    Private shownSlot As Integer = -1

    Private Sub contactform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        ' A record with no contact array gets five empty slots, 0..4, so every index used below is
        ' valid.
        If contactaray0.cLine0 Is Nothing Then ReDim contactaray0.cLine0(4)
        If cindex < 0 Or cindex > 4 Then cindex = 0
        ' Reset before FillList and the SelectedIndex change, so the SelectedIndexChanged these
        ' raise exits early instead of saving the boxes of the last showing into a slot.
        shownSlot = -1
        FillList()
        slotList.SelectedIndex = cindex
        ShowSlot(cindex)
        ' Element 0 fills the place conpos never takes, so conpos indexes the array directly: 2
        ' focuses nameBox and 6 emailBox; any other conpos leaves the default focus.
        Dim focusBoxes() As Control = {slotList, slotList, nameBox, phBox, faxBox, mobBox, emailBox}
        If conpos >= 1 And conpos <= 6 Then Me.ActiveControl = focusBoxes(conpos)
    End Sub

    Private Sub FillList()
        slotList.Items.Clear()
        For n As Integer = 0 To 4
            slotList.Items.Add((n + 1) & "  " & Trim(contactaray0.cLine0(n).contactname0))
        Next
    End Sub

    Private Sub ShowSlot(ByVal n As Integer)
        Dim c As contactline = contactaray0.cLine0(n)
        nameBox.Text = Trim(c.contactname0)
        positionBox.Text = Trim(c.cposition0)
        phBox.Text = Trim(c.cph0)
        faxBox.Text = Trim(c.cfax0)
        mobBox.Text = Trim(c.cMOB0)
        emailBox.Text = Trim(c.cemail0)
        ' Only ctype0 "1" ticks the invoice box; any other value leaves it clear.
        invoiceCk.Checked = (c.ctype0 = "1")
        linkBox.Text = Trim(c.cemaillink0)
        shownSlot = n
    End Sub

    ''' <summary>Writes the boxes back into the slot shown.</summary>
    Public Sub KeepSlot()
        If shownSlot < 0 Then Exit Sub
        contactaray0.cLine0(shownSlot).contactname0 = nameBox.Text
        contactaray0.cLine0(shownSlot).cposition0 = positionBox.Text
        contactaray0.cLine0(shownSlot).cph0 = phBox.Text
        contactaray0.cLine0(shownSlot).cfax0 = faxBox.Text
        contactaray0.cLine0(shownSlot).cMOB0 = mobBox.Text
        contactaray0.cLine0(shownSlot).cemail0 = emailBox.Text
        contactaray0.cLine0(shownSlot).ctype0 = IIf(invoiceCk.Checked, "1", "0")
        contactaray0.cLine0(shownSlot).cemaillink0 = linkBox.Text
        ' A blank tag is given a single space, so a slot saved from here never has an empty tag.
        If Trim(contactaray0.cLine0(shownSlot).ctag0) = "" Then contactaray0.cLine0(shownSlot).ctag0 = " "
    End Sub

    Private Sub slotList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles slotList.SelectedIndexChanged
        Dim n As Integer = slotList.SelectedIndex
        ' Ignored when nothing is selected, when the click is on the slot already shown, or before
        ' the first ShowSlot.
        If n < 0 Or n = shownSlot Or shownSlot < 0 Then Exit Sub
        ' The boxes go into the old slot before ShowSlot replaces them; the old row's text is then
        ' rebuilt so an edited name shows in the list.
        KeepSlot()
        Dim old As Integer = shownSlot
        ShowSlot(n)
        cindex = n
        slotList.Items(old) = (old + 1) & "  " & Trim(contactaray0.cLine0(old).contactname0)
        ' Setting the item text can move the selection, so it is set back to n; the handler this
        ' raises exits at once because n is now shownSlot.
        If slotList.SelectedIndex <> n Then slotList.SelectedIndex = n
    End Sub

    Private Sub exitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitbut.Click, okbut.Click
        KeepSlot()
        cindex = shownSlot
        Me.DialogResult = DialogResult.OK
        Me.Hide()
    End Sub

End Class
