''' <summary>
''' The creditor account behind the tax, wage and super payments (Snamedata.bw3 record custnum).
''' The caller loads custrec0, cmemo0, notes0, custbank0 and contactaray0 and locks the record
''' before ShowDialog; OK writes them back and clears the lock, Exit clears the lock only.
''' </summary>
Partial Class custInputForm

    Private Sub custInputForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = CurDir() & "/ Wages - " & bizName
        ' mainpanel has to fill the form because ResizeNoteBut enlarges Notepanel to
        ' mainpanel.ClientSize.
        mainpanel.Dock = DockStyle.Fill
    End Sub

    ''' <summary>
    ''' The form is reused and only hidden, so the boxes reload from custrec0, cmemo0, notes0 and
    ''' custbank0 each time it becomes visible; hiding skips the reload.
    ''' </summary>
    Private Sub custInputForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then
            ' Under Mono a modal form that only hides itself does not end ShowDialog.
            If Me.Modal AndAlso Me.DialogResult = DialogResult.None Then Me.DialogResult = DialogResult.Cancel
            ' Nothing reloads while the form is hidden, which leaves the boxes as they were until
            ' the next show.
            Exit Sub
        End If
        topLabel.Text = "Creditor Account " & custnum.ToString
        namebox.Text = Trim(custrec0.name0)
        Firstbox.Text = Trim(custrec0.first0)
        Contactbox.Text = Trim(custrec0.contact0)
        contactNumbox.Text = Trim(custrec0.contactNum0)
        Addressbox1.Text = Trim(custrec0.add0)
        citybox1.Text = Trim(custrec0.city0)
        Pcodebox1.Text = Trim(custrec0.post0)
        AddressBox2.Text = Trim(custrec0.Dadd0)
        cityBox2.Text = Trim(custrec0.Dcity0)
        PcodeBox2.Text = Trim(custrec0.Dpost0)
        ' Flag "1" marks the second address as the mailing one, and the two option buttons always
        ' stay opposite.
        mailOpt2.Checked = custrec0.add2Tag0 = "1"
        mailOpt1.Checked = Not mailOpt2.Checked
        phbox.Text = Trim(custrec0.ph0)
        Faxbox.Text = Trim(custrec0.fax0)
        mobBox.Text = Trim(custrec0.MOB0)
        EmailBox.Text = Trim(custrec0.email0)
        taxbox.Text = Trim(custrec0.taxnum0)
        Termsbox.Text = Trim(custrec0.term0)
        MDBox.Text = Trim(custrec0.md0)
        acctbox.Text = Trim(custrec0.credact0)
        CodeBox.Text = Trim(custrec0.code0)
        SpareBox.Text = Trim(custrec0.spare10)
        PointBALBox.Text = Trim(custrec0.pointBAL0)
        LinkBox.Text = Trim(custrec0.LINK0)
        ' The flag fields hold "1" for checked; any other value, blank included, loads as
        ' unchecked.
        payActCk.Checked = custrec0.ActToPay0 = "1"
        LastDatebox.Text = Trim(custrec0.lastdate0)
        LastINVbox.Text = Trim(custrec0.lastinv0)
        docCk.Checked = custrec0.doc0 = "1"
        SFSFck.Checked = custrec0.SMSF0 = "1"
        WebBox.Text = Trim(custrec0.SupWAdd0)
        USIbox.Text = Trim(custrec0.spare20)
        ' The super fund details (SMSF, web address, USI) show for a super creditor ("S").
        SFSFck.Visible = UCase(custrec0.employtag0) = "S"
        WebBox.Visible = SFSFck.Visible
        webLable.Visible = SFSFck.Visible
        USIbox.Visible = SFSFck.Visible
        ' The first character of TextMemo0 is a flag and the rest is the memo text. The added
        ' space gives a short memo a first character, so "*Call first" loads as "Call first" with
        ' MemoCk ticked.
        memoBox.Text = Trim(Mid(cmemo0.TextMemo0 & " ", 2))
        MemoCk.Checked = Mid(cmemo0.TextMemo0 & " ", 1, 1) = "*"
        notesbox.Text = Trim(notes0.TextNotes0)
        ABAck.Checked = custbank0.useAba0 = "1"
        bsbnameBox.Text = Trim(custbank0.CustBankActName0)
        ' BsbAcct0 keeps the BSB in its first seven characters and the account after it, as okbut
        ' writes it. For example, "123-4561234567" splits into "123-456" and "1234567".
        bsbNoBox.Text = Mid(Trim(custbank0.BsbAcct0), 1, 7)
        bankactbox.Text = Trim(Mid(Trim(custbank0.BsbAcct0), 8))
        ' Focus starts on the name, the only required field.
        namebox.Focus()
    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        ' A blank name stops the save, and the form stays open with nothing written.
        If Trim(namebox.Text) = "" Then MsgBox("Creditor Name not entered") : Exit Sub
        custrec0.name0 = BCaseF(Trim(namebox.Text))
        custrec0.first0 = BCaseF(Trim(Firstbox.Text)) & " "
        custrec0.contact0 = BCaseF(Trim(Contactbox.Text)) & " "
        ' A blank or non-numeric contact number gives Val 0, so it is stored as "1".
        If Val(contactNumbox.Text) < 1 Then contactNumbox.Text = "1"
        custrec0.contactNum0 = Trim(contactNumbox.Text)
        custrec0.add0 = BCaseF(Trim(Addressbox1.Text)) & " "
        custrec0.city0 = BCaseF(Trim(citybox1.Text)) & " "
        custrec0.post0 = Trim(Pcodebox1.Text) & " "
        custrec0.Dadd0 = BCaseF(Trim(AddressBox2.Text)) & " "
        custrec0.Dcity0 = BCaseF(Trim(cityBox2.Text)) & " "
        custrec0.Dpost0 = Trim(PcodeBox2.Text) & " "
        If mailOpt2.Checked Then custrec0.add2Tag0 = "1" Else custrec0.add2Tag0 = "0"
        custrec0.ph0 = Trim(phbox.Text) & " "
        custrec0.fax0 = Trim(Faxbox.Text) & " "
        custrec0.MOB0 = Trim(mobBox.Text) & " "
        custrec0.email0 = LCase(Trim(EmailBox.Text)) & " "
        custrec0.taxnum0 = Trim(taxbox.Text) & " "
        custrec0.term0 = Trim(Termsbox.Text)
        custrec0.md0 = Trim(MDBox.Text)
        custrec0.credact0 = Trim(acctbox.Text) & " "
        custrec0.code0 = Trim(CodeBox.Text) & " "
        custrec0.spare10 = Trim(SpareBox.Text) & " "
        ' The point balance is written in a fixed pattern. For example, 12.5 becomes
        ' "0000000012.50", and text that is not a number becomes "0000000000.00".
        custrec0.pointBAL0 = Format(Val(PointBALBox.Text), "#0000000000.00")
        ' Str puts a leading space before a positive number and Trim removes it, so "abc" stores
        ' "0" and " 42 " stores "42".
        custrec0.LINK0 = Trim(Str(Val(LinkBox.Text)))
        ' The pay-to-account flag is kept only while a link number above zero exists. Unticking
        ' it, or clearing the link, stores "0".
        If Val(LinkBox.Text) > 0 And payActCk.Checked Then custrec0.ActToPay0 = "1" Else custrec0.ActToPay0 = "0"
        custrec0.lastdate0 = Trim(LastDatebox.Text) & " "
        custrec0.lastinv0 = Trim(LastINVbox.Text) & " "
        If docCk.Checked Then custrec0.doc0 = "1" Else custrec0.doc0 = "0"
        If SFSFck.Checked Then custrec0.SMSF0 = "1" Else custrec0.SMSF0 = "0"
        custrec0.SupWAdd0 = Trim(WebBox.Text) & " "
        custrec0.spare20 = Trim(USIbox.Text) & " "
        custrec0.rate0 = "C"
        ' A blank or zero category is given "1".
        If Val(custrec0.ccat0) = 0 Then custrec0.ccat0 = "1"
        ' Clearing locktag0 here releases the lock that the caller took before ShowDialog.
        custrec0.locktag0 = "0"
        ' The "*" or space written first is the flag that the load reads back from the first
        ' character.
        If MemoCk.Checked Then cmemo0.TextMemo0 = "*" & Trim(memoBox.Text) Else cmemo0.TextMemo0 = " " & Trim(memoBox.Text)
        ' The memo is padded or cut to exactly 256 characters, which matches the 256 record length
        ' used when SNameMemo.bw1 is saved.
        cmemo0.TextMemo0 = Mid(cmemo0.TextMemo0 & Space(256), 1, 256)
        notes0.TextNotes0 = Trim(notesbox.Text) & " "
        If ABAck.Checked Then custbank0.useAba0 = "1" Else custbank0.useAba0 = "0"
        custbank0.CustBankActName0 = Trim(bsbnameBox.Text) & " "
        ' The BSB is rebuilt from its first three and last three characters. Math.Abs drops the
        ' minus that Right picks up from a dash, so "123-45" becomes "123-045" and an empty box
        ' becomes "000-000".
        bsbNoBox.Text = Format(Val(Mid(Trim(bsbNoBox.Text), 1, 3)), "000") & "-" & Format(Math.Abs(Val(Microsoft.VisualBasic.Right(Trim(bsbNoBox.Text), 3))), "000")
        ' The BSB is placed first at seven characters so that the load can split it at character
        ' 8.
        custbank0.BsbAcct0 = Trim(bsbNoBox.Text) & Trim(bankactbox.Text) & " "
        ' Each of the five files is written at record custnum, and the last argument matches that
        ' file's record length.
        saveone("Snamedata.bw3", 0, custnum, 9, custln)
        saveone("SNameMemo.bw1", 0, custnum, 31, 256)
        saveone("SNameNote.bw1", 0, custnum, 32, 2000)
        saveone("SNamebank.bw1", 0, custnum, 14, 128)
        saveone("SNamecont.bw1", 0, custnum, 13, 750)
        ' The in-memory creditor list is updated only when it is loaded and custnum lies within
        ' its bounds.
        If custaray0 IsNot Nothing AndAlso custnum <= UBound(custaray0) Then custaray0(custnum) = custrec0
        ' DialogResult is set to OK before Hide, so the hide handler leaves it as OK and does not
        ' change it to Cancel.
        Me.DialogResult = DialogResult.OK
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Exit, texitbut and Escape all come here. Answering No keeps the form open with its edits.
    ''' </summary>
    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click, texitbut.Click
        If MsgBox("You are about to Abort changes" & Chr(13) & "Press Yes to Abort Changes", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub
        custrec0.locktag0 = "0"
        ' custrec0 has not been changed from the boxes on this path, so this save writes the
        ' record as loaded with only the lock cleared.
        saveone("Snamedata.bw3", 0, custnum, 9, custln)
        Me.DialogResult = DialogResult.Cancel
        Me.Hide()
    End Sub

    Private Sub helpBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ABAck.MouseEnter,
            AddressBox2.Enter, AddressBox2.MouseEnter, Addressbox1.Enter, Addressbox1.MouseEnter, CodeBox.Enter, CodeBox.MouseEnter,
            Contactbox.Enter, Contactbox.MouseEnter, Docbut.Enter, Docbut.MouseEnter, EmailBox.Enter, EmailBox.MouseEnter, Emailbut.Enter,
            Emailbut.MouseEnter, Faxbox.Enter, Faxbox.MouseEnter, Firstbox.Enter, Firstbox.MouseEnter, LastDatebox.Enter, LastDatebox.MouseEnter,
            LastINVbox.Enter, LastINVbox.MouseEnter, LinkBox.Enter, LinkBox.MouseEnter, MDBox.Enter, MDBox.MouseEnter, MemoCk.Enter,
            MemoCk.MouseEnter, PcodeBox2.Enter, PcodeBox2.MouseEnter, Pcodebox1.Enter, Pcodebox1.MouseEnter, PointBALBox.Enter,
            PointBALBox.MouseEnter, ResizeNoteBut.Enter, ResizeNoteBut.MouseEnter, SpareBox.Enter, SpareBox.MouseEnter, Termsbox.Enter,
            Termsbox.MouseEnter, Tminbut.Enter, Tminbut.MouseEnter, USIbox.MouseEnter, WebBox.MouseEnter, bankactbox.Enter, bankactbox.MouseEnter,
            bsbNoBox.Enter, bsbNoBox.MouseEnter, bsbnameBox.Enter, bsbnameBox.MouseEnter, cityBox2.Enter, cityBox2.MouseEnter, citybox1.Enter,
            citybox1.MouseEnter, docCk.Enter, docCk.MouseEnter, exitbut.Enter, exitbut.MouseEnter, helpBut.Enter, helpBut.MouseEnter,
            mailOpt1.Enter, mailOpt1.MouseEnter, mailOpt2.Enter, mailOpt2.MouseEnter, memoBox.Enter, memoBox.MouseEnter, mobBox.Enter,
            mobBox.MouseEnter, namebox.Enter, namebox.MouseEnter, notesbox.Enter, notesbox.MouseEnter, nowbut.Enter, nowbut.MouseEnter,
            okbut.Enter, okbut.MouseEnter, payActCk.MouseEnter, phbox.Enter, phbox.MouseEnter, swapBut.Enter, swapBut.MouseEnter, taxbox.Enter,
            taxbox.MouseEnter, texitbut.Enter, texitbut.MouseEnter, tmaxbut.Enter, tmaxbut.MouseEnter
        ' The Tag of each control holds its one-line help.
        helpbox.Text = CStr(sender.Tag)
    End Sub

    ''' <summary>
    ''' This one handler serves the text boxes of the form, so every box navigates the same way.
    ''' </summary>
    Private Sub namebox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles namebox.KeyDown,
            AddressBox2.KeyDown, Addressbox1.KeyDown, CodeBox.KeyDown, Contactbox.KeyDown, EmailBox.KeyDown, Faxbox.KeyDown, Firstbox.KeyDown,
            LastDatebox.KeyDown, LastINVbox.KeyDown, LinkBox.KeyDown, MDBox.KeyDown, PcodeBox2.KeyDown, Pcodebox1.KeyDown, PointBALBox.KeyDown,
            SpareBox.KeyDown, Termsbox.KeyDown, USIbox.KeyDown, WebBox.KeyDown, bankactbox.KeyDown, bsbNoBox.KeyDown, bsbnameBox.KeyDown,
            cityBox2.KeyDown, citybox1.KeyDown, memoBox.KeyDown, mobBox.KeyDown, notesbox.KeyDown, phbox.KeyDown, taxbox.KeyDown
        ' Enter and Down move on, Up moves back; in the memo and notes Enter stays a new line.
        If (e.KeyData = Keys.Enter And Not sender Is memoBox And Not sender Is notesbox) Or e.KeyData = Keys.Down Then
            ' The arguments are forward, tab stops only, nested controls and wrap, so the last box
            ' moves on to the first. Down moves on even in the memo and notes.
            Me.SelectNextControl(sender, True, True, True, True)
            ' SuppressKeyPress stops the key from also reaching the text box, so Enter adds no
            ' line and makes no beep.
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            ' Up moves backward with the same rules.
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub custInputForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F1 opens the help page, and Escape goes through the same abort question as Exit.
        If e.KeyCode = Keys.F1 Then helpBut_Click(sender, e)
        If e.KeyCode = Keys.Escape Then exitbut_Click(sender, e)
    End Sub

    Private Sub namebox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles namebox.Leave, Firstbox.Leave,
            Contactbox.Leave, Addressbox1.Leave, citybox1.Leave, AddressBox2.Leave, cityBox2.Leave
        ' Names and addresses are recased as focus leaves, so the box already shows what okbut
        ' will store.
        sender.Text = BCaseF(Trim(sender.Text))
    End Sub

    Private Sub EmailBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailBox.Leave
        EmailBox.Text = LCase(Trim(EmailBox.Text))
    End Sub

    ''' <summary>M(onthly) or D(ays) terms: one upper-case letter.</summary>
    Private Sub MDBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MDBox.Leave
        ' Only the first character is kept, in upper case; for example, " days" becomes "D".
        MDBox.Text = UCase(Mid(Trim(MDBox.Text), 1, 1))
    End Sub

    Private Sub LinkBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkBox.Leave, LastINVbox.Leave
        sender.Text = Trim(sender.Text)
    End Sub

    Private Sub PcodeBox2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PcodeBox2.Leave
        ' Only the second postcode is put through cleannumber.
        PcodeBox2.Text = cleannumber(PcodeBox2.Text)
    End Sub

    ''' <summary>A BSB is kept as 123-456.</summary>
    Private Sub bsbNoBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bsbNoBox.Leave
        ' When cleannumber leaves six characters, they are split 3-3, so "123456" shows as
        ' "123-456". Other lengths stay as typed until okbut formats them.
        If Len(cleannumber(bsbNoBox.Text)) = 6 Then bsbNoBox.Text = Mid(cleannumber(bsbNoBox.Text), 1, 3) & "-" & Mid(cleannumber(bsbNoBox.Text), 4, 3)
    End Sub

    Private Sub swapBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swapBut.Click
        ' The postal and second address boxes trade places. The mailing option is left as it is.
        Dim a As String = Addressbox1.Text, c As String = citybox1.Text, p As String = Pcodebox1.Text
        Addressbox1.Text = AddressBox2.Text : citybox1.Text = cityBox2.Text : Pcodebox1.Text = PcodeBox2.Text
        AddressBox2.Text = a : cityBox2.Text = c : PcodeBox2.Text = p
    End Sub

    Private Sub nowbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nowbut.Click
        ' Today's date is entered in day/month/year order.
        LastDatebox.Text = Format(Now, "dd/MM/yyyy")
    End Sub

    Private Sub docCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles docCk.CheckedChanged
        ' The colour shows at a glance whether the document flag is set.
        If docCk.Checked Then docCk.ForeColor = Color.DarkRed Else docCk.ForeColor = Color.Indigo
    End Sub

    Private Sub Docbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Docbut.Click
        docmanform.listNameLabel.Text = "For " & Trim(namebox.Text)
        ' Activate brings this form back in front once the dialog closes, as it also does after
        ' the email form.
        docmanform.ShowDialog()
        Activate()
    End Sub

    Private Sub Emailbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Emailbut.Click
        EmailForm.To = Trim(EmailBox.Text)
        EmailForm.From = Trim(pinSetup0.EmailAdd0)
        EmailForm.Subject = Trim(bizName)
        EmailForm.Message = " To " & Trim(Contactbox.Text)
        EmailForm.ShowDialog()
        Activate()
    End Sub

    Private Sub phbox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles phbox.MouseDoubleClick, mobBox.MouseDoubleClick
        ' The number that was double-clicked, from the phone or mobile box, is dialled through the
        ' port and baud rate in pinSetup0.
        Call DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)
    End Sub

    Private Sub spellnoteBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spellnoteBut.Click
        ' The spell check covers the notes box only.
        C1Spell1.CheckTyping(notesbox)
    End Sub

    Private Sub ResizeNoteBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResizeNoteBut.Click
        ' The notes panel opens to the whole form and back.
        If Notepanel.Height < 300 Then
            Notepanel.Location = New Point(0, 0) : Notepanel.Size = mainpanel.ClientSize
        Else
            ' The panel returns to its small place beside the fields.
            Notepanel.Location = New Point(494, 11) : Notepanel.Size = New Size(261, 238)
        End If
        ' The panel is brought to the front so that, when enlarged, it lies over the other
        ' controls of mainpanel.
        Notepanel.BringToFront()
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("wagecred.htm")
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        ' The maximize button switches between maximized and normal.
        If Me.WindowState = FormWindowState.Maximized Then Me.WindowState = FormWindowState.Normal Else Me.WindowState = FormWindowState.Maximized
    End Sub

End Class
