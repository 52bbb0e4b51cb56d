Namespace Point
Partial Public Class Payform
    Inherits System.Windows.Forms.Form

    ' The hovered or entered control's Tag is the help line.
    Private Sub help_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles EftposCk.MouseEnter, Label1.MouseEnter, Label10.MouseEnter, Label12.MouseEnter, Label13.MouseEnter, Label14.MouseEnter, Label15.MouseEnter, Label17.MouseEnter, Label7.MouseEnter, Me.MouseEnter, TillBut.MouseEnter, Tminbut.MouseEnter, accrualLabel.MouseEnter, amtbox.MouseEnter, bankbox.MouseEnter, banklabel.MouseEnter, card1ck.MouseEnter, card2ck.MouseEnter, card3ck.MouseEnter, card4ck.MouseEnter, card5ck.MouseEnter, cashCk.MouseEnter, catbut.MouseEnter, catnamelabel.MouseEnter, catnumlabel.MouseEnter, chequeCk.MouseEnter, cqhbox.MouseEnter, creatbox.MouseEnter, dateMdnbut.MouseEnter, dateMupbut.MouseEnter, datelabel.MouseEnter, daybox.MouseEnter, desbox.MouseEnter, exitinbut.MouseEnter, helpBut.MouseEnter, multbut.MouseEnter, namebox.MouseEnter, okbut.MouseEnter, personbox.MouseEnter, taxbox.MouseEnter, texitbut.MouseEnter,
            Me.Enter, amtbox.Enter, cqhbox.Enter, creatbox.Enter, daybox.Enter, desbox.Enter, namebox.Enter, personbox.Enter, taxbox.Enter
        ' Tag is read late-bound from the Object sender, so this one handler serves labels, boxes,
        ' check boxes, buttons and the form itself.
        helpbox.Text = sender.Tag
    End Sub

    Private Sub help_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles catbut.MouseLeave, exitinbut.MouseLeave, multbut.MouseLeave, okbut.MouseLeave, exitinbut.Leave, okbut.Leave
        ' Only these four buttons clear the help line on leaving; for other controls the last help
        ' text stays until another control is entered.
        helpbox.Text = ""
    End Sub

    ' Enter and Down go to the next box, Up to the one before; F12 in the bank box opens the list.
    Private Sub box_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles amtbox.KeyDown, bankbox.KeyDown, cqhbox.KeyDown, creatbox.KeyDown, daybox.KeyDown, desbox.KeyDown, namebox.KeyDown, personbox.KeyDown, taxbox.KeyDown
        ' Any key in another box closes the bank list, so it never stays open over a box that has
        ' moved on.
        If sender IsNot bankbox Then banklist.Visible = False
        ' Exit Sub keeps F12 from also reaching the Enter and arrow checks below, and the
        ' suppressed key is not typed into the box.
        If sender Is bankbox And e.KeyData = Keys.F12 Then e.SuppressKeyPress = True : banklist.Visible = True : banklist.Focus() : Exit Sub
        ' SelectNextControl goes forward through tab stops, nested controls included, and wraps
        ' from the last box to the first; suppressing the key keeps Enter out of the box.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then SelectNextControl(CType(sender, Control), True, True, True, True) : e.SuppressKeyPress = True
        ' Same as above but backward, so Up from the first box wraps to the last.
        If e.KeyData = Keys.Up Then SelectNextControl(CType(sender, Control), False, True, True, True) : e.SuppressKeyPress = True
    End Sub

    Private Sub Payform_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' Escape acts like the exit button, which sets the amount to "0" and hides the form.
        If e.KeyData = Keys.Escape Then exitinbut_Click(sender, e) : e.SuppressKeyPress = True
        If e.KeyData = Keys.F1 Then helpBut_Click(sender, e) : e.SuppressKeyPress = True
    End Sub

    Private Sub amtbox_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles amtbox.Leave
        ' Val reads the leading number, so "12.5" becomes "12.50" and "abc" becomes "0.00"; a
        ' blank box is left blank.
        If Trim(amtbox.Text) <> "" Then amtbox.Text = Format(Val(amtbox.Text), "0.00")
    End Sub

    ' "C" in the tax or personal box calculates it: the tax inside the amount, or all of it.
    Private Sub taxbox_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles taxbox.KeyUp
        ' KeyUp runs after the key is in the text, so a lone "C" is replaced by GetTaxF's result
        ' for the amount box's value; SelectAll lets the next key overwrite it.
        If UCase(Trim(taxbox.Text)) = "C" Then taxbox.Text = Format(GetTaxF(0, Val(amtbox.Text), Val(AllSetup0.taxdefault0), Val(AllSetup0.TaxBeforMarkup0)), "0.00") : taxbox.SelectAll()
    End Sub

    Private Sub taxbox_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles taxbox.Leave
        ' Any other entry is normalised, for example "7" to "7.00".
        If UCase(Trim(taxbox.Text)) <> "C" Then taxbox.Text = Format(Val(taxbox.Text), "0.00")
        ' Sizes are compared without sign so refunds are checked too: tax -1.50 on amount -10
        ' passes, tax 12 on amount 10 beeps and returns focus.
        If Math.Abs(Val(taxbox.Text)) > Math.Abs(Val(amtbox.Text)) Then Beep() : taxbox.Focus()
    End Sub

    Private Sub personbox_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles personbox.KeyUp
        ' "C" copies the whole amount into the personal part.
        If UCase(Trim(personbox.Text)) = "C" Then personbox.Text = Format(Val(amtbox.Text), "0.00") : personbox.SelectAll()
    End Sub

    Private Sub personbox_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles personbox.Leave
        If UCase(Trim(personbox.Text)) <> "C" Then personbox.Text = Format(Val(personbox.Text), "0.00")
        ' The personal part may not be larger in size than the amount, by the same signless test
        ' as the tax.
        If Math.Abs(Val(personbox.Text)) > Math.Abs(Val(amtbox.Text)) Then Beep() : personbox.Focus()
    End Sub

    Private Sub daybox_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles daybox.Leave
        ' A day outside 1 to 31 is replaced by dateday0 and focus returns; a valid "5" becomes
        ' "05".
        If Val(daybox.Text) < 1 Or Val(daybox.Text) > 31 Then Beep() : daybox.Text = dateday0 : daybox.Focus() Else daybox.Text = Format(Val(daybox.Text), "00")
    End Sub

    Private Sub creatbox_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles creatbox.Leave
        ' A blank box gets the working year and month joined by a dash.
        If Trim(creatbox.Text) = "" Then creatbox.Text = dateyear0 & "-" & datemonth0
    End Sub

    Private Sub cqhbox_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles cqhbox.Leave
        ' The description is rebuilt each time the cheque box is left, overwriting whatever desbox
        ' held, for example "123 INV Till " followed by the computer value.
        desbox.Text = Trim(cqhbox.Text) & " INV Till " & computer
    End Sub

    Private Sub namebox_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles namebox.Leave
        namebox.Text = BCaseF(namebox.Text)
    End Sub

    Private Sub bankbox_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles bankbox.Enter, bankbox.MouseClick
        helpbox.Text = bankbox.Tag
        ' The list is reloaded on every entry or click so it shows the current bank names.
        loadbanklist()
        banklist.Visible = True
        ' BringToFront puts the list over the controls it overlaps.
        banklist.BringToFront()
    End Sub

    Private Sub bankbox_KeyUp(ByVal sender As Object, ByVal e As EventArgs) Handles bankbox.KeyUp, bankbox.TextChanged
        ' Handling both KeyUp and TextChanged updates the label whether the number is typed or set
        ' by the list; CInt rounds, so "3.6" gives bank 4 and a blank box gives 0.
        banknum = CInt(Val(bankbox.Text))
        ' bank0 is indexed by the bank number itself, so only 1 to 40 are read; anything else
        ' shows the range hint.
        If banknum >= 1 And banknum <= 40 Then banklabel.Text = Trim(bank0(banknum).bankname0) Else banklabel.Text = "Bank 1 - 40"
    End Sub

    Private Sub bankbox_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles bankbox.Leave
        ' When the list already holds focus the box is left as it is and not checked.
        If banklist.Focused Then Exit Sub
        banklist.Visible = False
        ' An out-of-range number falls back to "1", which through TextChanged also updates the
        ' label.
        If Val(bankbox.Text) < 1 Or Val(bankbox.Text) > 40 Then Beep() : bankbox.Text = "1"
        ' A bank whose reconlock0 is not zero sends focus back to the box after the message.
        If Val(bank0(CInt(Val(bankbox.Text))).reconlock0) <> 0 Then MsgBox("This bank is locked.", MsgBoxStyle.Exclamation) : bankbox.Focus()
    End Sub

    ' A bank picked in the list (click or Enter) goes into the bank box.
    Private Sub banklist_MouseClick(ByVal sender As Object, ByVal e As EventArgs) Handles banklist.MouseClick
        ' A click on empty space selects nothing and is ignored.
        If banklist.SelectedIndices.Count = 0 Then Exit Sub
        ' The row index plus one is the bank number: the first row gives "1".
        bankbox.Text = (banklist.SelectedIndices(0) + 1).ToString
        banklist.Visible = False
        ' After a pick the cheque box is next.
        cqhbox.Focus()
    End Sub

    Private Sub banklist_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles banklist.KeyDown
        ' Enter reuses the click handler so both pick the same way.
        If e.KeyData = Keys.Enter Then banklist_MouseClick(sender, e) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Escape Then banklist.Visible = False : bankbox.Focus() : e.SuppressKeyPress = True
    End Sub

    Private Sub banklist_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles banklist.Leave
        ' The list hides whenever it loses focus, whatever took it.
        banklist.Visible = False
    End Sub

    ' The category list (catsuppform) gives catnum.
    Private Sub catbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles catbut.Click, catnamelabel.Click, catnumlabel.Click
        ' ShowDialog blocks until catsuppform closes; catnum is read afterwards.
        catsuppform.ShowDialog()
        ' A number outside 101 to 150, such as 0, becomes 101 so cat0 is read in range.
        If catnum > 150 Or catnum < 101 Then catnum = 101
        ' Str puts a leading space before a positive number, so 101 shows as " 101".
        catnumlabel.Text = Str(catnum)
        catnamelabel.Text = Trim(cat0(catnum).catnam0)
        ' Activate brings this form back in front after the dialog.
        Activate()
    End Sub

    Private Sub cashoutbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cashoutbut.Click, Label5.Click
        ' The box opens with the current cash out; Cancel or an empty answer returns "" and leaves
        ' cashout unchanged.
        Dim amount As String = InputBox("Cash out amount", "Cash Out", Format(cashout, "0.00"))
        If amount = "" Then Exit Sub
        ' Text that is not a number gives 0.
        cashout = Val(amount)
        Label5.Text = FormatCurrency(cashout)
    End Sub

    Private Sub TillBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TillBut.Click
        setupform.draw()
    End Sub

    Private Sub keybut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles keybut.Click
        loadkeys(Me, 0)
    End Sub

    ' dateMupbut backwards: "01" goes to "12" of the year before.
    Private Sub dateMdnbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles dateMdnbut.Click
        ' The month is decreased and kept two digits: "10" becomes "09", "01" becomes "00".
        datemonth0 = Microsoft.VisualBasic.Right("0" & LTrim(Str(Val(datemonth0) - 1)), 2)
        ' "00" rolls back to "12" of the year before.
        If Val(datemonth0) < 1 Then dateyear0 = LTrim(Str(Val(dateyear0) - 1)) : datemonth0 = "12"
        ' TaxYearSet runs only once both month and year are settled.
        TaxYearSet()
        datelabel.Text = datemonth0 & datedash0 & dateyear0
        filedate0 = datemonth0 & datedash0 & dateyear0
        ' Yellow marks a working month that is not the current one.
        If todayDate = filedate0 Then datelabel.BackColor = Color.White Else datelabel.BackColor = Color.Yellow
        namebox.Focus()
    End Sub

    ' Leaving without paying: an amount of "0" is read as cancel by the caller.
    Private Sub exitinbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles exitinbut.Click, texitbut.Click
        amtbox.Text = "0"
        ' Hide keeps the form and its boxes for the caller to read; ModalHide_VisibleChanged ends
        ' a modal show.
        Hide()
    End Sub

    Private Sub helpBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles helpBut.Click
        loadhelp("poslist.htm")
    End Sub

    Private Sub Tminbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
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
