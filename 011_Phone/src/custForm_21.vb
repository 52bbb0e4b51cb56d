' Builds the filtered contact list behind the customer form and runs per-row actions from it.
' finddatasub fills custtemparay0, a 1-based array holding custtempendi entries, from the full set
' or from the previous result, using the mode in CUSTfindList, and GetDataStringf supplies the
' text to search. List row N maps to custtemparay0(N + 1). The button handlers take the focused
' row, read its record from the "A" or "S" files according to ActType0, then open the document
' manager or the email form. Bulk email sends the selected addresses as Bcc batches of up to 25,
' cleaned by emailTest and spaced by timedelay.
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

#Disable Warning IDE0044 ' Add readonly modifier
#Enable Warning IDE0044 ' Add readonly modifier


    ''' <summary>
    ''' Rebuilds custtemparay0 and custtempendi in place for the current mode: 0 lists everything, 1
    ''' matches text and first letter, 2 matches text, 3 matches first letter, 4 applies only the
    ''' type and email filters, and 5 lists tagged customers. Modes 0 to 4 keep a record only when
    ''' it is active or DeactivateCK is unchecked. Modes 1 to 4 also apply the custtype filter and
    ''' the emailtag filter.
    ''' </summary>
    Public Sub finddatasub()
        Dim lastend As Integer
        ' When subfind is nonzero the search runs over the previous result, so each find narrows
        ' the one before. Array assignment shares the array, so when subfind is nonzero findaray0
        ' and custtemparay0 are the same array. The loops still work because custtempendi never
        ' exceeds I, so each write lands at or before the slot being read.
        If subfind = 0 Then
            lastend = custendi
            ReDim findaray0(lastend)
            findaray0 = custaray0
        Else
            lastend = custtempendi
            ReDim findaray0(lastend)
            findaray0 = custtemparay0
        End If

        ' Mode 5 ignores findaray0 and rescans every customer slot 1 to custendi, keeping those
        ' whose tagcust count is above zero.
        If CUSTfindList = 5 Then
            ReDim findaray0(custendi)
            custtempendi = 0
            For I = 1 To custendi
                If tagcust(I) > 0 Then
                    custtempendi = custtempendi + 1
                    ' The record read by LoadOne is picked up from custrec0 on the next line. The
                    ' tag count is then kept as text in spare0.
                    LoadOne(("Anamedata.bw3"), 0, I, 10, custln)
                    custtemparay0(custtempendi) = custrec0
                    custtemparay0(custtempendi).spare0 = tagcust(I).ToString
                End If
            Next
            toplabel.Text = "Customers With " + UCase(Trim(partfindbox.Text)) + " on there Invoices"
            exitbut.Text = "E&xit Find"
            exitbut.BackColor = Color.OrangeRed
            DeactivateCK.Checked = False
        Else
            If CUSTfindList = 0 Then
                custtempendi = 0
                toplabel.Text = "CONTACTS LIST"
                exitbut.Text = "E&xit"
                exitbut.BackColor = Color.Transparent
                For I = 1 To lastend
                    ' A record is kept if it is not deactivated, or if DeactivateCK is unchecked,
                    ' so checking the box hides deactivated records.
                    If Val(findaray0(I).deActive0) = 0 Or DeactivateCK.Checked = False Then
                        If Trim(findaray0(I).name0) <> "" Then
                            custtempendi = custtempendi + 1
                            custtemparay0(custtempendi) = findaray0(I)
                        End If

                    End If
                Next
            Else

                ' The label names the type filter: custtype 1 shows customers and 2 shows
                ' suppliers. The email filter is added after it: emailtag 1 means without email
                ' and 2 means with email. The search-specific part is appended below.
                toplabel.Text = "Found Contacts "
                If custtype = 1 Then toplabel.Text = "Found Customers "
                If custtype = 2 Then toplabel.Text = "Found Suppliers "
                If emailtag = 1 Then toplabel.Text = toplabel.Text + "Without Email "
                If emailtag = 2 Then toplabel.Text = toplabel.Text + "With Email "
            End If
            If CUSTfindList = 1 Then
                custtempendi = 0
                toplabel.Text = toplabel.Text + " and '" + Trim(FindText) + "' only Starting with " + findLett
                exitbut.Text = "E&xit Find"
                exitbut.BackColor = Color.OrangeRed
                For I = 1 To lastend
                    If Val(findaray0(I).deActive0) = 0 Or DeactivateCK.Checked = False Then
                        ' The type filter keeps a record when Val(ActType0) + 1 equals custtype,
                        ' so custtype 1 keeps ActType0 "0" and custtype 2 keeps ActType0 "1". A
                        ' custtype of 0 keeps all records.
                        If (Val(findaray0(I).ActType0) + 1 = custtype) Or custtype = 0 Then
                            ' findLett is a set of allowed initials: with findLett "ABC", "Brown"
                            ' passes and "Smith" does not. A blank name gives an empty initial,
                            ' which InStr reports as found when findLett is not empty.
                            If InStr(findLett, UCase(Mid(findaray0(I).name0, 1, 1))) > 0 Then
                                ' Only the searched text is upper-cased, so FindText must already
                                ' be upper case to match. The fields are joined with no separator,
                                ' so a match can run across two adjacent fields.
                                If InStr(UCase((GetDataStringf(I))), FindText) > 0 Then
                                    ' emailtag 1 drops any record whose email contains "@", and
                                    ' emailtag 2 drops any record without one. The GoTo skips to
                                    ' the next record without adding this one.
                                    If emailtag = 1 Then
                                        If InStr(findaray0(I).email0, "@") > 0 Then GoTo Pnext0
                                    End If
                                    If emailtag = 2 Then
                                        If InStr(findaray0(I).email0, "@") = 0 Then GoTo Pnext0
                                    End If
                                    custtempendi = custtempendi + 1
                                    custtemparay0(custtempendi) = findaray0(I)
                                End If
                            End If
                        End If
                    End If
Pnext0:
                Next
            End If
            If CUSTfindList = 2 Then
                custtempendi = 0
                toplabel.Text = toplabel.Text + " and '" + Trim(FindText) + "'"
                exitbut.Text = "E&xit Find"
                exitbut.BackColor = Color.OrangeRed
                For I = 1 To lastend
                    If Val(findaray0(I).deActive0) = 0 Or DeactivateCK.Checked = False Then
                        If (Val(findaray0(I).ActType0) + 1 = custtype) Or custtype = 0 Then
                            If Trim(findaray0(I).name0) <> "" Then
                                If InStr(UCase((GetDataStringf(I))), FindText) > 0 Then
                                    If emailtag = 1 Then
                                        If InStr(findaray0(I).email0, "@") > 0 Then GoTo Pnext1
                                    End If
                                    If emailtag = 2 Then
                                        If InStr(findaray0(I).email0, "@") = 0 Then GoTo Pnext1
                                    End If
                                    custtempendi = custtempendi + 1

                                    custtemparay0(custtempendi) = findaray0(I)
                                End If
                            End If
                        End If
                    End If
Pnext1:

                Next
            End If
            If CUSTfindList = 3 Then
                custtempendi = 0
                toplabel.Text = toplabel.Text + " only Starting with " + findLett
                exitbut.Text = "E&xit Find"
                exitbut.BackColor = Color.OrangeRed
                For I = 1 To lastend
                    If Val(findaray0(I).deActive0) = 0 Or DeactivateCK.Checked = False Then
                        If (Val(findaray0(I).ActType0) + 1 = custtype) Or custtype = 0 Then
                            If InStr(findLett, UCase(Mid(findaray0(I).name0, 1, 1))) > 0 Then
                                If emailtag = 1 Then
                                    If InStr(findaray0(I).email0, "@") > 0 Then GoTo Pnext2
                                End If
                                If emailtag = 2 Then
                                    If InStr(findaray0(I).email0, "@") = 0 Then GoTo Pnext2
                                End If
                                custtempendi = custtempendi + 1
                                custtemparay0(custtempendi) = findaray0(I)
                            End If
                        End If
                    End If
Pnext2:
                Next
            End If
            ' Mode 4 leaves the label as set above and applies only the active, type, blank-name
            ' and email filters.
            If CUSTfindList = 4 Then
                custtempendi = 0
                exitbut.BackColor = Color.OrangeRed
                For I = 1 To lastend
                    If Val(findaray0(I).deActive0) = 0 Or DeactivateCK.Checked = False Then
                        If (Val(findaray0(I).ActType0) + 1 = custtype) Or custtype = 0 Then
                            If Trim(findaray0(I).name0) <> "" Then
                                If emailtag = 1 Then
                                    If InStr(findaray0(I).email0, "@") > 0 Then GoTo Pnext3
                                End If
                                If emailtag = 2 Then
                                    If InStr(findaray0(I).email0, "@") = 0 Then GoTo Pnext3
                                End If
                                custtempendi = custtempendi + 1
                                custtemparay0(custtempendi) = findaray0(I)
                            End If
                        End If
                    End If
Pnext3:
                Next
            End If

        End If

    End Sub
    ''' <summary>
    ''' Concatenates the fields whose checkboxes are ticked into one string for the InStr search. An
    ''' empty result means no record can match a non-empty FindText.
    ''' </summary>
    Public Function GetDataStringf(ByVal I As Integer) As String
        GetDataStringf = ""
        If FirstCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).first0
        If NameCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).name0
        If AddCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).add0
        If AddCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).Dadd0
        If cityCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).city0
        If cityCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).Dcity0
        ' Postcodes are padded with spaces and then cut to Len(FindText), so they match only from
        ' their start. For example, FindText "AB1" against "AB12 3CD" compares "AB1", and a
        ' 2-character postcode becomes "XY ".
        If PostCk.Checked Then GetDataStringf = GetDataStringf & Mid(findaray0(I).post0 + Space(50), 1, Len(FindText))
        If PostCk.Checked Then GetDataStringf = GetDataStringf & Mid(findaray0(I).Dpost0 + Space(50), 1, Len(FindText))
        If PhCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).ph0
        If ContactCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).contact0
        If SpareCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).spare10 + RTrim(findaray0(I).spare20)
        If CodeCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).code0
        If MobCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).MOB0
        If EmailCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).email0

    End Function
    ''' <summary>
    ''' Enter runs the search, Down moves to the letter box and Up moves to the previous tab stop,
    ''' with wrapping. Suppressing the key stops the default beep and stops the key reaching the
    ''' text box.
    ''' </summary>
    Private Sub findTextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles findTextBox.KeyDown
        If e.KeyData = Keys.Enter Then
            findOkBut_Click(Nothing, Nothing)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Down Then
            findLetBox.Focus()
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(CType(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub findLetBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles findLetBox.KeyDown
        If e.KeyData = Keys.Enter Then
            findOkBut_Click(Nothing, Nothing)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Down Then
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(CType(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub
    ''' <summary>
    ''' Escape closes the find panel if it is open; otherwise it exits the form. F1 opens help.
    ''' </summary>
    Private Sub custForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            If findPanel.Visible Then
                FindExitBut_Click(0, e)
                e.SuppressKeyPress = True
            Else
                texitbut_Click(0, e)
                e.SuppressKeyPress = True
            End If
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        Else
        End If
    End Sub

    ''' <summary>
    ''' Opens the document manager for exactly one highlighted row. The form is hidden while the
    ''' dialog is modal and shown again afterwards.
    ''' </summary>
    Private Sub DocBut_Click(ByVal sender As System.Object,
                             ByVal e As System.EventArgs) Handles DocBut.Click
        If custlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If
        Timer1.Enabled = False
        ' List rows are 0-based and custtemparay0 is 1-based, so the focused row 0 reads
        ' custtemparay0(1).
        custlistindex = custlist.FocusedItem.Index
        If Not custlist.Items.Item(custlistindex).Selected Or custlist.SelectedIndices.Count > 1 Then
            MsgBox("Record is not selected or More than one was selected", vbExclamation)
            Exit Sub
        End If

        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        If custrecnum = 0 Then
            Beep()
            Exit Sub
        End If
        docmanform.listNameLabel.Text = "For " + custtemparay0(custlistnum).name0
        custlist.Focus()
        Visible = False
        DocManType = Val(custtemparay0(custlistnum).ActType0)
        ' ActType0 "0" records are read from the "A" file and all other records from the "S" file,
        ' with the same record number in each.
        If custtemparay0(custlistnum).ActType0 = "0" Then
            LoadOne(("Anamedata.bw3"), 0, custrecnum, 10, custln)
        Else
            LoadOne(("Snamedata.bw3"), 0, custrecnum, 10, custln)

        End If

        docmanform.returnform = 0
        docmanform.ShowDialog()
        Visible = True
        Me.Activate()
        Me.BringToFront()
        ' Copies doc0 from custrec0 back into the list entry after the dialog closes, so the row
        ' reflects the loaded record's document field.
        custtemparay0(custlistnum).doc0 = custrec0.doc0
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Loads the focused record and its contact lines into custrec0 and contactaray0 without
    ''' opening another form.
    ''' </summary>
    Private Sub Selectbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If custlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If
        Timer1.Enabled = False
        custlistindex = custlist.FocusedItem.Index
        If Not custlist.FocusedItem.Selected Then
            MsgBox("The Last Customer You Clicked with Focus is not Highlighted ." + ControlChars.Cr +
        "Please give Focus to a Highlight Customer!.", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If
        If custlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one Customer was selected", vbExclamation)
            Exit Sub
        End If
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        ' A record number of 0 falls back to record 1 with a beep. Record 1 is taken from
        ' custaray0 in memory rather than from the file.
        If custrecnum = 0 Then
            custrecnum = 1
            Beep()
        ElseIf custrecnum = 1 Then
            custrec0 = custaray0(1)
            ' cLine0 is cleared to five empty slots (0 to 4) before each load, so lines from a
            ' previous record cannot carry over.
            ReDim contactaray0.cLine0(4)
        Else
            If custtemparay0(custlistnum).ActType0 = "0" Then
                LoadOne(("Anamedata.bw3"), 0, custrecnum, 10, custln)
                ReDim contactaray0.cLine0(4)
                LoadOne(("ANamecont.bw1"), 0, custrecnum, 13, 750)
            Else
                LoadOne(("Snamedata.bw3"), 0, custrecnum, 10, custln)
                ReDim contactaray0.cLine0(4)
                LoadOne(("SNamecont.bw1"), 0, custrecnum, 13, 750)
            End If
        End If
    End Sub

    Private Sub Emailbut_Click(ByVal sender As System.Object,
                               ByVal e As System.EventArgs) Handles Emailbut.Click
        custlist.Select()
        If custlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If
        custlistindex = custlist.FocusedItem.Index
        If Not custlist.FocusedItem.Selected Then
            MsgBox("The Last Customer Clicked was not Highlighted with Focus." + ControlChars.Cr +
            "Please Click and Highlight the Last Customer Even if it looks ok.", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If
        ' With several rows selected, the user confirms that one message goes to all of them. The
        ' focused row still sets DocManType for the bulk send.
        If custlist.SelectedIndices.Count > 1 Then
            If MsgBox("More than one Customer was selected" + ControlChars.Cr +
                      "NOTE: Same email will be sent to all selected", vbOKCancel + vbSystemModal + vbExclamation, "Send Email") = vbCancel Then
                Exit Sub
            End If
            custlistnum = custlistindex + 1
            DocManType = Val(custtemparay0(custlistnum).ActType0)
            EmailSelectedCust()
            Exit Sub
        End If
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        ' A missing record number falls back to record 1, as in Selectbut_Click.
        If custrecnum = 0 Then custrecnum = 1

        If custtemparay0(custlistnum).ActType0 = "0" Then
            LoadOne(("Anamedata.bw3"), 0, custrecnum, 10, custln)
        Else
            LoadOne(("Snamedata.bw3"), 0, custrecnum, 10, custln)
        End If


        DocManType = Val(custtemparay0(custlistnum).ActType0)
        EmailCust()
        custlist.Focus()
    End Sub
    ''' <summary>
    ''' Sends one message to all selected rows in Bcc batches, pausing timeperiod seconds after each
    ''' send so the SMTP server is not flooded.
    ''' </summary>
    Public Sub EmailSelectedCust()
        EmailForm.lheadCk.Visible = True
        EmailForm.lheadCk.Checked = False
        ' CNTend is left holding the previous run's count, so this tip appears only while it is
        ' still 0 on entry.
        If CNTend = 0 Then MsgBox("It is better (but still can be done) to send Bulk emails without the letter head and attachments as the Provider SMTP buffer will fill up. If this happens, wait a minute and resend.", vbInformation, "TIP: Bulk Emailing")
        ' Val returns 0 for a cancelled or non-numeric reply, which falls back to 10, as does any
        ' value outside 1 to 60, such as 90.
        Dim timeperiod As Integer = Val(InputBox("Set time delay between emails default is 10 sec." + vbCr + "( 1 to 60 )", "Send Timer", "10"))
        If timeperiod < 1 Or timeperiod > 60 Then timeperiod = 10

        ' The sender falls back to HEAD0(6) when no email address is set up. The body starts as
        ' blank lines for the user to type into.
        EmailForm.Host = Trim(pinSetup0.EmailSMTP0) + " "
        EmailForm.From = Trim(pinSetup0.EmailAdd0) + " "
        If Trim(pinSetup0.EmailAdd0) = "" Then EmailForm.From = Trim(HEAD0(6).textdata0)
        EmailForm.To = "Bulk Email"
        EmailForm.Subject = " From " + Trim(HEAD0(1).textdata0)
        EmailForm.Message = ControlChars.Cr + ControlChars.Lf & ControlChars.CrLf & ControlChars.CrLf & ControlChars.CrLf & ControlChars.CrLf & ControlChars.CrLf
        EmailForm.HTMLMessage = " "

        EmailForm.ShowDialog()
        Visible = True
        Activate()
        Me.BringToFront()

        ' Cancel or Ignore abandons the run before anything is sent.
        If EmailForm.DialogResult = DialogResult.Cancel Or EmailForm.DialogResult = DialogResult.Ignore Then
            notePanel.Visible = False
            EmailForm.Attachments = Nothing
            Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If
        notePanel.Visible = True
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Application.DoEvents()


        bcc = ""
        emailsinerr = ""

        J = 0
        CNT = 0
        CNTend = 0
        ' SelectedIndices are 0-based list rows, hence the J + 1 when reading custtemparay0.
        For Each J In custlist.SelectedIndices
            CNTend = CNTend + 1
            Label16.Text = "Emailed Sending No. " + CNTend.ToString + " of " + custlist.SelectedIndices.Count.ToString
            Application.DoEvents()

            Dim testvar As Boolean
            Dim emailAddress As String = custtemparay0(J + 1).email0
            ' emailTest changes emailAddress in place, so the address added to bcc is the trimmed
            ' form with spaces removed.
            emailTest(emailAddress, testvar)


            If testvar Then
                CNT = CNT + 1
                If bcc > "" Then
                    bcc = bcc & "," & emailAddress
                Else
                    bcc = bcc + emailAddress
                End If
            End If
                ' A batch goes out when it holds 25 valid addresses, or at the last one selected
                ' (with or without an address of its own). Addresses with no "@" are skipped and
                ' do not count toward the 25.
                If (CNT = 25 Or CNTend = custlist.SelectedIndices.Count) And bcc > "" Then
Redo:
                    ' redone is reset before each send, so the batch is resent only if redone
                    ' becomes 1 during the send or the wait.
                    redone = 0
                    mailSent = False
                    EmailForm.Refresh()
                    ' The To field is a single space and the recipients go in Bcc, so no one sees
                    ' the other addresses. The running count CNTend is appended to the body.
                    If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message & CNTend.ToString,
                                               EmailForm.HTMLMessage, EmailForm.FromTxt.Text,
                                               " ", bcc, EmailForm.SubjectTxt.Text, EmailForm.Attachments) Then
                        ' A True result is handled as a failure: Rub is shown and the batch's
                        ' addresses are added to emailsinerr for the report at the end.
                        MsgBox(Rub)
                        timedelay(timeperiod)
                        emailsinerr = emailsinerr + Chr(10) + Chr(13) + bcc
                        mailSent = True
                    End If
                    ' Pumps messages until mailSent is True. The failure branch sets it directly,
                    ' so on that path the loop ends at once.
                    Do Until mailSent
                        System.Windows.Forms.Application.DoEvents()
                    Loop
                    timedelay(timeperiod)
                    ' After the pause the batch is cleared. For 60 valid selections the sends
                    ' happen at the 25th, 50th and 60th address.
                    If redone = 1 Then GoTo Redo
                    CNT = 0
                    bcc = ""
                End If
        Next J
        ' The optional copy goes to the sender, and its subject is built from custrec0, which
        ' holds whatever record was last loaded.
        If EmailForm.copyCk.Checked Then
            Dim subj As String = "Sent: " + Trim(custrec0.name0)
            If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message,
                                       EmailForm.HTMLMessage, EmailForm.FromTxt.Text, EmailForm.FromTxt.Text,
                                       " ", "(COPY) " & subj & " / " + EmailForm.SubjectTxt.Text, EmailForm.Attachments) Then
                MsgBox("ERROR in sending email 'COPY' please check " + Rub + " settings", vbCritical, "EMAIL ERROR")
            End If
        End If
        notePanel.Visible = False
        Cursor = System.Windows.Forms.Cursors.Default
        ' Lists every batch that failed, because one bad address fails its whole group of up to
        ' 25.
        If emailsinerr > "" Then
            DialogemailErr.Show()
            DialogemailErr.TextBox.Text = "EMAILS are sent in groups of 25 please check for Punctuation ERRORS in groups!" +
            ControlChars.Lf + ControlChars.Cr +
           "As 1 or more addresses are mistyped or invalid." + ControlChars.Lf + ControlChars.Cr +
            emailsinerr + ControlChars.Lf + ControlChars.Cr
        End If
        EmailForm.Attachments = Nothing
        notePanel.Visible = False
        Cursor = System.Windows.Forms.Cursors.Default
        custlist.Focus()
    End Sub
    ''' <summary>
    ''' Busy-waits while pumping messages so the form stays responsive. A sec of 0 or less returns
    ''' at once.
    ''' </summary>
    Public Sub timedelay(ByVal sec As Integer)
        Dim Watch As New Stopwatch
        Watch.Start()
        Do While Watch.Elapsed.TotalSeconds < sec
            Application.DoEvents()
        Loop
    End Sub
    Public Sub emailTest(ByRef Eaddress As String, ByRef asTrue As Boolean)
        'CHECKS TO SEE IF EMAIL HAS AN @ SIGN IF NOT IT RETURNED AS NO EMAIL'
        If InStr(Eaddress, "@") = 0 Then
            asTrue = False
            Exit Sub
        End If
        'CHECKS TO SEE IF ANY INVALID CHARACTERS ARE IN EMAIL LIST'
        Dim tstring As String = ""
        ' Outer spaces are trimmed first, and the loop below drops any inner spaces.
        Eaddress = Trim(Eaddress)
        For B = 1 To Len(Eaddress)
            Dim ascii As String = Mid(Eaddress, B, 1)
            If ascii = " " Then GoTo tnext

            tstring = tstring & ascii
tnext:
        Next
        Eaddress = tstring
        asTrue = True
    End Sub


End Class
