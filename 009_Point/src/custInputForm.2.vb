' Runs the customer input form's contact fields, a setting that applies to all accounts, a
' master-pin prompt on the credit box and the deactivate checkbox. Clicking or entering a contact
' field opens contactform as a dialog. The dialog's starting slot comes from contactNumbox.
' Afterwards the chosen slot of contactaray0 is copied back into the boxes, so contactaray0 and
' contactform.cindex carry the data between this form and the dialog.
Namespace Point
Partial Public Class custInputForm
    Inherits System.Windows.Forms.Form

    Private Sub Contactlabel_Click(sender As System.Object, e As System.EventArgs) Handles Contactlabel.Click, contactsBut.Click, phbox.Enter, mobBox.Enter, EmailBox.Enter, Faxbox.Enter, Contactbox.Enter

        ' Under Mono the mouse press that enters a box goes on after this returns, entering the box
        ' again and keeping the mouse on it: the box's MouseDown opens the dialog instead.
        If TypeOf sender Is TextBox And Not TypeOf e Is MouseEventArgs And MouseButtons = System.Windows.Forms.MouseButtons.Left Then Exit Sub
        contactform.okbut.Visible = False
        contactform.exitbut.Visible = True
        helpbox.Text = sender.tag
        ' Val gives 0 for empty or non-numeric text, so that case falls to slot 0; "3" gives
        ' cindex 2.
        If Val(contactNumbox.Text) > 0 Then ' previous ?
            contactform.cindex = Val(contactNumbox.Text) - 1
        Else
            contactform.cindex = 0
            ' Slot 0 is filled from the current boxes only when it holds no fax, phone or mobile
            ' number and no email with "@" at position 2 or later.
            If Val(contactaray0.cLine0(0).cfax0) = 0 And Val(contactaray0.cLine0(0).cph0) = 0 And Val(contactaray0.cLine0(0).cMOB0) = 0 And InStr(contactaray0.cLine0(0).cemail0, "@") < 2 Then
                contactaray0.cLine0(0).contactname0 = Contactbox.Text
                contactaray0.cLine0(0).cph0 = phbox.Text
                contactaray0.cLine0(0).cfax0 = Faxbox.Text
                contactaray0.cLine0(0).cMOB0 = mobBox.Text
                contactaray0.cLine0(0).cemail0 = EmailBox.Text
            End If
        End If
        ' conpos records which field was used, for example "FAXBOX" gives 4; any name not matched
        ' below keeps 1.
        conpos = 1
        If UCase(sender.name.ToString) = "CONTACTNUMBOX" Or UCase(sender.name.ToString) = "CONTACTLABEL" Then conpos = 1
        If UCase(sender.name.ToString) = "CONTACTBOX" Then conpos = 2
        If UCase(sender.name.ToString) = "PHBOX" Then conpos = 3
        If UCase(sender.name.ToString) = "FAXBOX" Then conpos = 4
        If UCase(sender.name.ToString) = "MOBBOX" Then conpos = 5
        If UCase(sender.name.ToString) = "EMAILBOX" Then conpos = 6
        keypad.Visible = False
        contactform.ShowDialog()


        If keypad.Visible = True Then
            keypad.Visible = False
            loadkeys(Me, 0)
        End If
        ' After the dialog, the first of slots 0 to 4 whose ctag0 is "1" wins over cindex; if none
        ' is tagged, cindex is used.
        Dim x As Integer = contactform.cindex
        For i = 0 To 4
            If contactaray0.cLine0(i).ctag0 = "1" Then x = i : Exit For
        Next

        Contactbox.Text = Trim(contactaray0.cLine0(x).contactname0)
        ' The shown number is one-based, so slot 2 shows "3", matching the minus one applied when
        ' reading it.
        contactNumbox.Text = (x + 1).ToString
        phbox.Text = Trim(contactaray0.cLine0(x).cph0)
        Faxbox.Text = Trim(contactaray0.cLine0(x).cfax0)
        mobBox.Text = Trim(contactaray0.cLine0(x).cMOB0)
        EmailBox.Text = Trim(contactaray0.cLine0(x).cemail0)
        taxbox.Focus()
        taxbox.SelectAll()

    End Sub

    ''' <summary>
    ''' Only the left button opens the dialog, and capture is released first so the box does not
    ''' keep the mouse while the dialog is open.
    ''' </summary>
    Private Sub Contactbox_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles phbox.MouseDown, mobBox.MouseDown, EmailBox.MouseDown, Faxbox.MouseDown, Contactbox.MouseDown
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Exit Sub
        sender.Capture = False
        Contactlabel_Click(sender, e)
    End Sub

    Private Sub allactCk_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles allactCk.CheckedChanged
        ' A checkstop of 1 swallows exactly one change event and resets to 0, so a change made
        ' that way shows no warning and saves nothing.
        If checkstop = 1 Then checkstop = 0 : Exit Sub
        MsgBox("Changing this option will change the setting on all accounts, not just this one and its linked master but all accounts!", MsgBoxStyle.Exclamation, "Danger global setting")
        If allactCk.Checked Then ivCompSetup0.allacttotals0 = "1" Else ivCompSetup0.allacttotals0 = "0"
        Dim namef As String = "invSetup" & computer & ".fil"
        Dim stin As Integer = 0
        Dim stt As Integer = 1
        ' The setup record is saved to a file named from computer, then the form is reloaded so it
        ' reflects the new setting.
        saveone(namef, stin, stt, 7, compsetupln)
        custinputform_Load(0, e)
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        loadkeys(Me, 0)
    End Sub

    Private Sub CreditBox_Enter(sender As System.Object, e As System.EventArgs) Handles CreditBox.Enter
        ' The prompt appears only when pinMaster0 reads as nonzero; if the dialog leaves password
        ' at 0, focus moves to okbut instead of staying on the credit box.
        If Val(Trim(pinSetup0.pinMaster0)) <> 0 Then
            PasswordForm.Label2.Text = "Input Master Pin"
            password = 1
            PasswordForm.ShowDialog()
            Activate()
            BringToFront()
            If password = 0 Then
                okbut.Select()
                okbut.Focus()
            Else

            End If
        Else


        End If

    End Sub

    Private Sub DeactivateCK_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles DeactivateCK.CheckedChanged
        If DeactivateCK.Checked Then DeactivateCK.BackColor = Color.Magenta Else DeactivateCK.BackColor = Color.Transparent
        ' Any outstanding amount undoes the check; the uncheck raises this handler again, which
        ' only resets the colour.
        If Due(0) + overDue(0) <> 0 And DeactivateCK.Checked Then DeactivateCK.Checked = False : DeactivateCK.BackColor = Color.Transparent : MsgBox("Customers with amounts out standing can not be Deactivated", MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxSetForeground, "Warning") : Exit Sub
    End Sub

End Class
End Namespace
