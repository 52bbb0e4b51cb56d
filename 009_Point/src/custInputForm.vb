' Event handlers for a customer entry form: keyboard navigation, context help shown from each
' control's Tag, tidying of field text on leaving a box, postcode auto-fill, address copy and
' swap, date stamps, account link checks, spell checking, phone dialing and building a memo from
' the record. Postcode fill-in scans the shared customer array custaray0 from 1 to custendi, and
' custrecnum marks the record being edited. The shared variable Rub is used as scratch text by
' both the swap and the memo builder. Print and memo actions run okbut_Click before they read any
' record data.
Imports C1.Win.C1Spell

Namespace Point
Partial Public Class custInputForm
    Inherits System.Windows.Forms.Form

    Private Sub namebox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles namebox.KeyDown, Contactbox.KeyDown, Pcodebox1.KeyDown, citybox1.KeyDown, Addressbox1.KeyDown, Firstbox.KeyDown, acctbox.KeyDown, LastDatebox.KeyDown, LastINVbox.KeyDown, Termsbox.KeyDown, taxbox.KeyDown, Faxbox.KeyDown, phbox.KeyDown, LinkBox.KeyDown, PcodeBox2.KeyDown, cityBox2.KeyDown, AddressBox2.KeyDown, mobBox.KeyDown, EmailBox.KeyDown, MDBox.KeyDown, RateBox.KeyDown, CodeBox.KeyDown, SpareBox.KeyDown, PointBALBox.KeyDown, KpointsBox.KeyDown, ServDaysBox.KeyDown
        ' Enter or Down moves forward through the tab order, wrapping at the end. SuppressKeyPress
        ' stops the key from also reaching the text box. Up moves backward in the same way.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then Me.SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True
    End Sub

    Private Sub inputform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Escape and F1 forward to the exit and help handlers, passing 0 as the sender.
        If e.KeyData = Keys.Escape Then texitbut_Click(0, e) : e.SuppressKeyPress = True
        If e.KeyData = Keys.F1 Then helpBut_Click(0, e) : e.SuppressKeyPress = True Else
    End Sub


    Private Sub Tminbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        ' Toggles the size. At 650x779 both limits are exceeded, so the form shrinks to 200x200.
        ' Any smaller size restores 650x779.
        If Me.Height > 600 And Me.Width > 730 Then Me.Height = 200 : Me.Width = 200 Else Me.Height = 650 : Me.Width = 779
    End Sub

    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Shows the hovered control's Tag text as a hint in helpbox.
        helpbox.Text = sender.tag
    End Sub

    Private Sub helpBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Click
        Call loadhelp("dycustadd.htm")
    End Sub

    Private Sub namebox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles namebox.Leave, Contactbox.Leave, Addressbox1.Leave, Firstbox.Leave
        ' Shared by the name, contact, first address and first-name boxes; each box's text is
        ' passed through BCaseF when focus leaves it.
        sender.Text = BCaseF(sender.Text)
    End Sub

    Private Sub EmailBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmailBox.Leave
        ' Trims first, so only inner spaces raise the warning. For example, " a b@c " becomes "a
        ' b@c" and warns about the space, while "abc" warns about the missing @. An empty box
        ' raises neither message.
        EmailBox.Text = Trim(EmailBox.Text)
        If InStr(EmailBox.Text, " ") > 0 Then MsgBox("EMAIL ADDRESS HAS A SPACE IN IT", MsgBoxStyle.Critical)
        If InStr(EmailBox.Text, "@") = 0 And Len(EmailBox.Text) > 0 Then MsgBox("EMAIL ADDRESS HAS NO @ IN IT", MsgBoxStyle.Critical)
    End Sub

    Private Sub ResizeNoteBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResizeNoteBut.Click
        ' Width under 300 selects the large layout (left 14, 766x440); otherwise the panel returns
        ' to the small layout (left 494, 286x238).
        If Notepanel.Width < 300 Then Notepanel.Left = 14 : Notepanel.Width = 766 : Notepanel.Height = 440 Else Notepanel.Left = 494 : Notepanel.Width = 286 : Notepanel.Height = 238
        notesbox.Focus()
    End Sub

    Private Sub notesbox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles notesbox.KeyDown
        ' Escape or Tab leaves the notes, restores the small panel layout and moves focus to
        ' namebox. Suppressing the key keeps Tab from being typed into the notes.
        If e.KeyData = Keys.Escape Or e.KeyData = Keys.Tab Then e.SuppressKeyPress = True : namebox.Focus() : Notepanel.Left = 494 : Notepanel.Width = 286 : Notepanel.Height = 238
    End Sub

    Private Sub custInputForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Escape moves focus to exitbut, except while the notes box has focus.
        If e.KeyData = Keys.Escape Then If Not notesbox.Focused Then exitbut.Focus()
        If e.KeyData = Keys.F1 Then helpBut_Click(0, e) : e.SuppressKeyPress = True Else
    End Sub

    Private Sub swapBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swapBut.Click
        ' Rub holds each value while the first and second address, city and postcode exchange
        ' places.
        Rub = Addressbox1.Text
        Addressbox1.Text = AddressBox2.Text
        AddressBox2.Text = Rub
        Rub = citybox1.Text
        citybox1.Text = cityBox2.Text
        cityBox2.Text = Rub
        Rub = Pcodebox1.Text
        Pcodebox1.Text = PcodeBox2.Text
        PcodeBox2.Text = Rub
    End Sub

    Private Sub Pcodebox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Auto-fills only a blank postcode. Each record's city0 is checked before its Dcity0, the
        ' first match wins, and the record being edited is skipped. The comparison ignores case
        ' and surrounding spaces.
        If Trim(Pcodebox1.Text) = "" Then
            For I = 1 To custendi
                If Trim(UCase(custaray0(I).city0)) = Trim(UCase(citybox1.Text)) And I <> custrecnum Then Pcodebox1.Text = Trim(custaray0(I).post0) : Exit Sub
                If Trim(UCase(custaray0(I).Dcity0)) = Trim(UCase(citybox1.Text)) And I <> custrecnum Then Pcodebox1.Text = Trim(custaray0(I).Dpost0) : Exit Sub
            Next I
        End If
    End Sub

    Private Sub PcodeBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        If Trim(PcodeBox2.Text) = "" Then
            ' If the second city matches the first city, the first postcode is copied without
            ' searching the array.
            If Trim(citybox1.Text) = Trim(cityBox2.Text) Then PcodeBox2.Text = Trim(Pcodebox1.Text) : Exit Sub
            For I = 1 To custendi
                If Trim(UCase(custaray0(I).city0)) = Trim(UCase(cityBox2.Text)) And I <> custrecnum Then PcodeBox2.Text = Trim(custaray0(I).post0) : Exit Sub
                If Trim(UCase(custaray0(I).Dcity0)) = Trim(UCase(cityBox2.Text)) And I <> custrecnum Then PcodeBox2.Text = Trim(custaray0(I).Dpost0) : Exit Sub
            Next I
        End If
    End Sub

    Private Sub AddressBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A blank second address or city takes the first one's trimmed text on entry.
        If UCase(AddressBox2.Text) = "" Then AddressBox2.Text = Trim(Addressbox1.Text)
    End Sub

    Private Sub cityBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        If UCase(cityBox2.Text) = "" Then cityBox2.Text = Trim(citybox1.Text)
    End Sub

    Private Sub nowbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nowbut.Click
        ' Builds a date as day, separator, month, separator, year from the shared date parts. The
        ' button beside it applies the same format to acctbox.
        LastDatebox.Text = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
    End Sub

    Private Sub todaybut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles todaybut.Click
        acctbox.Text = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
    End Sub

    Private Sub LastDatebox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LastDatebox.Enter
        helpbox.Text = sender.tag
        ' Stamps today's date only when the box is blank, so an existing date is kept.
        If Trim(LastDatebox.Text) = "" Then LastDatebox.Text = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
    End Sub

    Private Sub acctbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles acctbox.Enter
        helpbox.Text = sender.tag
        If Trim(acctbox.Text) = "" Then acctbox.Text = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
    End Sub

    Private Sub MDBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MDBox.Leave
        MDBox.Text = UCase(MDBox.Text)
        ' Anything other than M or D after upper-casing, blank included, beeps and pulls focus
        ' back. The user cannot leave the box until it holds a valid value.
        If Trim(MDBox.Text) = "M" Or Trim(MDBox.Text) = "D" Then Else Beep() : MDBox.Focus()
    End Sub

    Private Sub LinkBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkBox.Leave
        ' Val turns the text into an account number. Above 1, the CHECKcust0 record is read after
        ' the loadone call. A deleted, unnamed or blank record rejects the link and refocuses the
        ' box; otherwise the linked name and address are shown. A value of 1 is rejected. A value
        ' of 0 or non-numeric text does nothing.
        If Val(LinkBox.Text) > 1 Then
            loadone("Anamedata.bw3", 0, Val(LinkBox.Text), 9, custln)
            If UCase(Trim(CHECKcust0.name0)) = "* DELETED *" Or UCase(Trim(CHECKcust0.name0)) = "* NO NAME *" Or Trim(CHECKcust0.name0) = "" Then MsgBox("The Customer you have linked to is not a valid Customer", vbCritical, "CUSTOMER LINK") : LinkBox.Focus() Else MsgBox("THIS ACCOUNT IS LINKED TO :" & vbCr & Trim(CHECKcust0.name0) & " " & Trim(CHECKcust0.first0) & vbCr & Trim(CHECKcust0.contact0) & vbCr & Trim(CHECKcust0.add0) & vbCr & Trim(CHECKcust0.city0) & " " & Trim(CHECKcust0.post0), vbInformation, "NOW LINKED")
        ElseIf Val(LinkBox.Text) = 1 Then
            MsgBox("The Customer you have linked to is not a valid supplier", vbCritical, "SUPPLIER LINK") : LinkBox.Focus()
        End If
    End Sub

    Private Sub memoBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles memoBox.KeyDown
        ' Memo is the last field: Enter or Down jump straight to okbut, and Up goes back one
        ' control.
        If e.KeyData = Keys.Enter Then okbut.Focus() : e.SuppressKeyPress = True
        If e.KeyData = Keys.Down Then okbut.Focus() : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True
    End Sub

    Private Sub Printbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Printbut.Click
        ' Runs the OK handler first, then sets doctype to 1 before calling custForm.printtype.
        ' Afterwards this form is brought back to the front.
        okbut_Click(sender, e)
        doctype = 1 : custForm.printtype()
        Me.Activate()
        Me.BringToFront()
    End Sub


    Private Sub nameboxhelp_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Enter, tmaxbut.Enter, texitbut.Enter, Tminbut.Enter, exitbut.Enter, okbut.Enter, Printbut.Enter, Pcodebox1.Enter, LastINVbox.Enter, Termsbox.Enter, taxbox.Enter, Faxbox.Enter, phbox.Enter, LinkBox.Enter, mailOpt2.Enter, PcodeBox2.Enter, mailOpt1.Enter, swapBut.Enter, mobBox.Enter, EmailBox.Enter, MDBox.Enter, RateBox.Enter, CodeBox.Enter, SpareBox.Enter, PointBALBox.Enter, KpointsBox.Enter, ServDaysBox.Enter, nowbut.Enter, MemoCk.Enter, ResizeNoteBut.Enter, memoMailBut.Enter
        ' Updates the help text on keyboard focus for the listed controls, matching the
        ' mouse-hover handler below.
        helpbox.Text = sender.tag
    End Sub

    Private Sub namebox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles notesbox.MouseEnter, namebox.MouseEnter, helpBut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, okbut.MouseEnter, Printbut.MouseEnter, Contactbox.MouseEnter, Pcodebox1.MouseEnter, citybox1.MouseEnter, Addressbox1.MouseEnter, Firstbox.MouseEnter, acctbox.MouseEnter, LastDatebox.MouseEnter, LastINVbox.MouseEnter, Termsbox.MouseEnter, taxbox.MouseEnter, Faxbox.MouseEnter, phbox.MouseEnter, LinkBox.MouseEnter, mailOpt2.MouseEnter, PcodeBox2.MouseEnter, cityBox2.MouseEnter, AddressBox2.MouseEnter, mailOpt1.MouseEnter, swapBut.MouseEnter, mobBox.MouseEnter, EmailBox.MouseEnter, MDBox.MouseEnter, RateBox.MouseEnter, CodeBox.MouseEnter, SpareBox.MouseEnter, PointBALBox.MouseEnter, KpointsBox.MouseEnter, ServDaysBox.MouseEnter, memoBox.MouseEnter, nowbut.MouseEnter, MemoCk.MouseEnter, ResizeNoteBut.MouseEnter, memoMailBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub citybox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles citybox1.Leave
        ' Title-cases the city through BCaseF, then fills a blank postcode from the first customer
        ' whose city0 or Dcity0 matches. Unlike the Enter handler, this search does not skip the
        ' current record.
        sender.Text = BCaseF(sender.Text)
        Dim I As Integer
        If Trim(Pcodebox1.Text) = "" Then
            For I = 1 To custendi
                If UCase(Trim(custaray0(I).city0)) = UCase(Trim(citybox1.Text)) Then Pcodebox1.Text = custaray0(I).post0 : Exit Sub
                If UCase(Trim(custaray0(I).Dcity0)) = UCase(Trim(citybox1.Text)) Then Pcodebox1.Text = custaray0(I).Dpost0 : Exit Sub
            Next I
        End If
    End Sub

    Private Sub AddressBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddressBox2.Leave
        ' A blank second address copies the first before the BCaseF pass.
        If Trim(AddressBox2.Text) = "" Then AddressBox2.Text = Addressbox1.Text
        sender.Text = BCaseF(sender.Text)
    End Sub

    Private Sub cityBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cityBox2.Leave
        ' A blank city copies the first city. When the two cities match, the first postcode
        ' overwrites the second and the search is skipped. Otherwise a blank postcode is looked up
        ' the same way as the first.
        If Trim(cityBox2.Text) = "" Then cityBox2.Text = citybox1.Text
        sender.Text = BCaseF(sender.Text)
        If Trim(cityBox2.Text) = Trim(citybox1.Text) Then PcodeBox2.Text = Pcodebox1.Text : Exit Sub
        If Trim(PcodeBox2.Text) = "" Then
            Dim I As Integer
            For I = 1 To custendi
                If UCase(Trim(custaray0(I).city0)) = UCase(Trim(cityBox2.Text)) Then PcodeBox2.Text = custaray0(I).post0 : Exit Sub
                If UCase(Trim(custaray0(I).Dcity0)) = UCase(Trim(cityBox2.Text)) Then PcodeBox2.Text = custaray0(I).Dpost0 : Exit Sub
            Next I
        End If
    End Sub

    Private Sub PcodeBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PcodeBox2.Leave
        sender.Text = BCaseF(sender.Text)
    End Sub

    Private Sub RateBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RateBox.Leave
        ' Keeps only W, B or T, upper-cased; any other entry, blank included, becomes R. For
        ' example, "b" becomes "B" and "x" becomes "R".
        If UCase(RateBox.Text) = "W" Then RateBox.Text = "W" Else If UCase(RateBox.Text) = "B" Then RateBox.Text = "B" Else If UCase(RateBox.Text) = "T" Then RateBox.Text = "T" Else RateBox.Text = "R"
    End Sub

    Private Sub KpointsBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles KpointsBox.Leave
        ' "y" or "Y" gives Y; every other entry gives N.
        If UCase(KpointsBox.Text) = "Y" Then KpointsBox.Text = "Y" Else KpointsBox.Text = "N"
    End Sub

    Private Sub LastINVbox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LastINVbox.Leave
        LastINVbox.Text = UCase(LastINVbox.Text)
    End Sub

    Private Sub notesbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles notesbox.Enter
        ' Starts as-you-type spell checking on the notes. The same call is repeated below for the
        ' name, address, city and memo boxes.
        C1Spell1.CheckTyping(notesbox)
    End Sub
    Private Sub spellnoteBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spellnoteBut.Click
        ' Checks the whole notes text through the suggestions dialog and writes the returned text
        ' back into the box.
        notesbox.Text = C1Spell1.CheckString(notesbox.Text, BadWordDialogEnum.Suggestions)
    End Sub

    Private Sub Firstbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Firstbox.Enter
        C1Spell1.CheckTyping(Firstbox)
    End Sub

    Private Sub namebox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles namebox.Enter
        C1Spell1.CheckTyping(namebox)
    End Sub

    Private Sub Contactbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Contactbox.Enter
        C1Spell1.CheckTyping(Contactbox)
    End Sub

    Private Sub Addressbox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Addressbox1.Enter
        C1Spell1.CheckTyping(Addressbox1)
    End Sub

    Private Sub citybox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles citybox1.Enter
        C1Spell1.CheckTyping(citybox1)
    End Sub

    Private Sub AddressBox2_Enter_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddressBox2.Enter
        C1Spell1.CheckTyping(AddressBox2)
    End Sub

    Private Sub cityBox2_Enter_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cityBox2.Enter
        C1Spell1.CheckTyping(cityBox2)
    End Sub

    Private Sub memoBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles memoBox.Enter
        C1Spell1.CheckTyping(memoBox)
    End Sub

    Private Sub mobBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Faxbox.MouseDoubleClick, phbox.MouseDoubleClick, mobBox.MouseDoubleClick
        ' Dials the phone, fax or mobile number that was double-clicked, using the COM port and
        ' baud rate from pinSetup0.
        Call DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)
    End Sub

    Private Sub memoMailBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles memoMailBut.Click
        ' Runs the OK handler and exitsub before reading custrec0, so the memo is built from the
        ' record after those calls.
        okbut_Click(sender, e)
        exitsub()
        ' If no type or urgency has been chosen, the first entry is preselected.
        If MemoNewForm.typeCombo.SelectedIndex = -1 Then MemoNewForm.typeCombo.SelectedIndex = 0
        If MemoNewForm.urgentCombo.SelectedIndex = -1 Then MemoNewForm.urgentCombo.SelectedIndex = 0
        ' Pads hours and minutes to two digits: 9 becomes "09", and 14 gives "014", which Right
        ' trims to "14".
        MemoNewForm.TimeBox.Text = Strings.Right("0" & Date.Now.TimeOfDay.Hours, 2) & ":" & Strings.Right("0" & Date.Now.TimeOfDay.Minutes, 2)
        MemoNewForm.dayBox.Text = dateday0 : MemoNewForm.monthBox.Text = datemonth0 : MemoNewForm.yearBox.Text = dateyear0
        MemoNewForm.AccountBox.Text = custrecnum.ToString
        ' Rub is rebuilt from custrec0 as a block of name, contact, phones, both addresses, email
        ' and last order details, separated by blank lines. It becomes the memo body, and the memo
        ' form then opens modally.
        Rub = vbLf & vbLf & custrec0.name0.Trim & " " & custrec0.first0.Trim & vbLf
        Rub &= custrec0.contact0.Trim & vbLf
        Rub &= "Ph: " & custrec0.ph0.Trim & "  Fax: " & custrec0.fax0.Trim & "   Mob: " & custrec0.MOB0.Trim & vbLf & vbLf
        Rub &= custrec0.add0.Trim & " " & custrec0.city0.Trim & " " & custrec0.post0.Trim & vbLf & vbLf
        Rub &= custrec0.Dadd0.Trim & " " & custrec0.Dcity0.Trim & " " & custrec0.Dpost0.Trim & vbLf & vbLf
        Rub &= custrec0.email0.Trim & vbLf & vbLf
        Rub &= "Last Order: " & custrec0.lastinv0.Trim & vbLf & "Last Date: " & custrec0.lastdate0.Trim & vbLf
        MemoNewForm.memoBox.Text = Rub
        MemoNewForm.ShowDialog()
    End Sub

End Class
End Namespace
