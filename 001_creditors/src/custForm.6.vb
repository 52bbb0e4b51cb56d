' Drives the supplier list screen: the user picks a row in custlist, the row's record number is
' looked up in custtemparay0, and loadone fills the shared supplier record, contact lines and memo
' before other forms are opened. Selectbut_Click goes through listbut_Click (with nopaid set) and
' then catform and inputform; listbut_Click opens listForm; Emailbut_Click goes through EmailCust.
' The handlers share globals such as custrecnum, custlistnum, listreturn, listtype, nopaid and
' catnum, so custrecnum must be set before any loadone or saveone call that uses it.
' RecentListAadd keeps a top-first list of up to 20 opened suppliers and writes it to a
' per-computer file after each open. The remaining handlers cover search-field ticks, help text,
' scrolling buttons, dialling, clipboard copy and purchase-total reset.
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the selected supplier: after the record is loaded and its lock tag cleared, it shows
    ''' the bills list, then the category dialog, then either the input form or this form again.
    ''' </summary>
    Private Sub Selectbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Selectbut.Click
        multionly = 0
        CT = 0
        custlist.Select()
        ' Checked before FocusedItem is read, because an empty list has no focused item.
        If custlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If


        ' The focused row must also be selected and be the only selection; for example, two
        ' highlighted rows give a count of 2 and the action is refused.
        custlistindex = custlist.FocusedItem.Index
        If custlist.Items.Item(custlistindex).Selected = False Or
            custlist.SelectedIndices.Count > 1 Then
            MsgBox("Record is not selected with Focus or More than one was selected.  Please Re-Select!", vbExclamation)
            Exit Sub
        End If
        ' custtemparay0 is indexed from 1, so list row 0 maps to custtemparay0(1).
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        ' A blank or non-numeric number gives Val = 0; custrecnum is put back to 1 and nothing is
        ' opened.
        If custrecnum = 0 Then
            custrecnum = 1
            Beep()
            Exit Sub
        Else
            ' Record 1 is copied from the in-memory custaray0(1) rather than read from file, and
            ' its five contact slots (indices 0 to 4) are left empty.
            If custrecnum = 1 Then
                custrec0 = custaray0(1)
                contactaray0.cLine0 = New contactline(4) {}
            Else

                loadone("Snamedata.bw3", 0, custrecnum, 10, custln)
                ' The contact lines are cleared before the read so no lines from the previously
                ' opened supplier remain.
                contactaray0.cLine0 = New contactline(4) {}
                loadone("SNamecont.bw1", 0, custrecnum, 13, 750)
            End If
            ' Called after the load so that the recent-list entry carries this supplier's name.
            RecentListAadd()

            ' A lock tag of "1" marks the record in use; MsgBox returns 2 for Cancel, which leaves
            ' without clearing the tag.
            If custrec0.locktag0 = "1" Then
                I = MsgBox("THIS SUPPLIER IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" + Chr(13) _
                        + "THAT NO OTHER USER HAS THIS RECORD OPEN " + Chr(13) _
                        + "Press OK if safe.", MsgBoxStyle.OkCancel + MsgBoxStyle.Information)
                If I = 2 Then Exit Sub

            End If
            ' The tag is written back only for records that have a name, so blank slots in the
            ' file are not written.
            custrec0.locktag0 = "0"
            If Trim(custrec0.name0) <> "" Then _
            saveone("Snamedata.bw3", 0, custrecnum, 10, custln)
            CredNew = 1
            listreturn = 2

            ' catnum is replaced only when the stored category is positive; otherwise the previous
            ' catnum is kept.
            If Val(custrec0.ccat0) > 0 Then catnum = Val(custrec0.ccat0)
            loadone("SNameMemo.bw1", 0, custrecnum, 11, 256)
            If custrec0.nogstTag0 = "1" Then
                MsgBox("THIS CREDITOR IS TAX EXCEPT(GST)", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxSetForeground, "NOTE : ")
            End If
            ' A memo starting with "*" is shown as a popup each time the supplier is opened.
            If Mid(memo0.TextMemo0, 1, 1) = "*" Then
                MsgBox(memo0.TextMemo0, MsgBoxStyle.MsgBoxSetForeground, "Suppliers Memo")
            End If

            Me.Visible = False
            listallnum = 0
            ' nopaid = 1 makes listbut_Click skip the paid-bills question and use listtype 1; it
            ' is reset straight after the call.
            nopaid = 1
            listbut_Click(Nothing, e)
            nopaid = 0
            catform.ShowDialog()
            ' The record is read again after catform closes, so only the category field is changed
            ' by this save. For example, catnum 7 gives Str = " 7", which is trimmed and padded to
            ' "7 ".
            loadone("Snamedata.bw3", 0, custrecnum, 10, custln)
            custrec0.ccat0 = Trim(Str(catnum)) & " "
            If Trim(custrec0.name0) = "" Then
            Else
                saveone("Snamedata.bw3", 0, custrecnum, 10, custln)
            End If

            ' catexit = 0 continues to the input form; any other value brings this form back. In
            ' both cases listForm is hidden.
            If catexit = 0 Then
                listreturn = 2
                inputform.ShowDialog()
                listForm.Hide()
            Else
                Me.Visible = True
                Me.BringToFront()
                listForm.Hide()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the bills of the selected supplier in listForm. Selectbut_Click also calls this, with
    ''' nopaid = 1.
    ''' </summary>
    Public Sub listbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listbut.Click
        custlist.Select()
        CT = 0
        If custlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If


        custlistindex = custlist.FocusedItem.Index
        If custlist.Items.Item(custlistindex).Selected = False Or
            custlist.SelectedIndices.Count > 1 Then
            MsgBox("Record is not selected with Focus or More than one was selected.  Please Re-Select!", vbExclamation)
            Exit Sub
        End If
        custlistnum = custlistindex + 1
        ' custlinknum is set here only, from the row's LINK0 field.
        custlinknum = Val(custtemparay0(custlistnum).LINK0)
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        If custrecnum = 0 Then
            custrecnum = 1
            Beep()
            Exit Sub
        Else

            ' This first read only feeds the lock check. For records other than 1, the file is
            ' read again below.
            loadone("Snamedata.bw3", 0, custrecnum, 10, custln)
            If custrec0.locktag0 = "1" Then
                I = MsgBox("THIS SUPPLIER IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" + Chr(13) _
                        + "THAT NO OTHER USER HAS THIS RECORD OPEN " + Chr(13) _
                        + "Press OK if safe.", MsgBoxStyle.OkCancel + MsgBoxStyle.Information)
                If I = 2 Then Exit Sub

            End If
            ' For record 1, the lock check above used the file copy, but custrec0 is then replaced
            ' with custaray0(1).
            If custrecnum = 1 Then
                custrec0 = custaray0(1)
                contactaray0.cLine0 = New contactline(4) {}
            Else

                loadone("Snamedata.bw3", 0, custrecnum, 10, custln)
                contactaray0.cLine0 = New contactline(4) {}
                loadone("SNamecont.bw1", 0, custrecnum, 13, 750)

            End If
            RecentListAadd()

            custrec0.locktag0 = "0"
            If Trim(custrec0.name0) <> "" Then _
            saveone("Snamedata.bw3", 0, custrecnum, 10, custln)
            listreturn = 2
            If nopaid = 0 Then
                If (MsgBox("Do you wish to show PAID bills as well ?", vbYesNo + vbQuestion, "Show Paid Bills") = vbYes) Then
                    ' A PIN is asked only when the ledger PIN is non-zero, differs from the
                    ' creditors PIN and the bypass box is unticked. For example, ledger 1234 and
                    ' creditors 5678 with bypass unticked shows the dialog.
                    If Not Val(Trim(pinSetup0.pinLedger0)) = 0 And Not Val(pinSetup0.pinLedger0) = Val(pinSetup0.pinCredit0) And PasswordForm.bypassCk.Checked = False Then
                        ' password is preset to 10 and the dialog labels are switched for the
                        ' ledger PIN and restored afterwards. A result of 0 gives listtype 1, the
                        ' same list as answering No, and clears bypass. Any other result gives
                        ' listtype 4 and leaves bypass as the user set it, so a ticked bypass
                        ' skips the prompt on later calls.
                        password = 10
                        PasswordForm.bypassCk.Visible = True
                        PasswordForm.Label2.Text = "Ledger Pin number"
                        PasswordForm.ShowDialog()
                        PasswordForm.Label2.Text = "Creditors Pin number"
                        PasswordForm.bypassCk.Visible = False
                        If password = 0 Then
                            listtype = 1
                            PasswordForm.bypassCk.Checked = False
                        Else
                            finddata = " "
                            listtype = 4
                        End If
                    Else
                        finddata = " "
                        listtype = 4
                    End If
                Else
                    listtype = 1
                End If
            Else
                listtype = 1
            End If

            ' listForm is shown modelessly and this form hidden, so control returns here at once.
            listForm.Show()
            Me.Hide()

        End If

    End Sub
    Private Sub Emailbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Emailbut.Click
        custlist.Select()
        If custlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If


        custlistindex = custlist.FocusedItem.Index
        If custlist.Items.Item(custlistindex).Selected = False _
        Or custlist.SelectedIndices.Count > 1 Then
            MsgBox("Record is not selected with Focus or More than one was selected.  Please Re-Select!", vbExclamation)
            Exit Sub
        End If
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        ' Unlike the other handlers, a record number of 0 is not refused: record 1 is used instead
        ' and the email still proceeds.
        If custrecnum = 0 Then
            custrecnum = 1
        End If

        ' Only the main record is loaded, without contacts or memo; EmailCust needs only
        ' custrec0.email0 and name0.
        loadone("Snamedata.bw3", 0, custrecnum, 10, custln)
        RecentListAadd()

        EmailCust()

        custlist.Focus()
        Me.Activate()
        Me.BringToFront()

    End Sub
    ''' <summary>
    ''' Fills EmailForm from the setup record and the current custrec0, then sends by SMTP in a
    ''' retry loop, or by Outlook when useOutlook0 is non-zero.
    ''' </summary>
    Sub EmailCust()
        EmailForm.lheadCk.Visible = True
        EmailForm.lheadCk.Checked = True
        EmailForm.defaultbut.Visible = True
        ' A trailing space is added to Host and From. When no setup address exists, From falls
        ' back to HEAD0(6) without that space.
        EmailForm.Host = Trim(pinSetup0.EmailSMTP0) + " "
        EmailForm.From = Trim(pinSetup0.EmailAdd0) + " "
        If Trim(pinSetup0.EmailAdd0) = "" Then EmailForm.From = Trim(HEAD0(6).textdata0)

        EmailForm.To = custrec0.email0
        EmailForm.Subject = "Mail From " + Trim(HEAD0(1).textdata0)
        ' Six blank lines are placed ahead of the message body.
        EmailForm.Message = vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf

        Dim toperson As String
        Dim tominus As String

        ' The dialog is shown again after each failed send until a send succeeds or the user
        ' cancels or ignores.
        Do
            EmailForm.HTMLMessage = " "
            ' With Outlook enabled, the first pass jumps to the Outlook section and the SMTP
            ' dialog is never shown.
            If Val(pinSetup0.useOutlook0) = 0 Then
                EmailForm.ShowDialog()
                Me.Activate()

                Me.Visible = True
                Me.BringToFront()
            Else
                GoTo OutLook
            End If
            If EmailForm.DialogResult = DialogResult.Cancel Or EmailForm.DialogResult = DialogResult.Ignore Then
                notePanel.Visible = False
                EmailForm.Attachments = Nothing
                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                notePanel.Visible = True
                Me.Cursor = Cursors.WaitCursor
                Application.DoEvents()


                toperson = ""
                tominus = ""
                I = EmailForm.ToTxt.Text.IndexOf(",")
                If I > 0 Then
                    tominus = EmailForm.ToTxt.Text.Substring(0, I)
                    toperson = Trim(EmailForm.ToTxt.Text.Substring(I + 1))
                    toperson = Replace(toperson, ",", ", ")
                Else
                    tominus = EmailForm.ToTxt.Text
                End If
                ' The SMTP host comes from pinSetup0 directly, not from EmailForm.Host.
                If Not EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, tominus, toperson, EmailForm.SubjectTxt.Text, EmailForm.Attachments) = EmailForm.EmailModError.None Then
                    MsgBox("ERROR in sending mail please check the " + Rub, MsgBoxStyle.Critical, "EMAIL ERROR")
                    notePanel.Visible = False
                    Me.Cursor = Cursors.Default
                    ' The typed message is copied back so it reappears when the dialog is shown
                    ' again.
                    EmailForm.Message = EmailForm.MessageTxt.Text
                Else
                    Exit Do
                End If
            End If
        Loop

        ' The optional copy goes to the sender's own address, and the subject names the supplier
        ' and the main recipient. A failure here is only reported.
        If EmailForm.copyCk.Checked Then
            Dim mailtxt As String = "Sent: " + Trim(custrec0.name0)
            If Not EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, EmailForm.FromTxt.Text, " ", "(COPY) " + mailtxt + " / " + tominus + " / " + EmailForm.SubjectTxt.Text, EmailForm.Attachments) = EmailForm.EmailModError.None Then
                MsgBox("ERROR in sending email 'COPY' please check " + Rub + " settings", MsgBoxStyle.Critical, "EMAIL ERROR")
            End If
        End If
        notePanel.Visible = False

        Me.Cursor = Cursors.Default
        ' Skips the Outlook section and joins the shared cleanup.
        GoTo Finish

OutLook:

        ' On the Outlook path, the message body is replaced by the letterhead HTML and the
        ' letterhead file is attached.
        EmailForm.Message = EmailForm.letterheadhtml()
        EmailForm.attachLHeadFile = True
        EmailForm.SendOutlookEmail(Trim(EmailForm.Message) + "<BR>", EmailForm.HTMLMessage, EmailForm.To, EmailForm.Subject, EmailForm.Attachments)

' Cleanup shared by both paths, including the clearing of attachments so none carry over to the
' next email.
Finish:
        EmailForm.Attachments = Nothing
        notePanel.Visible = False
        Me.Cursor = Cursors.Default
        Me.Activate()
        Me.BringToFront()

    End Sub
    Private Sub custlist_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles custlist.DoubleClick
        ' Double-click acts as Select only while listPanel is enabled.
        If listPanel.Enabled = True Then Selectbut_Click(" ", e)
    End Sub
    Private Sub custlist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles custlist.Click
        Dim selectitem As Integer
        ' Resume Next covers a click that leaves no focused item, in which case custrecnum is not
        ' changed.
        On Error Resume Next
        selectitem = custlist.FocusedItem.Index
        custrecnum = Val(custtemparay0(selectitem + 1).custnum0)

    End Sub

    Private Sub FirstCk_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        FirstCk.MouseEnter, NameCk.MouseEnter, AddCk.MouseEnter, cityCk.MouseEnter, _
                PostCk.MouseEnter, PhCk.MouseEnter,
                 ContactCk.MouseEnter, SpareCk.MouseEnter, CodeCk.MouseEnter, MobCk.MouseEnter, EmailCk.MouseEnter,
            FirstCk.Enter, NameCk.Enter, AddCk.Enter, cityCk.Enter, _
                PostCk.Enter, PhCk.Enter,
                 ContactCk.Enter, SpareCk.Enter, CodeCk.Enter, MobCk.Enter, EmailCk.Enter
        ' Shows the hovered or focused control's Tag as help text. sender is late-bound here.
        helpbox.Text = sender.tag
    End Sub
    Private Sub PhBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        PhBox.MouseClick, FaxBox.MouseClick, mobbox.MouseClick
        Clipboard.Clear()
        ' The trailing space keeps the text non-empty, since Clipboard.SetText rejects an empty
        ' string.
        Clipboard.SetText(Trim(sender.text.ToString) + " ")
    End Sub
    Private Sub PhBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        PhBox.MouseEnter, FaxBox.MouseEnter, mobbox.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub ResetBut_Click(sender As Object, e As EventArgs) Handles ResetBut.Click
        resetPanel.Visible = True
        Me.Cursor = Cursors.WaitCursor

        ' The form is disabled only while the reset runs, and the panel, form and cursor are
        ' restored whether or not the user confirms.
        If MsgBox("You are about to Reset all Purchase totals to 0 ", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Reset Purchases") = MsgBoxResult.Ok Then
            Me.Enabled = False
            resetPurchase("Snamedata.bw3", 0, 0, custln)
        End If
        resetPanel.Visible = False
        Me.Enabled = True
        Me.Cursor = Cursors.Default
        custlist.Select()
    End Sub
    Private Sub PhBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
       PhBox.MouseDoubleClick, FaxBox.MouseDoubleClick, mobbox.MouseDoubleClick
        ' Dials the clicked number using the COM port and baud rate from setup.
        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)
    End Sub
    Private Sub findtickBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findtickBut.Click
        ' Ticks the same eleven search boxes that FirstCk_Enter handles; finduntickBut_Click
        ' clears the same set.
        FirstCk.Checked = True
        NameCk.Checked = True
        AddCk.Checked = True
        cityCk.Checked = True
        PostCk.Checked = True
        PhCk.Checked = True
        ContactCk.Checked = True
        SpareCk.Checked = True
        CodeCk.Checked = True
        MobCk.Checked = True
        EmailCk.Checked = True

    End Sub
    Private Sub finduntickBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles finduntickBut.Click
        FirstCk.Checked = False
        NameCk.Checked = False
        AddCk.Checked = False
        cityCk.Checked = False
        PostCk.Checked = False
        PhCk.Checked = False
        ContactCk.Checked = False
        SpareCk.Checked = False
        CodeCk.Checked = False
        MobCk.Checked = False
        EmailCk.Checked = False

    End Sub
    Private Sub openSBarBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openSBarBut.Click, _
        openBut.Click
        ' openSBarBut is visible only while the scroll panel is hidden, so it works as the panel's
        ' open button.
        If scrollPanel.Visible = True Then
            scrollPanel.Visible = False
            openSBarBut.Visible = True

        Else
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If
    End Sub
    Private Sub PTopBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PTopBut.Click
        ' The list is focused first so that the sent key moves the list's selection.
        custlist.Focus()
        My.Computer.Keyboard.SendKeys("{HOME}", True)
    End Sub
    Private Sub PBotBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PBotBut.Click
        custlist.Focus()
        My.Computer.Keyboard.SendKeys("{END}", True)

    End Sub
    Private Sub upBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown
        ' Each arrow and page button passes its key with custlist and Timer1 to keyRepeat on mouse
        ' down.
        keyRepeat("{UP}", custlist, Timer1)

    End Sub
    Private Sub DnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        keyRepeat("{DOWN}", custlist, Timer1)
    End Sub
    Private Sub PUpBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PUpBut.MouseDown
        keyRepeat("{PGUP}", custlist, Timer1)

    End Sub
    Private Sub PDnBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDnBut.MouseDown
        keyRepeat("{PGDN}", custlist, Timer1)

    End Sub
    Private Sub upBut_MouseUp( _
         ByVal sender As System.Object, _
         ByVal e As System.Windows.Forms.MouseEventArgs) _
         Handles upBut.MouseUp, DnBut.MouseUp, _
        PUpBut.MouseUp, PDnBut.MouseUp, LeftBut.MouseUp, RighBut.MouseUp
        ' Shared by all six scroll buttons: on release or leave, keyrept is zeroed and focus goes
        ' back to custlist.
        keyrept = 0
        custlist.Focus()
    End Sub
    Private Sub upBut_MouseLeave( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles upBut.MouseLeave, DnBut.MouseLeave, _
        PUpBut.MouseLeave, PDnBut.MouseLeave, LeftBut.MouseLeave, RighBut.MouseLeave
        keyrept = 0
        custlist.Focus()
    End Sub

    Private Sub LeftBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseDown
        keyRepeat("{LEFT}", custlist, Timer1)

    End Sub

    Private Sub RighBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RighBut.MouseDown
        keyRepeat("{RIGHT}", custlist, Timer1)

    End Sub
    Private Sub refreshBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refreshBut.Click
        Me.Cursor = Cursors.WaitCursor
        ' custendi and subfind are zeroed before the visibility handler is run again to rebuild
        ' the list.
        custendi = 0
        subfind = 0
        custForm_VisibleChanged(sender, e)
        Me.Cursor = Cursors.Default

    End Sub
    Private Sub recentList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles recentList.SelectedIndexChanged
        If recentList.SelectedIndex > -1 Then
            ' The first five characters are the zero-padded record number. Padding stops Substring
            ' from failing on short items; for example, "00042 - ..." gives 42.
            custrecnum = Val((recentList.SelectedItem.ToString + Space(5)).Substring(0, 5))
            ' An active find list is cleared so the refresh shows the full list.
            If CUSTfindList > 0 Then
                CUSTfindList = 0
                subfind = 0
            End If
            refreshBut_Click(sender, e)

        End If

    End Sub
    Public Sub RecentListAadd()
        ' Record 1 and lower are never added. A supplier is not re-added when it is already at the
        ' top, but an earlier entry for it lower down remains.
        If custrecnum > 1 Then
            If recentList.Items.Count > 0 Then
                If (custrecnum <> Val(Mid(recentList.Items(0).ToString, 1, 5))) Then recentList.Items.Insert(0, Format(custrecnum, "00000") + " - " + custrec0.name0)
            Else
                recentList.Items.Insert(0, Format(custrecnum, "00000") + " - " + custrec0.name0)
            End If
            ' One insert per call means removing the 21st item keeps the list at no more than 20
            ' entries.
            If recentList.Items.Count > 20 Then
                recentList.Items.RemoveAt(20)
            End If
            ' Every entry is rewritten, padded or cut to 35 characters, into slots 1 to Count of a
            ' file named after the computer.
            For index As Integer = 1 To recentList.Items.Count
                rcb0.recentcust0 = (recentList.Items(index - 1).ToString + Space(35)).Substring(0, 35)
                saveone("recentSupp" + computer + ".bw1", 20, index, 32, 35)
            Next

        End If
    End Sub

    Private Sub recentList_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles recentList.Enter, recentBut.MouseEnter, recentList.MouseEnter
        ' The recent list drops open on focus or hover, and its Tag is shown as help.
        recentList.DroppedDown = True
        helpbox.Text = sender.tag
    End Sub

    Private Sub DeactivateCK_CheckedChanged(sender As Object, e As EventArgs) Handles DeactivateCK.CheckedChanged

    End Sub

    Private Sub HideCk_CheckedChanged(sender As Object, e As EventArgs) Handles HideCk.CheckedChanged
    End Sub

    ''' <summary>
    ''' Keeps Hide in step with Deactivate, shows magenta when ticked, and rebuilds the list;
    ''' HideCk_MouseUp syncs the other way but does not refresh.
    ''' </summary>
    Private Sub DeactivateCK_MouseUp(sender As Object, e As MouseEventArgs) Handles DeactivateCK.MouseUp
        If DeactivateCK.Checked = True Then
            DeactivateCK.BackColor = Color.Magenta
        Else
            DeactivateCK.BackColor = Color.Transparent
        End If
        HideCk.Checked = DeactivateCK.Checked
        If HideCk.Checked = True Then
            HideCk.BackColor = Color.Magenta
        Else
            HideCk.BackColor = Color.Transparent
        End If
        refreshBut_Click(Nothing, e)

    End Sub

    Private Sub HideCk_MouseUp(sender As Object, e As MouseEventArgs) Handles HideCk.MouseUp
        If HideCk.Checked = True Then
            HideCk.BackColor = Color.Magenta
        Else
            HideCk.BackColor = Color.Transparent

        End If
        DeactivateCK.Checked = HideCk.Checked
        If DeactivateCK.Checked = True Then
            DeactivateCK.BackColor = Color.Magenta
        Else
            DeactivateCK.BackColor = Color.Transparent

        End If
    End Sub


End Class
