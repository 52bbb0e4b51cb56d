' Implements the search and row-action side of the employee list form. The find panel collects a
' search string and a set of field checkboxes. findOkBut and SubFindBut store the uppercased text,
' set employfindList and subfind, and re-run the form's VisibleChanged handler. finddatasub
' filters either the full array employaray0 (subfind 0) or the current results employtemparay0
' (subfind 1) back into employtemparay0, with employtempendi as the count. List row n maps to
' employtemparay0(n + 1), and the row actions use that entry's employnum0 to load the record from
' employdata7.bw1 before opening documents, selecting or emailing.
Imports wages.wageModule
Imports System.IO.Path
Imports System.IO.StreamReader
Imports System.Security
Imports System.Data.OleDb
Imports System.Security.Permissions
Imports System.Security.AccessControl
Imports RareFind.DigitalDocumentCreation 'namespace
Imports wages.ClassMain
Imports C1.Win.C1Spell

Partial Public Class employForm
    Inherits System.Windows.Forms.Form


#Region "find"

    Private Sub findsavebut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles findsavebut.Click
        ' Each checkbox is stored as the string "1" or "0" in CompSetup0, so the chosen search
        ' fields persist between sessions.
        If FirstCk.Checked Then CompSetup0.findFirstName0 = "1" Else CompSetup0.findFirstName0 = "0"
        If NameCk.Checked Then CompSetup0.findName0 = "1" Else CompSetup0.findName0 = "0"
        If AddCk.Checked Then CompSetup0.findAddress0 = "1" Else CompSetup0.findAddress0 = "0"
        If cityCk.Checked Then CompSetup0.findCity0 = "1" Else CompSetup0.findCity0 = "0"
        If PostCk.Checked Then CompSetup0.findPostCode0 = "1" Else CompSetup0.findPostCode0 = "0"
        If PhCk.Checked Then CompSetup0.findPhone0 = "1" Else CompSetup0.findPhone0 = "0"
        If titleCk.Checked Then CompSetup0.findContact0 = "1" Else CompSetup0.findContact0 = "0"
        If SpouseCk.Checked Then CompSetup0.findSpare0 = "1" Else CompSetup0.findSpare0 = "0"
        If TfileCk.Checked Then CompSetup0.findCode0 = "1" Else CompSetup0.findCode0 = "0"
        If MobCk.Checked Then CompSetup0.findmob0 = "1" Else CompSetup0.findmob0 = "0"
        If EmailCk.Checked Then CompSetup0.findemail0 = "1" Else CompSetup0.findemail0 = "0"
        ' The file name includes computer, so each machine keeps its own search field choices.
        Call saveone("wageSetup" + computer + ".fil", 0, 1, 7, CompSetupLn)
    End Sub

    Private Sub findBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findBut.Click, Button4.Click
        ' Pending tag-to-pay changes are applied before searching, and the flag is cleared so they
        ' are not applied twice.
        If changetag1 = 1 Then TagToPayBut_Click(Nothing, Nothing) : changetag1 = 0

        ' A new search always starts from the full employee array; only SubFindBut narrows the
        ' current results.
        subfind = 0
        listPanel.Enabled = False
        payPanel.Enabled = False
        findPanel.Visible = True
        ' Selecting all the old text lets typing replace the previous search in one step.
        findTextBox.SelectAll()
        findTextBox.Select()

    End Sub


    Private Sub FindExitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindExitBut.Click
        ' Closing the panel leaves FindText and employfindList unchanged, so the list keeps
        ' whatever filter it already had.
        employlist.Enabled = True

        listPanel.Enabled = True
        findPanel.Visible = False
        payPanel.Enabled = True
    End Sub

    Private Sub findOkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findOkBut.Click
        employlist.Enabled = True
        listPanel.Enabled = True
        findPanel.Visible = False
        ' Both the search text and the text built by GetDataStringf are uppercased, so matching
        ' ignores case.
        FindText = UCase(Trim(findTextBox.Text))
        employfindList = 1
        subfind = 0
        Call employForm_VisibleChanged(0, e)
    End Sub
    Private Sub SubFindBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubFindBut.Click
        employlist.Enabled = True
        listPanel.Enabled = True
        findPanel.Visible = False
        FindText = UCase(Trim(findTextBox.Text))
        employfindList = 1
        ' With subfind = 1, finddatasub reads from employtemparay0, so this search runs only
        ' within the rows already listed.
        subfind = 1
        Call employForm_VisibleChanged(0, e)

    End Sub


    Sub finddatasub()

        ' findaray0 becomes the source for both modes. Arrays are reference types, so in the
        ' subfind case findaray0 and employtemparay0 are the same array. Filtering in place still
        ' works because the write index employtempendi never passes the read index I.
        If subfind = 0 Then
            findendi = employendi : ReDim findaray0(findendi) : findaray0 = employaray0
        Else
            findendi = employtempendi : ReDim findaray0(findendi) : findaray0 = employtemparay0
        End If

        Dim term As Integer

        ' In normal list mode, all rows are kept except blank names, the "[ Blank ]" placeholder,
        ' and (when HideUnemployCk is ticked) entries with salarytype0 of 0. Index 0 is never
        ' used; rows start at 1.
        If employfindList = 0 Then
            employtempendi = 0
            toplabel.Text = "SELECT EMPLOYEE LIST "
            ' The title and the change-date button depend on whether the pay panel is showing.
            If payPanel.Visible Then toplabel.Text = "Tag Employees To Pay (Payrun " & AllSetup0.PayRunDate0 & ")" : chDateBut.Visible = True Else chDateBut.Visible = False
            exitbut.Text = "E&xit"
            exitbut.BackColor = Color.Transparent
            exitPayListBut.BackColor = Color.Transparent
            For I = 1 To findendi
                If Trim(findaray0(I).name0) = "" Then Continue For
                If Trim(findaray0(I).name0) = "[ Blank ]" Then Continue For
                If HideUnemployCk.Checked = True And Val(findaray0(I).salarytype0) = 0 Then Continue For
                employtempendi = employtempendi + 1
                employtemparay0(employtempendi) = findaray0(I)

            Next
        End If

        ' In find mode, each entry must pass the same skips plus every ticked filter below. A
        ' failed test moves on with Continue For, so the filters combine as AND.
        If employfindList = 1 Then
            employtempendi = 0
            toplabel.Text = "EMPLOYEE LIST FIND MODE "
            If payPanel.Visible Then toplabel.Text = "Find Mode: Tag To Pay (Payrun " & AllSetup0.PayRunDate0 & ")" : chDateBut.Visible = True Else chDateBut.Visible = False
            exitbut.Text = "E&xit Find"
            exitbut.BackColor = Color.OrangeRed
            exitPayListBut.BackColor = Color.OrangeRed
            For I = 1 To findendi
                If Trim(findaray0(I).name0) = "" Then Continue For
                If Trim(findaray0(I).name0) = "[ Blank ]" Then Continue For
                If HideUnemployCk.Checked = True And Val(findaray0(I).salarytype0) = 0 Then Continue For

                ' payterm0 maps to days: 1 = 7, 2 = 14, 3 = 28, 4 = 30, 5 = 1, and 0 is skipped.
                ' The next due day is PaidToDate0 plus term, and ts2 is the chosen pay date minus
                ' that day. For example, weekly and paid to day 10 gives a due day of 17. A pay
                ' date of day 13 gives -4, which is kept. Day 12 gives -5, which is dropped.
                If paydateCk.Checked Then
                    If Val(findaray0(I).payterm0) = 0 Then term = 0 : Continue For
                    If Val(findaray0(I).payterm0) = 1 Then term = 7  ' weekly
                    If Val(findaray0(I).payterm0) = 2 Then term = 14  ' fortnightly
                    If Val(findaray0(I).payterm0) = 3 Then term = 28
                    If Val(findaray0(I).payterm0) = 4 Then term = 30  ' monthly
                    If Val(findaray0(I).payterm0) = 5 Then term = 1

                    dt0 = findaray0(I).PaidToDate0
                    dt0 = dt0.AddDays(term)
                    dt1 = PayDatebox.Value
                    ts2 = (dt1 - dt0)
                    If ts2.Days < -4 Or CInt(Val(findaray0(I).payterm0)) = 0 Then Continue For
                End If


                If PaytermCk.Checked Then
                    ' TermCombo index 5 means any nonzero term. Any other index must equal
                    ' payterm0 exactly.
                    If TermCombo.SelectedIndex = 5 Then
                        If Val(findaray0(I).payterm0) = 0 Then Continue For
                    Else
                        If Val(findaray0(I).payterm0) <> TermCombo.SelectedIndex Then Continue For
                    End If
                End If
                If paytypeCk.Checked Then
                    ' payTypeCombo index 8 means any nonzero salary type. Any other index must
                    ' equal salarytype0 exactly.
                    If payTypeCombo.SelectedIndex = 8 Then
                        If Val(findaray0(I).salarytype0) = 0 Then Continue For
                    Else
                        If Val(findaray0(I).salarytype0) <> payTypeCombo.SelectedIndex Then Continue For
                    End If
                End If


                term = Val(findaray0(I).payterm0) * 7
                If Val(findaray0(I).payterm0) = 5 Then term = 1


                ' An empty FindText passes every row. Otherwise the text must occur somewhere in
                ' the joined string of ticked fields. Fields are joined without a separator, so a
                ' match can span two fields, e.g. first "JO" plus name "HN" matches "JOHN".
                If Trim(FindText) <> "" And InStr(UCase(GetDataStringf(I)), FindText) = 0 Then
                    Continue For
                End If

                employtempendi = employtempendi + 1
                employtemparay0(employtempendi) = findaray0(I)
            Next
        End If
        ' If hiding unemployed entries left nothing, the box is unticked. The list is not rebuilt
        ' in this routine.
        If HideUnemployCk.Checked = True And employtempendi = 0 Then HideUnemployCk.Checked = False


    End Sub

    ''' <summary>
    ''' Builds the searchable text for findaray0(I) by joining the ticked fields in a fixed order.
    ''' With city ticked, both city0 and State0 are included.
    ''' </summary>
    Function GetDataStringf(ByVal I As Integer) As String
        GetDataStringf = ""
        If FirstCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).first0
        If NameCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).name0
        If AddCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).add0
        If cityCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).city0 & findaray0(I).State0
        ' The postcode is padded with 50 spaces and cut to the length of FindText, so it can only
        ' match from its start. For example, FindText "30" takes "30" from post0 "3000", while
        ' "00" would not match inside it.
        If PostCk.Checked Then GetDataStringf = GetDataStringf & (Mid(findaray0(I).post0 & Space(50), 1, Len(FindText)))
        If PhCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).ph0
        If titleCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).jobtitle0
        If SpouseCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).spousename0
        If TfileCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).taxfileno0
        If MobCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).MOB0
        If EmailCk.Checked Then GetDataStringf = GetDataStringf & findaray0(I).email0

        Return GetDataStringf
    End Function


    Private Sub findTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles findTextBox.KeyDown
        ' Enter runs the search, Down moves focus to the pay date box, and Up moves to the
        ' previous control. SuppressKeyPress stops the key from also reaching the text box.
        If e.KeyData = Keys.Enter Then findOkBut_Click(Nothing, Nothing) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Down Then PayDatebox.Focus() : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True

    End Sub
    ''' <summary>
    ''' No Handles clause is attached, so this runs only if it is wired to an event elsewhere. Down
    ''' and Up step through the tab order both ways.
    ''' </summary>
    Private Sub findLetBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyData = Keys.Enter Then findOkBut_Click(Nothing, Nothing) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Down Then Me.SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True

    End Sub
    Private Sub employForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            ' Escape closes the find panel if it is open; otherwise it acts as the form's exit
            ' button.
            If findPanel.Visible Then FindExitBut_Click(0, e) : e.SuppressKeyPress = True Else texitbut_Click(0, e) : e.SuppressKeyPress = True
        End If

        ' F1 opens help.
        If e.KeyData = Keys.F1 Then helpBut_Click(0, e) : e.SuppressKeyPress = True Else
    End Sub

#End Region
    Private Sub DocBut_Click(sender As Object, e As EventArgs) Handles DocBut.Click
        ' Exactly one focused and selected row is required. The list index plus 1 gives the
        ' 1-based position in employtemparay0.
        If employlist.Items.Count < 1 Then Beep() : Exit Sub

        If employlist.FocusedItem Is Nothing Then Beep() : Exit Sub
        employlistindex = employlist.FocusedItem.Index
        If employlist.Items.Item(employlistindex).Selected = False Or employlist.SelectedIndices.Count > 1 Then MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation) : Exit Sub

        employlistnum = employlistindex + 1
        employrecnum = Val(employtemparay0(employlistnum).employnum0)
        If employrecnum = 0 Then Beep() : Exit Sub
        ' Timer1 is paused while the document dialog is modal and restarted afterwards.
        Timer1.Enabled = False
        docmanform.listNameLabel.Text = "For " & employtemparay0(employlistnum).name0
        employlist.Focus()
        Visible = False
        ' Loads the full record into employrec0, which docmanform works on.
        Call loadone("employdata7.bw1", 0, employrecnum, 10, employln)
        docmanform.returnform = 0
        docmanform.ShowDialog()
        Visible = True
        BringToFront()
        ' Copies the possibly changed doc0 back into the list entry, so the list reflects the
        ' change without reloading every employee.
        employtemparay0(employlistnum).doc0 = employrec0.doc0
        Timer1.Enabled = True
    End Sub
    Private Sub Selectbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Selectbut.Click
        If employlist.Items.Count < 1 Then Beep() : Exit Sub
        ' Focus is given to the list before FocusedItem is read.
        employlist.Focus()
        If employlist.FocusedItem Is Nothing Then Beep() : Exit Sub
        employlistindex = employlist.FocusedItem.Index
        ' A click can move focus without highlighting the row, so an unhighlighted focused row is
        ' rejected instead of acting on the wrong employee.
        If employlist.FocusedItem.Selected = False Then MsgBox("The Last employee Clicked was not Highlighted with Focus." & Chr(13) & "Please Click and Highlight the Last employee Even if it looks ok.", MsgBoxStyle.Critical, "employee list ") : Exit Sub
        If employlist.SelectedIndices.Count > 1 Then MsgBox("More than one employee was selected", MsgBoxStyle.Exclamation) : Exit Sub

        ' Both timers are stopped here and are not restarted in this routine.
        Timer1.Enabled = False
        Timer2.Enabled = False


        employlistnum = employlistindex + 1
        employrecnum = Val(employtemparay0(employlistnum).employnum0)
        If employrecnum < 1 Then Beep() : Exit Sub
        Call loadone("employdata7.bw1", 0, employrecnum, 10, employln)

        ' listreturn = 1 means the call came from listForm. The flag is cleared, that year's pay
        ' run file is loaded, and control returns to listForm. Otherwise, with the list panel
        ' showing, the single-employee view is opened.
        If listreturn = 1 Then
            listreturn = 0
            Call Loadyearpays("wages" & Trim(listyear) & ".run", payyearendi, payLn)
            listForm.Show()
            Me.Hide()

        Else
            If listPanel.Visible Then listoneBut_Click(sender, e)
        End If

    End Sub

    Private Sub Emailbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Emailbut.Click
        If employlist.Items.Count < 1 Then Beep() : Exit Sub
        If employlist.FocusedItem Is Nothing Then Beep() : Exit Sub
        employlistindex = employlist.FocusedItem.Index
        If employlist.FocusedItem.Selected = False Then MsgBox("The Last employee Clicked was not Highlighted with Focus." & Chr(13) & "Please Click and Highlight the Last employee Even if it looks ok.", MsgBoxStyle.Critical, "Invoice list ") : Exit Sub
        If employlist.SelectedIndices.Count > 1 Then MsgBox("More than one employee was selected" & Chr(13) & "Use Phone book to email more than one contact.", MsgBoxStyle.Exclamation) : Exit Sub

        employlistnum = employlistindex + 1
        employrecnum = Val(employtemparay0(employlistnum).employnum0)
        ' attachfile is cleared so no earlier attachment is carried into this email.
        attachfile = ""
        If employrecnum = 0 Then Beep() : Exit Sub
        Call loadone("employdata7.bw1", 0, employrecnum, 10, employln)
        ' The email's recipient is taken from the loaded record, not from the list copy.
        EmailForm.To = employrec0.email0
        Email()
        employlist.Focus()

    End Sub
    ''' <summary>
    ''' Shows the email dialog and sends by SMTP, or hands off to Outlook when useOutlook0 is
    ''' nonzero. The From address falls back to HEAD0(6) when no email address is set up. The SMTP
    ''' path loops: a failed send shows an error and reopens the dialog with the typed message. The
    ''' loop ends when a send succeeds or the user cancels.
    ''' </summary>
    Sub Email()
        EmailForm.lheadCk.Visible = True
        EmailForm.lheadCk.Checked = True
        EmailForm.Host = Trim(pinSetup0.EmailSMTP0) & " "
        EmailForm.From = Trim(pinSetup0.EmailAdd0) & " "
        If Trim(pinSetup0.EmailAdd0) = "" Then EmailForm.From = Trim(HEAD0(6).textdata0)


        EmailForm.Subject = "Mail From " & Trim(HEAD0(1).textdata0)
        ' Blank lines are placed ahead of the body.
        EmailForm.Message = vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf
        Do
            EmailForm.HTMLMessage = " "
            If Val(pinSetup0.useOutlook0) = 0 Then
                EmailForm.ShowDialog()
                Visible = True
                BringToFront()
                ' Cancel or Ignore leaves without sending and clears attachments and the busy
                ' display.
                If EmailForm.DialogResult = Windows.Forms.DialogResult.Cancel Or EmailForm.DialogResult = Windows.Forms.DialogResult.Ignore Then notePanel.Visible = False : EmailForm.Attachments = Nothing : Me.Cursor = Cursors.Default : Exit Sub
                notePanel.Visible = True
                Cursor = Cursors.WaitCursor
                Application.DoEvents()
                Dim ccaddress = ""
                Dim toadd = ""
                ' Text before the first comma becomes the To address, and the rest becomes CC with
                ' ", " between entries. For example, "a@x, b@y,c@z" gives To "a@x" and CC "b@y,
                ' c@z". A comma at position 0 fails the I > 0 test, so the whole text is used as
                ' To.
                I = EmailForm.ToTxt.Text.IndexOf(",") '* find comma
                If I > 0 Then
                    toadd = EmailForm.ToTxt.Text.Substring(0, I)
                    ccaddress = Trim(EmailForm.ToTxt.Text.Substring(I + 1))
                    ccaddress = Replace(ccaddress, ",", ", ")
                Else
                    toadd = EmailForm.ToTxt.Text

                End If
                ' A return value of 0 is treated as success.
                If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, toadd, ccaddress,
                    EmailForm.SubjectTxt.Text, EmailForm.Attachments) = 0 Then
                    ' When the copy box is ticked, a copy goes to the sender's own address. Its
                    ' subject is prefixed with "(COPY)", the employee name and the original
                    ' recipient. A failed copy only shows a message, since the main mail has
                    ' already gone.
                    If EmailForm.copyCk.Checked Then
                        Application.DoEvents()
                        Dim sentmessage = "Sent: " & Trim(employrec0.name0)
                        If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, EmailForm.FromTxt.Text, " ",
                                    "(COPY) " & sentmessage & " / " & EmailForm.SubjectTxt.Text & " / " & toadd, EmailForm.Attachments) <> 0 Then MsgBox("ERROR in sending email 'COPY' please check " & Rub & " settings", MsgBoxStyle.Critical, "EMAIL ERROR")

                    End If
                    notePanel.Visible = False
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Application.DoEvents()
                    Exit Do
                End If
                MsgBox("ERROR in sending mail please check the " & Rub, MsgBoxStyle.Critical, "EMAIL ERROR")
                notePanel.Visible = False
                Me.Cursor = System.Windows.Forms.Cursors.Default
                ' Keeps the user's edited text, so the next pass of the loop shows it again.
                EmailForm.Message = EmailForm.MessageTxt.Text
            Else
                ' The Outlook path sends once with a letterhead HTML body and does not retry.
                EmailForm.Message = EmailForm.letterheadhtml()
                EmailForm.attachLHeadFile = True
                EmailForm.SendOutlookEmail(Trim(EmailForm.Message) & "<BR>", EmailForm.HTMLMessage, EmailForm.To, EmailForm.Subject, EmailForm.Attachments)

                Exit Do
            End If
        Loop
        EmailForm.Attachments = Nothing
        notePanel.Visible = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub


    Private Sub employlist_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles employlist.Click
        ' On Error Resume Next makes a click with no focused item do nothing instead of raising an
        ' error.
        On Error Resume Next
        Dim I = employlist.FocusedItem.Index

        employlist.FocusedItem.Selected = True
        ' The row index plus 1 gives the matching employtemparay0 entry.
        employrecnum = Val(employtemparay0(I + 1).employnum0)
    End Sub
    Private Sub FirstCk_Enter(sender As Object, e As EventArgs) Handles MobCk.MouseEnter, NameCk.MouseEnter, cityCk.MouseEnter, MobCk.Enter, EmailCk.Enter,
         EmailCk.MouseEnter, SpouseCk.MouseEnter, SpouseCk.Enter, PaytermCk.MouseEnter, PayDatebox.MouseEnter, payTypeCombo.MouseEnter, paytypeCk.MouseEnter, paydateCk.MouseEnter,
         titleCk.MouseEnter, TermCombo.MouseEnter, AddCk.MouseEnter, PostCk.MouseEnter, PhCk.MouseEnter, FirstCk.Enter, FirstCk.MouseEnter, NameCk.Enter, cityCk.Enter,
         TfileCk.Enter, TfileCk.MouseEnter, AddCk.Enter, titleCk.Enter, PostCk.Enter, PhCk.Enter

        ' Each control's Tag holds its help text, shown when the mouse or focus enters.
        helpbox.Text = sender.tag

    End Sub
    Private Sub PhBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PhBox.MouseClick, mobbox.MouseClick, FaxBox.MouseClick
        Clipboard.Clear()
        ' A trailing space is added to the copied number.
        Clipboard.SetText(Trim(sender.text.ToString) & " ")

    End Sub
    Private Sub PhBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PhBox.MouseEnter, mobbox.MouseEnter, FaxBox.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub employlist_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles employlist.MouseDoubleClick
        Selectbut_Click(" ", e)
    End Sub
    Private Sub PhBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PhBox.MouseDoubleClick, mobbox.MouseDoubleClick, FaxBox.MouseDoubleClick

        ' Double-clicking a number dials it through the COM port and baud rate set in pinSetup0.
        Call DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)

    End Sub

    Private Sub paydateCk_CheckedChanged(sender As Object, e As EventArgs) Handles paydateCk.CheckedChanged
        ' Each filter's input control is enabled only while its checkbox is ticked.
        PayDatebox.Enabled = paydateCk.Checked


    End Sub
    Private Sub PaytermCk_CheckedChanged(sender As Object, e As EventArgs) Handles PaytermCk.CheckedChanged
        TermCombo.Enabled = PaytermCk.Checked
    End Sub
    Private Sub paytypeCk_CheckedChanged(sender As Object, e As EventArgs) Handles paytypeCk.CheckedChanged
        payTypeCombo.Enabled = paytypeCk.Checked
    End Sub
    Private Sub wageCombo_KeyDown(sender As Object, e As KeyEventArgs) Handles TermCombo.KeyDown, payTypeCombo.KeyDown

        ' Return or Right moves to the next control and Left to the previous one, so the keys do
        ' not change the combo selection.
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Right Then Me.SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Left Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True

    End Sub
    Private Sub payTypeCombo_MouseDown(sender As Object, e As MouseEventArgs) Handles TermCombo.MouseDown, payTypeCombo.MouseDown
        ' The drop-down opens on mouse down or on focus, so a choice can be made without a second
        ' click.
        sender.DroppedDown = True
    End Sub

    Private Sub payTypeCombo_Enter(sender As Object, e As EventArgs) Handles TermCombo.Enter, payTypeCombo.Enter
        sender.DroppedDown = True

    End Sub
    Sub payTabBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles payTabBut.Click
        ' The list and scroll area get a pay-mode background colour, and the pay list is opened
        ' only if it is not already showing.
        employlist.BackColor = RGB(233, 245, 223)
        scrollPanel.BackColor = RGB(233, 245, 223)
        If payPanel.Visible = False Then paylistBut_Click(Nothing, Nothing)
    End Sub


End Class
