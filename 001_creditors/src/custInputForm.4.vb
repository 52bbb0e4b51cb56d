' Handles field-level behaviour on the customer input form. It defaults the second address's city
' and postcode, attaches spell checking to text boxes and dials a clicked phone number. It also
' gives the bank fields keyboard navigation and digit-only filtering, formats the BSB and opens a
' contact picker. It checks the fields the reportable-contractor option needs and opens map and
' search pages built from address fields. Several handlers reuse the shared Rub string as scratch
' space, overwriting it each time. The contact handlers share contactaray0, conpos and
' contactform.cindex with the contact dialog.
Imports Microsoft.office.interop
Imports outlook = Microsoft.office.interop.outlook
Imports RareFind.DigitalDocumentCreation

Partial Public Class custInputForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Blank city is copied from the first address, then title-cased by BCaseF. A postcode is
    ''' looked up only when the cities differ and the postcode box is empty.
    ''' </summary>
    Private Sub cityBox2_Leave(sender As Object, e As EventArgs) Handles cityBox2.Leave
        Dim i As Integer
        If Trim(cityBox2.Text) = "" Then
            cityBox2.Text = citybox1.Text
        End If
        sender.Text = BCaseF(sender.Text)
        ' A city that was just copied from citybox1 always matches here, so the first postcode is
        ' copied too, replacing anything typed in PcodeBox2.
        If Trim(cityBox2.Text) = Trim(citybox1.Text) Then
            PcodeBox2.Text = Pcodebox1.Text
        Else
            If Trim(PcodeBox2.Text) = "" Then
                ' Scans records 1 to custendi, so slot 0 is never checked and nothing runs when
                ' custendi is below 1. Each record tests city0 before Dcity0, and the first match
                ' wins.
                For i = 1 To custendi
                    If UCase(Trim(custaray0(i).city0)) = UCase(Trim(cityBox2.Text)) Then
                        PcodeBox2.Text = custaray0(i).post0
                        Exit For
                    End If
                    If UCase(Trim(custaray0(i).Dcity0)) = UCase(Trim(cityBox2.Text)) Then
                        PcodeBox2.Text = custaray0(i).Dpost0
                        Exit For
                    End If

                Next i
            End If
        End If
    End Sub

    Private Sub PcodeBox2_Leave(sender As Object, e As EventArgs) Handles PcodeBox2.Leave
        sender.Text = BCaseF(sender.Text)
    End Sub

    Private Sub notesbox_Enter(sender As Object, e As EventArgs) Handles notesbox.Enter
        ' Each Enter handler attaches as-you-type spell checking to its box when it gains focus.
        C1Spell1.CheckTyping(notesbox)
    End Sub

    Private Sub Firstbox_Enter(sender As Object, e As EventArgs) Handles Firstbox.Enter
        C1Spell1.CheckTyping(Firstbox)
    End Sub

    Private Sub namebox_Enter(sender As Object, e As EventArgs) Handles namebox.Enter
        C1Spell1.CheckTyping(namebox)
    End Sub

    Private Sub Contactbox_Enter(sender As Object, e As EventArgs) Handles Contactbox.Enter
        C1Spell1.CheckTyping(Contactbox)
    End Sub

    Private Sub Addressbox1_Enter(sender As Object, e As EventArgs) Handles Addressbox1.Enter
        C1Spell1.CheckTyping(Addressbox1)
    End Sub

    Private Sub citybox1_Enter(sender As Object, e As EventArgs) Handles citybox1.Enter
        C1Spell1.CheckTyping(citybox1)
    End Sub

    Private Sub AddressBox2_Enter_1(sender As Object, e As EventArgs) Handles AddressBox2.Enter
        C1Spell1.CheckTyping(AddressBox2)
    End Sub

    Private Sub cityBox2_Enter_1(sender As Object, e As EventArgs) Handles cityBox2.Enter
        C1Spell1.CheckTyping(cityBox2)
    End Sub

    Private Sub memoBox_Enter(sender As Object, e As EventArgs) Handles memoBox.Enter
        C1Spell1.CheckTyping(memoBox)
    End Sub

    Private Sub spellnoteBut_Click_1(sender As Object, e As EventArgs) Handles spellnoteBut.Click
        ' Runs a full check with the enhanced dialog and replaces the notes with the corrected
        ' text.
        notesbox.Text = C1Spell1.CheckString(notesbox.Text, C1.Win.C1Spell.BadWordDialogEnum.EnhancedDialog)
    End Sub

    Private Sub phbox_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles phbox.MouseDoubleClick, Faxbox.MouseDoubleClick, mobBox.MouseDoubleClick
        ' Shared by the phone, fax and mobile boxes; the double-clicked box's own text is dialled,
        ' using the trimmed port and baud rate from pinSetup0.
        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)
    End Sub

    Private Sub bsbNoBox_KeyDown(sender As Object, e As KeyEventArgs) Handles bankactbox.KeyDown, bsbNoBox.KeyDown
        ' Return or Down moves to the next control and Up to the previous one. Suppressing the key
        ' stops it also reaching the box.
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
        ' Left, Right, Backspace and Delete pass through. Any other key passes only if its code is
        ' 48–57 (top-row digits) or 96–105 (keypad digits), and everything else is dropped.
        If e.KeyData = Keys.Left Then
        ElseIf e.KeyData = Keys.Right Then
        ElseIf e.KeyData = Keys.Back Then
        ElseIf e.KeyData = Keys.Delete Then
        ElseIf e.KeyValue < 48 Or e.KeyValue > 57 Then
            If e.KeyValue < 96 Or e.KeyValue > 105 Then
                e.SuppressKeyPress = True
            End If
        End If
    End Sub

    Private Sub bsbNoBox_Leave(sender As Object, e As EventArgs) Handles bsbNoBox.Leave
        ' Splits on the first three and last three characters. For example, "062000" becomes
        ' "062-000" and "12-34" becomes "012-034" (Right gives "-34", and Abs turns it into 34).
        ' An already formatted value comes out unchanged, and an empty box becomes "000-000".
        bsbNoBox.Text = Format(Val(Mid(Trim(bsbNoBox.Text), 1, 3)), "000") + "-" + Format(Math.Abs(Val(Microsoft.VisualBasic.Right(Trim(bsbNoBox.Text), 3))), "000")
    End Sub

    Private Sub bsbnameBox_MouseEnter(sender As Object, e As EventArgs) Handles bsbNoBox.MouseEnter, bsbnameBox.Enter, bsbnameBox.MouseEnter, bankactbox.MouseEnter, bankactbox.Enter, taxexCk.MouseEnter, bsbNoBox.Enter, ABAck.Enter, ABAck.MouseEnter
        ' Shows the control's Tag as help text on hover or focus.
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Same Return/Down/Up navigation as the bank boxes, without the digit filter.
    ''' </summary>
    Private Sub ABAck_KeyDown(sender As Object, e As KeyEventArgs) Handles ABAck.KeyDown
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub memoMailBut_Click(sender As Object, e As EventArgs) Handles memoMailBut.Click
        ' okbut_Click and exitsub run first, so their work on the current record is done before
        ' the memo form is filled from custrec0 and custrecnum.
        okbut_Click(sender, e)
        exitsub()
        ' An unselected combo defaults to its first entry.
        If MemoNewForm.typeCombo.SelectedIndex = -1 Then MemoNewForm.typeCombo.SelectedIndex = 0
        If MemoNewForm.urgentCombo.SelectedIndex = -1 Then MemoNewForm.urgentCombo.SelectedIndex = 0
        ' Zero-pads hours and minutes, so 9:05 AM gives "09:05".
        MemoNewForm.TimeBox.Text = Microsoft.VisualBasic.Right(("0" & DateTime.Now.TimeOfDay.Hours), 2) + ":" + Microsoft.VisualBasic.Right(("0" & DateTime.Now.TimeOfDay.Minutes), 2)
        MemoNewForm.dayBox.Text = dateday0
        MemoNewForm.monthBox.Text = datemonth0
        MemoNewForm.yearBox.Text = dateyear0
        MemoNewForm.AccountBox.Text = custrecnum.ToString

        ' The memo body starts with two blank lines, followed by name, contact, numbers, both
        ' addresses, email and last order details.
        Rub = vbLf + vbLf + custrec0.name0.Trim + " " + custrec0.first0.Trim + vbLf
        Rub = Rub + custrec0.contact0.Trim + vbLf
        Rub = Rub + "Ph: " + custrec0.ph0.Trim + "  Fax: " + custrec0.fax0.Trim + "   Mob: " + custrec0.MOB0.Trim + vbLf + vbLf
        Rub = Rub + custrec0.add0.Trim + " " + custrec0.city0.Trim + " " + custrec0.post0.Trim + vbLf + vbLf
        Rub = Rub + custrec0.Dadd0.Trim + " " + custrec0.Dcity0.Trim + " " + custrec0.Dpost0.Trim + vbLf + vbLf
        Rub = Rub + custrec0.email0.Trim + vbLf + vbLf
        Rub = Rub + "Last Order: " + custrec0.lastinv0.Trim + vbLf + "Last Date: " + custrec0.lastdate0.Trim + vbLf
        MemoNewForm.memoBox.Text = Rub
        MemoNewForm.ShowDialog()

    End Sub

    Private Sub LastInvBut_Click(sender As Object, e As EventArgs) Handles LastInvBut.Click
        okbut_Click(sender, e)
        exitsub()
        ' Opens the customer form's list after the same okbut_Click and exitsub sequence as the
        ' memo button.
        custForm.listbut_Click(sender, e)
    End Sub

    Private Sub Contactlabel_Click(sender As Object, e As EventArgs) Handles contactsBut.Click, Contactbox.Enter, Faxbox.Enter, mobBox.Enter, EmailBox.Enter, phbox.Enter, Contactlabel.Click, contactNumbox.Enter
        Dim c As Integer
        ' Under Mono the mouse press that enters a box goes on after this returns, entering the box
        ' again and keeping the mouse on it: the box's MouseDown opens the dialog instead.
        If TypeOf sender Is TextBox And Not TypeOf e Is MouseEventArgs And MouseButtons = System.Windows.Forms.MouseButtons.Left Then Exit Sub
        contactform.okbut.Visible = False
        contactform.exitbut.Visible = True
        helpbox.Text = sender.tag
        ' contactNumbox shows a 1-based slot number, while cindex is 0-based: "3" selects slot 2.
        If Val(contactNumbox.Text) > 0 Then
            contactform.cindex = Val(contactNumbox.Text) - 1
        Else
            contactform.cindex = 0
            ' Slot 0 is filled from the form boxes only when it has no numeric fax, phone or
            ' mobile and no "@" at position 2 or later. InStr gives 0 when "@" is absent, so
            ' existing slot 0 details are never overwritten.
            If Val(contactaray0.cLine0(0).cfax0) = 0 And Val(contactaray0.cLine0(0).cph0) = 0 And Val(contactaray0.cLine0(0).cMOB0) = 0 And InStr(contactaray0.cLine0(0).cemail0, "@") < 2 Then
                contactaray0.cLine0(0).contactname0 = Contactbox.Text
                contactaray0.cLine0(0).cph0 = phbox.Text
                contactaray0.cLine0(0).cfax0 = Faxbox.Text
                contactaray0.cLine0(0).cMOB0 = mobBox.Text
                contactaray0.cLine0(0).cemail0 = EmailBox.Text
            End If
        End If
        ' Records which field opened the dialog: 1 for the number box, the label or contactsBut, 2
        ' for name, 3 for phone, 4 for fax, 5 for mobile and 6 for email.
        conpos = 1
        If UCase(sender.name.ToString) = "CONTACTNUMBOX" Or UCase(sender.name.ToString) = "CONTACTLABEL" Then conpos = 1
        If UCase(sender.name.ToString) = "CONTACTBOX" Then conpos = 2
        If UCase(sender.name.ToString) = "PHBOX" Then conpos = 3
        If UCase(sender.name.ToString) = "FAXBOX" Then conpos = 4
        If UCase(sender.name.ToString) = "MOBBOX" Then conpos = 5
        If UCase(sender.name.ToString) = "EMAILBOX" Then conpos = 6
        contactform.ShowDialog()
        ' The dialog's chosen index is overridden by the first of slots 0–4 whose ctype0 is "1".
        c = contactform.cindex
        For I = 0 To 4
            If contactaray0.cLine0(I).ctype0 = "1" Then c = I : Exit For
        Next
        Contactbox.Text = Trim(contactaray0.cLine0(c).contactname0)
        ' Shown 1-based again to match the reading at the top of this method.
        contactNumbox.Text = (c + 1).ToString
        phbox.Text = Trim(contactaray0.cLine0(c).cph0)
        Faxbox.Text = Trim(contactaray0.cLine0(c).cfax0)
        mobBox.Text = Trim(contactaray0.cLine0(c).cMOB0)
        EmailBox.Text = Trim(contactaray0.cLine0(c).cemail0)
        ' Moving focus to taxbox takes it off the contact boxes, whose Enter handler would
        ' otherwise open the dialog again.
        taxbox.Focus()
        taxbox.SelectAll()
    End Sub

    Private Sub Contactbox_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles phbox.MouseDown, mobBox.MouseDown, EmailBox.MouseDown, Faxbox.MouseDown, Contactbox.MouseDown, contactNumbox.MouseDown
        ' Only the left button opens the dialog.
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        ' Releasing capture lets the box give up the mouse, and passing MouseEventArgs gets the
        ' call past the guard in Contactlabel_Click.
        sender.Capture = False
        Contactlabel_Click(sender, e)
    End Sub

#Region "Std v Rep Contractor"
    Private Sub optContr_CheckedChanged(sender As Object, e As EventArgs) Handles optContr.CheckedChanged
        Dim ok As Integer = 0
        ' Validation runs only when the option becomes checked while chtag is 0; on failure the
        ' choice reverts to optStd.
        If optContr.Checked And chtag = 0 Then
            checkcust(ok)
            If ok = 0 Then
                MsgBox("Reportable Contractor Option has been Disabled!", MsgBoxStyle.Critical)
                optStd.Checked = True
            End If
        End If
    End Sub
    Public Sub checkcust(ByRef Ok As Integer)
        ' The cleaned city text must end in a state code. Two-letter codes need a non-letter
        ' before them, so "PERTH WA" passes but "OTTAWA" fails because 'T' is a letter.
        ' Three-letter codes have no such check.
        Rub = Trim(inputform.dotclean(citybox1.Text))
        If UCase(Microsoft.VisualBasic.Right(Rub, 2)) = "WA" AndAlso Not Char.IsLetter(Microsoft.VisualBasic.Right(Rub, 3), 0) Then
        ElseIf UCase(Microsoft.VisualBasic.Right(Rub, 2)) = "SA" AndAlso Not Char.IsLetter(Microsoft.VisualBasic.Right(Rub, 3), 0) Then
        ElseIf UCase(Microsoft.VisualBasic.Right(Rub, 2)) = "NT" AndAlso Not Char.IsLetter(Microsoft.VisualBasic.Right(Rub, 3), 0) Then
        ElseIf UCase(Microsoft.VisualBasic.Right(Rub, 3)) = "ACT" Then
        ElseIf UCase(Microsoft.VisualBasic.Right(Rub, 3)) = "QLD" Then
        ElseIf UCase(Microsoft.VisualBasic.Right(Rub, 3)) = "NSW" Then
        ElseIf UCase(Microsoft.VisualBasic.Right(Rub, 3)) = "TAS" Then
        ElseIf UCase(Microsoft.VisualBasic.Right(Rub, 3)) = "VIC" Then
        Else
            MsgBox("No State was entered at the end of the City Text box" + vbCr + "enter [NSW VIC QLD NT WA SA ACT TAS]", MsgBoxStyle.Critical)
            ' A missing state stops the check before any other field is looked at.
            Ok = 0
            Exit Sub
        End If
        ' Fields are tested in order and only the first missing one is reported. Ok becomes 1 only
        ' when all pass.
        If Trim(namebox.Text) = "" Then
            MsgBox("Company Name not entered")
            Ok = 0
        ElseIf Trim(Firstbox.Text) = "" And Trim(Contactbox.Text) = "" Then
            MsgBox("Contact Name or First name was not entered")
            Ok = 0
        ElseIf Trim(taxbox.Text) = "" Or Len(Trim(inputform.cleannumber(taxbox.Text))) <> 11 Then
            MsgBox("Your 11 number ABN is not entered")
            Ok = 0
        ElseIf Trim(Addressbox1.Text) = "" Then
            MsgBox("Address not entered")
            Ok = 0
        ElseIf Len(Trim(citybox1.Text)) < 4 Then
            MsgBox("City Name not entered")
            Ok = 0
        ElseIf Trim(Pcodebox1.Text) = "" Then
            MsgBox("Post code not entered")
            Ok = 0
        Else
            Ok = 1
        End If
    End Sub

#End Region

    Private Sub DeactivateCK_CheckedChanged(sender As Object, e As EventArgs) Handles DeactivateCK.CheckedChanged
        If DeactivateCK.Checked = True Then
            ' Magenta flags a deactivated customer.
            DeactivateCK.BackColor = Color.Magenta
        Else
            DeactivateCK.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub MapBut2_Click(sender As Object, e As EventArgs) Handles MapBut2.Click
        ' Each address part is URL-escaped separately and joined with "+" into a Maps place path
        ' for the second address.
        Rub = Uri.EscapeDataString(Trim(AddressBox2.Text)) + "+" + Uri.EscapeDataString(Trim(cityBox2.Text)) + "+" + Uri.EscapeDataString(Trim(PcodeBox2.Text))
        loadprogramNoDir("https://www.google.com/maps/place/" + Rub)
    End Sub

    Private Sub MapBut1_Click(sender As Object, e As EventArgs) Handles MapBut1.Click
        Rub = Uri.EscapeDataString(Trim(Addressbox1.Text)) + "+" + Uri.EscapeDataString(Trim(citybox1.Text)) + "+" + Uri.EscapeDataString(Trim(Pcodebox1.Text))
        loadprogramNoDir("https://www.google.com/maps/place/" + Rub)
    End Sub

    Private Sub findBut_Click(sender As Object, e As EventArgs) Handles findBut.Click
        ' Adds the company name in front of the first address and opens a web search instead of a
        ' map.
        Rub = Uri.EscapeDataString(Trim(namebox.Text)) + "+" + Uri.EscapeDataString(Trim(Addressbox1.Text)) + "+" + Uri.EscapeDataString(Trim(citybox1.Text)) + "+" + Uri.EscapeDataString(Trim(Pcodebox1.Text))
        loadprogramNoDir("https://www.google.com/search?q=" + Rub)
    End Sub

End Class
