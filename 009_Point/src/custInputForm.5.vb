Namespace Point
Partial Public Class custInputForm
    Inherits System.Windows.Forms.Form

    ''' <summary>The boxes from custrec0, memo0, notes0 and contactaray0 (a new account starts blank).</summary>
    Private Sub custinputform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load, Me.VisibleChanged
        ' Handling VisibleChanged refills the boxes on each show, not just the first; the hide
        ' half of the change does nothing.
        If Not Visible Then Exit Sub
        ' The title shows the current directory, then the business name.
        Text = CurDir() & "\ POS - " & bizName
        mainpanel.Enabled = True
        ' CUSTNEW = 1 starts a blank record; otherwise the boxes show custrec0 as it stands.
        If CUSTNEW = 1 Then
            topLabel.Text = "Start New Customer Account " & custrecnum
            ClearcustRecord()
            ' Memo and notes start as one space.
            memo0.TextMemo0 = " " : notes0.TextNotes0 = " "
        Else
            topLabel.Text = "Change Customer Account " & custrecnum
        End If
        ' Trim removes the trailing spaces that okbut_Click adds when saving.
        namebox.Text = Trim(custrec0.name0) : Firstbox.Text = Trim(custrec0.first0) : Contactbox.Text = Trim(custrec0.contact0)
        Addressbox1.Text = Trim(custrec0.add0) : citybox1.Text = Trim(custrec0.city0) : Pcodebox1.Text = Trim(custrec0.post0)
        AddressBox2.Text = Trim(custrec0.Dadd0) : cityBox2.Text = Trim(custrec0.Dcity0) : PcodeBox2.Text = Trim(custrec0.Dpost0)
        phbox.Text = Trim(custrec0.ph0) : Faxbox.Text = Trim(custrec0.fax0) : mobBox.Text = Trim(custrec0.MOB0) : EmailBox.Text = Trim(custrec0.email0)
        Termsbox.Text = Trim(custrec0.term0) : MDBox.Text = Trim(custrec0.md0) : RateBox.Text = Trim(custrec0.rate0)
        CodeBox.Text = Trim(custrec0.code0) : SpareBox.Text = Trim(custrec0.spare10) : taxbox.Text = Trim(custrec0.taxnum0)
        KpointsBox.Text = Trim(custrec0.pointYN0) : PointBALBox.Text = Trim(custrec0.pointBAL0)
        LastINVbox.Text = Trim(custrec0.lastinv0) : LastDatebox.Text = Trim(custrec0.lastdate0) : acctbox.Text = Trim(custrec0.credact0)
        ServDaysBox.Text = Trim(custrec0.serday0) : LinkBox.Text = Trim(custrec0.LINK0) : contactNumbox.Text = Trim(custrec0.contactNum0)
        ' Val turns the limit into a plain number, so a blank limit shows "0".
        CreditBox.Text = Val(custrec0.CredLimit0).ToString
        ' checkstop is 1 only while the check box is set from the setup, marking that change as
        ' made by loading.
        checkstop = 1
        ' This setting comes from ivCompSetup0, so it is the same for every account.
        allactCk.Checked = (ivCompSetup0.allacttotals0 = "1")
        checkstop = 0
        ' Only "1" counts as deactivated.
        DeactivateCK.Checked = (custrec0.deActive0 = "1")
        ' Any non-zero add2Tag0 selects the second address option.
        If Val(custrec0.add2Tag0) <> 0 Then mailOpt2.Checked = True Else mailOpt1.Checked = True
        memoBox.Text = Trim(memo0.TextMemo0)
        notesbox.Text = Trim(notes0.TextNotes0)
    End Sub

    ''' <summary>Saves the account (typ 10), memo (11), notes (12) and contacts (13), unlocked.</summary>
    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        ' A blank name is saved as "* NO NAME *".
        If Trim(namebox.Text) = "" Then namebox.Text = "* NO NAME *"
        custrec0.custnum0 = custrecnum.ToString
        ' Most fields are saved with a trailing space added, so an empty box is stored as " ";
        ' name0, md0, rate0 and pointYN0 are stored as typed.
        custrec0.name0 = namebox.Text : custrec0.first0 = Firstbox.Text & " " : custrec0.contact0 = Contactbox.Text & " "
        custrec0.add0 = Addressbox1.Text & " " : custrec0.city0 = citybox1.Text & " " : custrec0.post0 = Pcodebox1.Text & " "
        custrec0.Dadd0 = AddressBox2.Text & " " : custrec0.Dcity0 = cityBox2.Text & " " : custrec0.Dpost0 = PcodeBox2.Text & " "
        custrec0.ph0 = phbox.Text & " " : custrec0.fax0 = Faxbox.Text & " " : custrec0.MOB0 = mobBox.Text & " " : custrec0.email0 = EmailBox.Text & " "
        custrec0.term0 = Termsbox.Text & " " : custrec0.md0 = MDBox.Text : custrec0.rate0 = RateBox.Text
        custrec0.code0 = CodeBox.Text & " " : custrec0.spare10 = SpareBox.Text & " " : custrec0.taxnum0 = taxbox.Text & " "
        custrec0.pointYN0 = KpointsBox.Text : custrec0.pointBAL0 = PointBALBox.Text & " "
        custrec0.lastinv0 = LastINVbox.Text & " " : custrec0.lastdate0 = LastDatebox.Text & " " : custrec0.credact0 = acctbox.Text & " "
        custrec0.serday0 = ServDaysBox.Text & " " : custrec0.LINK0 = LinkBox.Text & " " : custrec0.contactNum0 = contactNumbox.Text & " "
        ' Val stops at the first non-number, so "1,000" is saved as "1".
        custrec0.CredLimit0 = Val(CreditBox.Text).ToString
        If DeactivateCK.Checked Then custrec0.deActive0 = "1" Else custrec0.deActive0 = "0"
        If mailOpt2.Checked Then custrec0.add2Tag0 = "1" Else custrec0.add2Tag0 = "0"
        ' The saved record always carries a cleared lock.
        custrec0.locktag0 = "0"
        memo0.TextMemo0 = memoBox.Text & " "
        notes0.TextNotes0 = notesbox.Text & " "
        ' All four records are written at the same custrecnum, each with its own type and length,
        ' so they stay matched to one account.
        saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
        saveone("ANameMemo.bw1", 0, custrecnum, 11, 256)
        saveone("ANameNote.bw1", 0, custrecnum, 12, 2000)
        saveone("ANamecont.bw1", 0, custrecnum, 13, 750)
        ' Reset so a later exit treats the account as existing.
        CUSTNEW = 0
        ' With any other sender the record is saved and the form stays open.
        If sender Is okbut Then Hide()
    End Sub

    ''' <summary>Leaves without saving; the account's lock is cleared.</summary>
    Private Sub exitsub()
        ' A new account has no saved record to unlock, so nothing is written.
        If CUSTNEW = 0 Then
            ' The record is reloaded first, so edits in custrec0 are discarded and only the lock
            ' changes.
            loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
            custrec0.locktag0 = "0"
            saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
        End If
        CUSTNEW = 0
        Hide()
    End Sub

    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click
        exitsub()
    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        exitsub()
    End Sub

    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' A DialogResult already chosen is kept; only a bare hide becomes Cancel.
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

End Class
End Namespace
