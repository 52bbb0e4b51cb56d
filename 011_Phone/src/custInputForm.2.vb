Partial Public Class custInputForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' "A" for a customer (ActType0 "0"), "S" for a supplier: the first letter of the name,
    ''' memo, note and contact files.
    ''' </summary>
    Private Function filepre() As String
        ' Any ActType0 other than "1", including a blank, picks the customer files.
        If custrec0.ActType0 = "1" Then Return "S" Else Return "A"
    End Function

    ''' <summary>
    ''' Fills the boxes from custrec0 and the contact's memo, notes and contacts, then counts the
    ''' due and overdue invoices in the background.
    ''' </summary>
    Private Sub custInputForm_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged fires on hiding as well as showing, so this stops a hide from reloading
        ' the boxes. custrec0 must already hold the account before the form is shown, because
        ' every box below is read from it.
        If Not Visible Then Exit Sub
        ' custrecnum is the record number used by every load and save here and by the background
        ' count. It must be set before them. A non-numeric custnum0 gives 0.
        custrecnum = Val(custrec0.custnum0)
        ' ReDim without Preserve gives five fresh contact slots, 0 to 4, so the previous account's
        ' contacts are dropped before this one's are read.
        ReDim contactaray0.cLine0(4)
        ' The last two arguments, 13 and 750 here, match the saveone of the same file in
        ' okbut_Click. A change to one side must be made to the other.
        loadone(filepre() & "Namecont.bw1", 0, custrecnum, 13, 750)
        ' The memo and notes are emptied before loading, so the previous account's text is not
        ' what is left in them.
        memo0.TextMemo0 = ""
        notes0.TextNotes0 = ""
        loadone(filepre() & "NameMemo.bw1", 0, custrecnum, 11, 256)
        loadone(filepre() & "NameNote.bw1", 0, custrecnum, 12, 2000)
        With custrec0
            If .ActType0 = "1" Then topLabel.Text = "SUPPLIER" Else topLabel.Text = "CUSTOMER"
            ' Val then the "0" format drops padding and leading zeros, so " 0042" shows as 42.
            actnumbox.Text = Format(Val(.custnum0), "0")
            namebox.Text = Trim(.name0)
            Firstbox.Text = Trim(.first0)
            Contactbox.Text = Trim(.contact0)
            Addressbox1.Text = Trim(.add0)
            citybox1.Text = Trim(.city0)
            Pcodebox1.Text = Trim(.post0)
            AddressBox2.Text = Trim(.Dadd0)
            cityBox2.Text = Trim(.Dcity0)
            PcodeBox2.Text = Trim(.Dpost0)
            phbox.Text = Trim(.ph0)
            Faxbox.Text = Trim(.fax0)
            mobBox.Text = Trim(.MOB0)
            EmailBox.Text = Trim(.email0)
            Termsbox.Text = Trim(.term0)
            MDBox.Text = Trim(.md0)
            RateBox.Text = Trim(.rate0)
            taxbox.Text = Trim(.taxnum0)
            acctbox.Text = Trim(.credact0)
            LastINVbox.Text = Trim(.lastinv0)
            LastDatebox.Text = Trim(.lastdate0)
            ServDaysBox.Text = Trim(.serday0)
            CodeBox.Text = Trim(.code0)
            SpareBox.Text = Trim(.spare10)
            PointBALBox.Text = Trim(.pointBAL0)
            KpointsBox.Text = Trim(.pointYN0)
            LinkBox.Text = Trim(.LINK0)
            contactNumbox.Text = Trim(.contactNum0)
            ' The two mail options work as a pair: only add2Tag0 "1" ticks the second, and any
            ' other value ticks the first.
            mailOpt2.Checked = .add2Tag0 = "1"
            mailOpt1.Checked = Not mailOpt2.Checked
            ' The tests differ: deActive0 must be exactly 1, while doc0 ticks for any nonzero
            ' value, so "2" ticks docCk but not DeactivateCK.
            DeactivateCK.Checked = Val(.deActive0) = 1
            docCk.Checked = Val(.doc0) <> 0
            payActCk.Checked = Val(.ActToPay0) = 1
        End With
        CodeLabel.Text = Trim(AllSetup0.InvCodeName0)
        SpareLabel.Text = Trim(AllSetup0.InvSpareName0)
        memoBox.Text = Trim(memo0.TextMemo0)
        notesbox.Text = Trim(notes0.TextNotes0)
        ' The totals are blanked so the previous account's figures never show while the count
        ' runs. For suppliers no count runs, so they stay blank.
        duebox.Text = "" : oduebox.Text = "" : Totbox.Text = ""
        ' RunWorkerAsync throws if the worker is still busy, so a second opening during a count
        ' does not start another.
        If custrec0.ActType0 = "0" And Not BackgroundWorker3.IsBusy Then BackgroundWorker3.RunWorkerAsync()
        namebox.Select()
    End Sub

    ''' <summary>
    ''' This runs on a worker thread and touches no controls. It fills the shared Due, overDue,
    ''' Duecnt and Ovduecnt, which RunWorkerCompleted then shows.
    ''' </summary>
    Private Sub BackgroundWorker3_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker3.DoWork
        ' Every book of the invoice prefix list is read for this account's open invoices.
        ReDim Due(1) : ReDim overDue(1)
        ' The counts start at zero on each run, so reopening the form does not add to the last
        ' account's figures.
        Duecnt = 0 : Ovduecnt = 0
        ' Each character of the trimmed prefix list names one book: "AB" reads Ainvtop.iv3 then
        ' Binvtop.iv3. An empty list reads nothing and leaves every total at zero.
        For Each pre As Char In Trim(ivCompSetup0.ivprelist0)
            LOADInvDueTotals(pre & "invtop.iv3", 0, custrecnum, IvTopLn)
        Next
    End Sub

    Private Sub BackgroundWorker3_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker3.RunWorkerCompleted
        ' Only element 0 of each array is shown, formatted as currency in the current culture.
        duebox.Text = Format(Due(0), "c")
        oduebox.Text = Format(overDue(0), "c")
        ' The total is the sum of the two, e.g. 120.50 due and 30.00 overdue give 150.50.
        Totbox.Text = Format(Due(0) + overDue(0), "c")
        duecntLab.Text = Duecnt.ToString
        ovDueLb.Text = Ovduecnt.ToString
        totLb.Text = (Duecnt + Ovduecnt).ToString
    End Sub

    ''' <summary>
    ''' Saves the boxes into the record and its memo, notes and contacts, unlocked (locktag0 "0").
    ''' Each box gets a space on: an empty fixed-length field would be written as NULs.
    ''' </summary>
    Private Sub okbut_Click(sender As Object, e As EventArgs) Handles okbut.Click
        ' Trim makes a name of only spaces count as empty. The form stays visible, which the mail
        ' and print buttons rely on.
        If Trim(namebox.Text) = "" Then
            MsgBox("A Name has not been entered", MsgBoxStyle.Critical)
            namebox.Select()
            Exit Sub
        End If
        With custrec0
            ' The name gets no added space, since the check above has made it non-empty.
            .name0 = namebox.Text
            .first0 = Firstbox.Text & " "
            .contact0 = Contactbox.Text & " "
            .add0 = Addressbox1.Text & " "
            .city0 = citybox1.Text & " "
            .post0 = Pcodebox1.Text & " "
            .Dadd0 = AddressBox2.Text & " "
            .Dcity0 = cityBox2.Text & " "
            .Dpost0 = PcodeBox2.Text & " "
            .ph0 = phbox.Text & " "
            .fax0 = Faxbox.Text & " "
            .MOB0 = mobBox.Text & " "
            ' The address is trimmed first, so typed spaces around it are not kept.
            .email0 = Trim(EmailBox.Text) & " "
            .term0 = Termsbox.Text & " "
            .md0 = MDBox.Text & " "
            .rate0 = RateBox.Text & " "
            .taxnum0 = taxbox.Text & " "
            .credact0 = acctbox.Text & " "
            .lastinv0 = LastINVbox.Text & " "
            .lastdate0 = LastDatebox.Text & " "
            .serday0 = ServDaysBox.Text & " "
            .code0 = CodeBox.Text & " "
            .spare10 = SpareBox.Text & " "
            .pointBAL0 = PointBALBox.Text & " "
            .pointYN0 = KpointsBox.Text & " "
            .LINK0 = LinkBox.Text & " "
            .contactNum0 = contactNumbox.Text & " "
            ' The flags are written as "1" or "0". deActive0 is not written, so it keeps the value
            ' that was loaded.
            If mailOpt2.Checked Then .add2Tag0 = "1" Else .add2Tag0 = "0"
            If payActCk.Checked Then .ActToPay0 = "1" Else .ActToPay0 = "0"
            If docCk.Checked Then .doc0 = "1" Else .doc0 = "0"
            .locktag0 = "0"
        End With
        ' The memo and notes also get a trailing space. nowbut_Click strips it with RTrim, so
        ' these spaces do not pile up.
        memo0.TextMemo0 = memoBox.Text & " "
        notes0.TextNotes0 = notesbox.Text & " "
        ' The record is written first, then its memo, notes and contacts, each at the same record
        ' number custrecnum.
        saveone(filepre() & "namedata.bw3", 0, custrecnum, 10, custln)
        saveone(filepre() & "NameMemo.bw1", 0, custrecnum, 11, 256)
        saveone(filepre() & "NameNote.bw1", 0, custrecnum, 12, 2000)
        saveone(filepre() & "Namecont.bw1", 0, custrecnum, 13, 750)
        ' Hiding raises VisibleChanged. When the form is modal, ModalHide_VisibleChanged turns
        ' this hide into a Cancel result.
        Hide()
    End Sub

    Private Sub exitbut_Click(sender As Object, e As EventArgs) Handles exitbut.Click, texitbut.Click
        Hide()
    End Sub

    Private Sub Emailbut_Click(sender As Object, e As EventArgs) Handles Emailbut.Click
        ' Saves first, then mails the contact as the list's E-mail does.
        okbut_Click(sender, e)
        ' The form is still visible only when okbut_Click refused the save, so nothing is mailed
        ' for an unsaved record.
        If Visible Then Exit Sub
        custForm.EmailCust()
    End Sub

    Private Sub Printbut_Click(sender As Object, e As EventArgs) Handles Printbut.Click
        ' The record is saved before its card is printed.
        okbut_Click(sender, e)
        ' As with E-mail, a refused save leaves the form visible and nothing is printed.
        If Visible Then Exit Sub
        custForm.printcust()
    End Sub

    Private Sub Docbut_Click(sender As Object, e As EventArgs) Handles Docbut.Click
        docmanform.listNameLabel.Text = "For " + Trim(custrec0.name0)
        ' Val turns ActType0 into 0 for a customer and 1 for a supplier.
        DocManType = Val(custrec0.ActType0)
        docmanform.returnform = 0
        docmanform.ShowDialog()
        ' The tick shows whether the contact has documents now, and the save keeps it.
        docCk.Checked = docmanform.docList.Items.Count > 0
    End Sub

    ''' <summary>
    ''' Sends a memo about this contact to a user of the memo system.
    ''' </summary>
    Private Sub memoMailBut_Click(sender As Object, e As EventArgs) Handles memoMailBut.Click
        ' The memo's account line is the name and phone, separated by two spaces.
        MemoNewForm.AccountBox.Text = Trim(custrec0.name0) & "  " & Trim(custrec0.ph0)
        MemoNewForm.ShowDialog()
    End Sub

    Private Sub contactsBut_Click(sender As Object, e As EventArgs) Handles contactsBut.Click, Contactlabel.Click
        ' The box holds a 1-based number and cindex is 0-based. "3" gives 2, while a blank or "0"
        ' gives -1, which Math.Max lifts to 0.
        contactform.cindex = Math.Max(0, CInt(Val(contactNumbox.Text)) - 1)
        contactform.ShowDialog()
        ' cindex is read back after the dialog as the chosen contact. Its details overwrite the
        ' contact, phone, fax, mobile and e-mail boxes, and the number is stored 1-based again.
        Dim c As Integer = contactform.cindex
        Contactbox.Text = Trim(contactaray0.cLine0(c).contactname0)
        contactNumbox.Text = (c + 1).ToString
        phbox.Text = Trim(contactaray0.cLine0(c).cph0)
        Faxbox.Text = Trim(contactaray0.cLine0(c).cfax0)
        mobBox.Text = Trim(contactaray0.cLine0(c).cMOB0)
        EmailBox.Text = Trim(contactaray0.cLine0(c).cemail0)
    End Sub

    Private Sub spellnoteBut_Click(sender As Object, e As EventArgs) Handles spellnoteBut.Click
        ' Only the notes box is spell-checked.
        C1Spell1.CheckTyping(notesbox)
    End Sub

    Private Sub ResizeNoteBut_Click(sender As Object, e As EventArgs) Handles ResizeNoteBut.Click
        ' The notes panel toggles between filling the form and its own size. BringToFront keeps
        ' the filled panel above the other controls.
        If Notepanel.Dock = DockStyle.Fill Then Notepanel.Dock = DockStyle.None Else Notepanel.Dock = DockStyle.Fill
        Notepanel.BringToFront()
    End Sub

    Private Sub nowbut_Click(sender As Object, e As EventArgs) Handles nowbut.Click, todaybut.Click
        ' Stamps the date (and with nowbut the time) at the end of the notes.
        If sender Is nowbut Then Rub = Format(Now, "dd/MM/yyyy HH:mm") Else Rub = Format(Now, "dd/MM/yyyy")
        ' RTrim drops trailing spaces, each stamp starts on a new line, and the closing space
        ' leaves room to type after it.
        notesbox.Text = RTrim(notesbox.Text) & vbCrLf & Rub & " "
        notesbox.Select(notesbox.Text.Length, 0)
        notesbox.Focus()
    End Sub

    Private Sub swapBut_Click(sender As Object, e As EventArgs) Handles swapBut.Click
        ' The first address is held in locals so the two addresses can be swapped without losing
        ' it.
        Dim address As String = Addressbox1.Text, city As String = citybox1.Text, postcode As String = Pcodebox1.Text
        Addressbox1.Text = AddressBox2.Text : citybox1.Text = cityBox2.Text : Pcodebox1.Text = PcodeBox2.Text
        AddressBox2.Text = address : cityBox2.Text = city : PcodeBox2.Text = postcode
    End Sub

    Private Sub MapBut1_Click(sender As Object, e As EventArgs) Handles MapBut1.Click, MapBut2.Click
        ' The clicked button picks which address to search. Trim removes the outer spaces left by
        ' empty parts, and EscapeDataString encodes the rest for the Google Maps search path.
        If sender Is MapBut1 Then Rub = Addressbox1.Text & " " & citybox1.Text & " " & Pcodebox1.Text Else Rub = AddressBox2.Text & " " & cityBox2.Text & " " & PcodeBox2.Text
        loadprogramNoDir("https://www.google.com/maps/search/" + Uri.EscapeDataString(Trim(Rub)))
    End Sub

    Private Sub DeactivateCK_Click(sender As Object, e As EventArgs) Handles DeactivateCK.Click, allactCk.Click, LabelDeact.Click
        ' The tick only shows the state; it is changed in Invoicing or Creditors.
        DeactivateCK.Checked = Val(custrec0.deActive0) = 1
        LabelDeact_Click(sender, e)
    End Sub

    Private Sub phbox_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles phbox.MouseDoubleClick, mobBox.MouseDoubleClick
        ' The number is dialled exactly as shown in the double-clicked phone or mobile box, on the
        ' port and baud rate from the phone setup.
        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.Text)
    End Sub

    Private Sub helpBut_Click(sender As Object, e As EventArgs) Handles helpBut.Click
        loadhelp("phinput.htm")
    End Sub

    Private Sub tmaxbut_Click(sender As Object, e As EventArgs) Handles tmaxbut.Click
        If WindowState = FormWindowState.Maximized Then WindowState = FormWindowState.Normal Else WindowState = FormWindowState.Maximized
    End Sub

    Private Sub Tminbut_Click(sender As Object, e As EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub custInputForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' SuppressKeyPress keeps Escape and F1 from also reaching the focused control.
        If e.KeyData = Keys.Escape Then exitbut_Click(sender, e) : e.SuppressKeyPress = True
        If e.KeyData = Keys.F1 Then helpBut_Click(sender, e) : e.SuppressKeyPress = True
    End Sub

    Private Sub namebox_MouseEnter(sender As Object, e As EventArgs) Handles namebox.Enter, Firstbox.Enter, Contactbox.Enter,
        Addressbox1.Enter, citybox1.Enter, Pcodebox1.Enter, AddressBox2.Enter, cityBox2.Enter, PcodeBox2.Enter, phbox.Enter, Faxbox.Enter,
        mobBox.Enter, EmailBox.Enter, memoBox.Enter, notesbox.Enter, okbut.MouseEnter, exitbut.MouseEnter, Emailbut.MouseEnter, Docbut.MouseEnter,
        Printbut.MouseEnter, memoMailBut.MouseEnter, MapBut1.MouseEnter, MapBut2.MouseEnter, findBut.MouseEnter
        ' The help line shows the Tag of the entered box or hovered button, read late-bound
        ' through sender.
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Postcodes, phones and e-mail are left out of this list, so their case is kept as typed.
    ''' </summary>
    Private Sub namebox_Leave(sender As Object, e As EventArgs) Handles namebox.Leave, Firstbox.Leave, Contactbox.Leave, Addressbox1.Leave, citybox1.Leave, AddressBox2.Leave, cityBox2.Leave
        ' Names and addresses start each word with a capital.
        sender.Text = BCaseF(sender.Text)
    End Sub

    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' A DialogResult already set elsewhere is kept. Only an unset one becomes Cancel, and only
        ' while the form is modal.
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

End Class
