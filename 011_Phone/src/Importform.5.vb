Partial Public Class Importform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Buttons and lists also show their help on keyboard focus (Enter); most boxes show it on
    ''' mouse entry only.
    ''' </summary>
    Private Sub Importform_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles AbnRecbox.MouseEnter, Add1RecBox.MouseEnter, Add2RecBox.MouseEnter, AddSupplierOpt.MouseEnter,
        AddcustomerOpt.MouseEnter, AgeDfBox.MouseEnter, AgeRecBox.MouseEnter, BrowseBut.Enter, BrowseBut.MouseEnter,
        City1RecBox.MouseEnter, City1RecBox2.MouseEnter, City2RecBox.MouseEnter, City2RecBox2.MouseEnter,
        CrCk.MouseEnter, DiscountDfBox.MouseEnter, DiscountRecBox.MouseEnter, EmailRecBox.MouseEnter,
        FaxRecBox.MouseEnter, FieldsBox.MouseEnter, FileListBox1.Enter, FileListBox1.MouseEnter,
        FromFileBox.MouseEnter, ImportBut.Enter, ImportBut.MouseEnter, KeepPointsDfBox.MouseEnter,
        KeepPointsRecBox.MouseEnter, Label2.MouseEnter, LastInvRecBox.MouseEnter, LinkActRecBox.MouseEnter,
        MobRecBox.MouseEnter, NoteRecBox1.MouseEnter, NoteRecBox2.MouseEnter, NoteRecBox3.MouseEnter,
        NoteRecBox4.MouseEnter, PhRecBox.MouseEnter, Post1Ck.MouseEnter, Post2Ck.MouseEnter, Post2RecBox.MouseEnter,
        ServiceDfBox.MouseEnter, ServiceRecBox.MouseEnter, SpareDfBox.MouseEnter, SpareRecBox.MouseEnter,
        TabOpt.MouseEnter, TermDfBox.MouseEnter, TermRecBox.MouseEnter, Tminbut.Enter, Tminbut.MouseEnter,
        UndoButton.MouseEnter, codeDfBox.MouseEnter, codeRecBox.MouseEnter, commaOpt.MouseEnter,
        contactRecBox.MouseEnter, exitbut.Enter, exitbut.MouseEnter, fieldsList.Enter, fieldsList.MouseEnter,
        firstRecBox.MouseEnter, helpBut.Enter, helpBut.MouseEnter, loadListBut.Enter, loadListBut.MouseEnter,
        memoDfBox.MouseEnter, memoRecBox.MouseEnter, nameRecBox.MouseEnter, post1RecBox.MouseEnter, savebut.Enter,
        savebut.MouseEnter, texitbut.Enter, texitbut.MouseEnter, tmaxbut.Enter, tmaxbut.MouseEnter
        ' The help text comes from the Tag of whichever control raised the event.
        helpbox.Text = sender.tag
    End Sub

    Private Sub nameRecBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles AbnRecbox.KeyDown, Add1RecBox.KeyDown, Add2RecBox.KeyDown, AgeDfBox.KeyDown, AgeRecBox.KeyDown,
        City1RecBox.KeyDown, City1RecBox2.KeyDown, City2RecBox.KeyDown, City2RecBox2.KeyDown, DiscountDfBox.KeyDown,
        DiscountRecBox.KeyDown, EmailRecBox.KeyDown, FaxRecBox.KeyDown, FieldsBox.KeyDown, FileListBox1.KeyDown,
        FromFileBox.KeyDown, KeepPointsDfBox.KeyDown, KeepPointsRecBox.KeyDown, LastInvRecBox.KeyDown,
        LinkActRecBox.KeyDown, MobRecBox.KeyDown, NoteRecBox1.KeyDown, NoteRecBox2.KeyDown, NoteRecBox3.KeyDown,
        NoteRecBox4.KeyDown, PhRecBox.KeyDown, Post2RecBox.KeyDown, ServiceDfBox.KeyDown, ServiceRecBox.KeyDown,
        SpareDfBox.KeyDown, SpareRecBox.KeyDown, TermDfBox.KeyDown, TermRecBox.KeyDown, bwNameBox.KeyDown,
        codeDfBox.KeyDown, codeRecBox.KeyDown, contactRecBox.KeyDown, firstRecBox.KeyDown, memoDfBox.KeyDown,
        memoRecBox.KeyDown, nameRecBox.KeyDown, post1RecBox.KeyDown
        ' Enter and Down move to the next box, Up to the one before.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            ' The last two arguments allow nested controls and wrap around, so Enter on the last
            ' box goes to the first.
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
            ' SuppressKeyPress stops the box from also acting on the key.
            e.SuppressKeyPress = True
        End If
        ' KeyData includes modifiers, so Shift+Up or Shift+Enter does not match and is left alone.
        If e.KeyData = Keys.Up Then
            ' Moving backward also wraps, so Up on the first box goes to the last.
            Me.SelectNextControl(CType(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub bwNameBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bwNameBox.Leave
        ' A layout name is kept without its .phi ending; savebut adds it.
        If LCase(Microsoft.VisualBasic.Right(Trim(bwNameBox.Text), 4)) = ".phi" Then bwNameBox.Text = Mid(Trim(bwNameBox.Text), 1, Len(Trim(bwNameBox.Text)) - 4)
    End Sub

    ''' <summary>
    ''' The reverse of loadsettings: the form's boxes into importsetup0.
    ''' </summary>
    Private Sub savesettings()
        ' Every text box is trimmed except memoDfBox, which is stored as typed with any spaces it
        ' has.
        importsetup0.fields0 = Trim(FieldsBox.Text)
        importsetup0.csvFile0 = Trim(FromFileBox.Text)
        ' Only commaOpt is stored, so any other separator choice reads back as "0".
        If commaOpt.Checked Then importsetup0.comma0 = "1" Else importsetup0.comma0 = "0"
        ' Likewise, only AddcustomerOpt is kept; the supplier choice is simply "0".
        If AddcustomerOpt.Checked Then importsetup0.CustomerCk0 = "1" Else importsetup0.CustomerCk0 = "0"
        importsetup0.nameRec0 = Trim(nameRecBox.Text)
        importsetup0.firstRec0 = Trim(firstRecBox.Text)
        importsetup0.contactRec0 = Trim(contactRecBox.Text)
        importsetup0.Add1Rec0 = Trim(Add1RecBox.Text)
        importsetup0.City1Rec0 = Trim(City1RecBox.Text)
        importsetup0.city1Rec20 = Trim(City1RecBox2.Text)
        importsetup0.Post1Rec0 = Trim(post1RecBox.Text)
        If Post1Ck.Checked Then importsetup0.post1Ck0 = "1" Else importsetup0.post1Ck0 = "0"
        ' This one is inverted: a ticked Add1Opt stores "0" and anything else stores "1".
        If Add1Opt.Checked Then importsetup0.ADDTAG0 = "0" Else importsetup0.ADDTAG0 = "1"
        importsetup0.Add2Rec0 = Trim(Add2RecBox.Text)
        importsetup0.City2Rec0 = Trim(City2RecBox.Text)
        importsetup0.city2Rec20 = Trim(City2RecBox2.Text)
        importsetup0.Post2Rec0 = Trim(Post2RecBox.Text)
        If Post2Ck.Checked Then importsetup0.post2Ck0 = "1" Else importsetup0.post2Ck0 = "0"
        importsetup0.PhRec0 = Trim(PhRecBox.Text)
        importsetup0.FaxRec0 = Trim(FaxRecBox.Text)
        importsetup0.MobRec0 = Trim(MobRecBox.Text)
        importsetup0.EmailRec0 = Trim(EmailRecBox.Text)
        importsetup0.AbnRec0 = Trim(AbnRecbox.Text)
        importsetup0.LastInvRec0 = Trim(LastInvRecBox.Text)
        importsetup0.LinkActRec0 = Trim(LinkActRecBox.Text)
        importsetup0.KeepPointsRec0 = Trim(KeepPointsRecBox.Text)
        importsetup0.KeepPointsDf0 = Trim(KeepPointsDfBox.Text)
        importsetup0.TermsRec0 = Trim(TermRecBox.Text)
        importsetup0.TermsDf0 = Trim(TermDfBox.Text)
        importsetup0.AgeRec0 = Trim(AgeRecBox.Text)
        importsetup0.AgeDf0 = Trim(AgeDfBox.Text)
        importsetup0.RateRec0 = Trim(DiscountRecBox.Text)
        importsetup0.RateDf0 = Trim(DiscountDfBox.Text)
        importsetup0.ServiceRec0 = Trim(ServiceRecBox.Text)
        importsetup0.ServiceDf0 = Trim(ServiceDfBox.Text)
        importsetup0.CodeRec0 = Trim(codeRecBox.Text)
        importsetup0.CodeDf0 = Trim(codeDfBox.Text)
        importsetup0.SpareRec0 = Trim(SpareRecBox.Text)
        importsetup0.SpareDf0 = Trim(SpareDfBox.Text)
        importsetup0.NoteRec10 = Trim(NoteRecBox1.Text)
        importsetup0.NoteRec20 = Trim(NoteRecBox2.Text)
        importsetup0.NoteRec30 = Trim(NoteRecBox3.Text)
        importsetup0.NoteRec40 = Trim(NoteRecBox4.Text)
        importsetup0.memoRec0 = Trim(memoRecBox.Text)
        importsetup0.memoDf0 = memoDfBox.Text
    End Sub

    ''' <summary>
    ''' Under Mono a modal form that only hides itself leaves ShowDialog half-ended and the other
    ''' windows disabled; a DialogResult ends it as Windows does.
    ''' </summary>
    Private Sub ModalHide_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The None test leaves a result the form already set, such as OK, untouched.
        ' VisibleChanged also fires when the form is shown, which the Visible test skips.
        If Not Me.Visible AndAlso Me.Modal AndAlso Me.DialogResult = System.Windows.Forms.DialogResult.None Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

End Class
