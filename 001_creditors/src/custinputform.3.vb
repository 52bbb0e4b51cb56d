' Edits one supplier record held in custrec0, custbank0, notes0 and memo0, then writes it back
' both to the in-memory arrays and to five files on disk. okbut_Click is the central save path: it
' copies every box into those records, normalises case, padding and the bank number, then calls
' saveone once per file. The print, document and email buttons run that save first and then carry
' on with their own task. exitbut_Click discards a new record or abandons changes, clears the lock
' tag and rewrites the main record, and exitsub hands control back to custForm and hides this
' form. The remaining handlers provide keyboard navigation, help text taken from each control's
' Tag, and auto-fill of second address, post code and date fields from the stored records.
Partial Public Class custInputForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set True only once every saveone call in okbut_Click has run, so Emailbut_Click can tell
    ''' whether the save went through or was stopped early.
    ''' </summary>
    Private custSaved As Boolean

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        Dim ans As Integer
        ' Cleared first so a save that stops at the blank-name or checkcust exit leaves it False.
        custSaved = False
        If Trim(namebox.Text) = "" Then
            ' A blank name is treated as cancel. exitbut_Click asks for confirmation, and if the
            ' user answers No the form simply stays open with nothing saved.
            exitbut_Click(sender, e)
            Exit Sub
        End If
        Dim custrecOld = custrec0
        custrec0.name0 = BCaseF(Trim(namebox.Text))
        If mailOpt2.Checked = True Then
            custrec0.add2Tag0 = "1"
        Else
            custrec0.add2Tag0 = "0"
        End If
        custrec0.first0 = BCaseF(Trim(Firstbox.Text)) & " "

        ' Val reads the leading number, and Trim removes the space Str puts before positive
        ' numbers. For example "12abc" is stored as "12", and a blank box is stored as "0".
        custrec0.LINK0 = Trim(Str(Val(LinkBox.Text)))
        ' Pay-to-account can only be on when a link of 1 or more is set. A zero or blank link
        ' forces it off, whatever the checkbox shows.
        If Val(LinkBox.Text) < 1 Then
            custrec0.ActToPay0 = "0"
        Else
            If payActCk.Checked = True Then
                custrec0.ActToPay0 = "1"
            Else
                custrec0.ActToPay0 = "0"
            End If
        End If

        ' If checkcust leaves ans at 0, the save stops here and nothing is written, and
        ' custrec0 is put back as it was before the name, tags and link were set above.
        ans = 0
        If optContr.Checked = True Then
            checkcust(ans)
            If ans = 0 Then
                custrec0 = custrecOld
                Exit Sub
            End If
        End If

        ' From here every text value gets a trailing space, so an empty box is stored as a single
        ' space rather than as nothing.
        custrec0.contact0 = BCaseF(Trim(Contactbox.Text)) & " "
        custrec0.contactNum0 = contactNumbox.Text
        custrec0.add0 = BCaseF(Trim(Addressbox1.Text)) & " "
        custrec0.city0 = BCaseF(Trim(citybox1.Text)) & " "
        custrec0.post0 = Trim(Pcodebox1.Text) & " "
        custrec0.Dadd0 = BCaseF(Trim(AddressBox2.Text)) & " "
        custrec0.Dcity0 = BCaseF(Trim(cityBox2.Text)) & " "
        custrec0.Dpost0 = Trim(PcodeBox2.Text) & " "
        custrec0.ph0 = Trim(phbox.Text) & " "
        custrec0.fax0 = Trim(Faxbox.Text) & " "
        custrec0.MOB0 = Trim(mobBox.Text) & " "
        custrec0.email0 = LCase(Trim(EmailBox.Text)) & " "
        custrec0.taxnum0 = Trim(taxbox.Text) & " "
        custrec0.term0 = Trim(Termsbox.Text)
        custrec0.md0 = Trim(MDBox.Text)
        custrec0.credact0 = Trim(acctbox.Text) & " "
        custrec0.code0 = Trim(CodeBox.Text) & " "
        custrec0.rate0 = "C"
        custrec0.spare10 = Trim(SpareBox.Text) & " "
        ' The format gives at least ten integer digits and two decimals. For example "123.4"
        ' becomes "0000000123.40", and a blank box becomes "0000000000.00".
        custrec0.pointBAL0 = Format(Val(PointBALBox.Text), "#0000000000.00")
        custrec0.serday0 = Trim(ServDaysBox.Text) & " "
        custrec0.employtag0 = "N"
        ' These checks run in order, so if both options were checked the employee tag E would win
        ' over contractor C. With neither checked the tag stays N.
        If optContr.Checked = True Then custrec0.employtag0 = "C"
        If optEmpy.Checked = True Then custrec0.employtag0 = "E"
        If taxexCk.Checked = True Then
            custrec0.nogstTag0 = "1"
        Else
            custrec0.nogstTag0 = "0"
        End If
        custrec0.lastdate0 = Trim(LastDatebox.Text) & " "
        custrec0.lastinv0 = Trim(LastINVbox.Text) & " "
        ' A zero or non-numeric category is replaced with "1". Any other existing category is kept
        ' untouched.
        If Val(custrec0.ccat0) = 0 Then custrec0.ccat0 = "1"
        custrec0.locktag0 = "0"
        custrec0.actType0 = "1"
        If DeactivateCK.Checked = True Then
            custrec0.deActive0 = "1"
        Else
            custrec0.deActive0 = "0"
        End If
        ' Val drops any non-numeric tail, and CInt then rounds to the nearest whole number, with
        ' halves going to even, so "12.5" becomes "12". A value outside the Integer range raises
        ' an overflow exception at this point.
        custrec0.CredLimit0 = CInt(Val(CreditBox.Text)).ToString

        notes0.TextNotes0 = Trim(notesbox.Text) & " "
        If docCk.Checked = True Then
            custrec0.doc0 = "1"
        Else
            custrec0.doc0 = "0"
        End If

        If MemoCk.Checked = True Then
            ' The first character of the memo stores the MemoCk state: "*" when checked and "-"
            ' when not.
            memo0.TextMemo0 = "*" & Trim(memoBox.Text) & " "
        Else
            memo0.TextMemo0 = "-" & Trim(memoBox.Text) & " "
        End If
        ' Taking the first 256 characters also cuts off longer text, so the memo always matches
        ' the 256 length passed to saveone below.
        memo0.TextMemo0 = Mid(memo0.TextMemo0 & Space(256), 1, 256) 'pad memo out to full size 256 keeps file working properly

        If ABAck.Checked = True Then
            custbank0.useAba0 = "1"
        Else
            custbank0.useAba0 = "0"
        End If

        'finaly fix bsb and put in bsbacct
        custbank0.CustBankActName0 = bsbnameBox.Text & " "
        ' Only the first three and last three characters of the trimmed text are used, and each is
        ' reformatted to three digits. "062000" gives "062-000" and "12-345" gives "012-345".
        ' Math.Abs turns a right part such as "-45" into "045", and a blank box gives "000-000".
        bsbNoBox.Text = Format(Val(Mid(Trim(bsbNoBox.Text), 1, 3)), "000") & "-" & Format(Math.Abs(Val(Microsoft.VisualBasic.Strings.Right(Trim(bsbNoBox.Text), 3))), "000")

        ' The reformatted BSB and the account number are joined with no separator between them.
        custbank0.BsbAcct0 = Trim(bsbNoBox.Text) & Trim(bankactbox.Text) & " "
        ' The record number is zero-padded to five digits, so record 42 is stored as "00042".
        custrec0.custnum0 = Trim(Format(custrecnum, "00000"))


        ' Both in-memory copies are updated before any disk write, so the lists show the new
        ' values even if a later step fails.
        custaray0(custrecnum) = custrec0 'write back to main files
        custtemparay0(custlistnum) = custrec0 'write back to temp lists
        If Trim(custrec0.name0) <> "" Then
            ' Each saveone call writes slot custrecnum of its own file. The last argument matches
            ' the record size used for that file, for example 256 for the memo padded above.
            saveone("Snamedata.bw3", 0, custrecnum, 10, custln) 'updates file on disk
        End If
        saveone("SNameMemo.bw1", 0, custrecnum, 11, 256)
        saveone("SNameNote.bw1", 0, custrecnum, 12, 2000)
        saveone("SNamebank.bw1", 0, custrecnum, 14, 128) 'banking
        saveone("SNamecont.bw1", 0, custrecnum, 13, 750)
        custSaved = True

        custForm.RecentListAadd()
        ' The form only closes when the OK button itself was pressed. Print, document and email
        ' pass their own button as sender, so the form stays open for them. sender is resolved
        ' late, at run time.
        If sender.NAME = "okbut" Then exitsub()
    End Sub
    Private Sub exitsub()
        custForm.Enabled = True
        On Error Resume Next
        ' Errors while refreshing custForm are ignored. A new record makes custForm reload through
        ' its VisibleChanged handler, while an edited record only redraws its own list row.
        If CUSTNEW = 1 Then custForm.custForm_VisibleChanged(0, Nothing) Else custForm.custlist.RedrawItems(custlistindex, custlistindex, False)

        custForm.Timer1.Enabled = True
        custForm.custlist.Focus()
        Me.Hide()
    End Sub

    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click
        If CUSTNEW = 1 Then
            If MsgBox("You are about to delete this NEW Supplier" & Chr(13) & "Press Yes to delete record", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
                Exit Sub
            End If
            ' Both branches clear the lock tag. The record is then written to the array and the
            ' data file, so the cleared lock reaches disk even when changes are abandoned.
            custrec0.locktag0 = "0"
            ClearcustRecord()
        Else
            If MsgBox("You are about to Abort changes" & Chr(13) & "Press Yes to Abort Changes", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
                Exit Sub
            End If
            custrec0.locktag0 = "0"
        End If

        custaray0(custrecnum) = custrec0
        saveone("Snamedata.bw3", 0, custrecnum, 10, custln)

        exitsub()

    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' The sender is not used by exitbut_Click, so passing 0 is harmless.
        exitbut_Click(0, e)
    End Sub

    Private Sub namebox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles namebox.KeyDown, Contactbox.KeyDown, Pcodebox1.KeyDown, citybox1.KeyDown,
        Addressbox1.KeyDown, Firstbox.KeyDown, acctbox.KeyDown, LastDatebox.KeyDown, LastINVbox.KeyDown, Termsbox.KeyDown, taxbox.KeyDown, Faxbox.KeyDown, phbox.KeyDown,
        LinkBox.KeyDown, PcodeBox2.KeyDown, cityBox2.KeyDown, AddressBox2.KeyDown, mobBox.KeyDown, EmailBox.KeyDown, MDBox.KeyDown, RateBox.KeyDown, CodeBox.KeyDown,
        SpareBox.KeyDown, PointBALBox.KeyDown, bsbnameBox.KeyDown, CreditBox.KeyDown
        ' Enter and Down move forward in tab order, and Up moves back, wrapping at the ends.
        ' Suppressing the key stops it from also reaching the text box.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then ' reverse
            SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub inputform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Escape takes the same path as the title-bar exit button, including its confirmation
        ' prompt.
        If e.KeyData = Keys.Escape Then
            texitbut_Click(0, e)  'will always do exitbut
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        Else
        End If
    End Sub
    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        ' Restores a fixed 852 by 662 size instead of using the Maximized window state.
        Me.Height = 662
        Me.Width = 852
    End Sub

    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        helpbox.Text = sender.tag 'loads in help text
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("credsupp.htm")
    End Sub

    Private Sub namebox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles namebox.Leave, Contactbox.Leave, Addressbox1.Leave, Firstbox.Leave
        ' Text is late-bound on sender, because one handler serves several text boxes.
        sender.Text() = BCaseF(sender.Text)
    End Sub

    Private Sub EmailBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailBox.Leave
        ' The three checks are independent of each other. An empty box shows no message and resets
        ' the button colour, and any address containing "@" turns the email button green even if
        ' it also has a space.
        EmailBox.Text = LCase(Trim(EmailBox.Text))
        If InStr(EmailBox.Text, " ") > 0 Then MsgBox("EMAIL ADDRESS HAS A SPACE IN IT", MsgBoxStyle.Critical)
        If InStr(EmailBox.Text, "@") = 0 And Len(EmailBox.Text) > 0 Then MsgBox("EMAIL ADDRESS HAS NO @ IN IT", MsgBoxStyle.Critical)
        If InStr(EmailBox.Text, "@") > 0 Then Emailbut.BackColor = Color.LawnGreen Else Emailbut.BackColor = Color.Transparent
    End Sub

    Private Sub ResizeNoteBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResizeNoteBut.Click
        'temp notes resizer
        If Notepanel.Width < 295 Then
            Notepanel.Left = 14
            Notepanel.Width = 806
            Notepanel.Height = 530
        Else
            Notepanel.Left = 546
            Notepanel.Width = 274
            Notepanel.Height = 238
        End If
        notesbox.Focus()
    End Sub

    Private Sub notesbox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles notesbox.KeyDown
        ' Escape or Tab leaves the notes, returns the panel to its small layout and moves focus to
        ' the name box.
        If e.KeyData = Keys.Escape Or e.KeyData = Keys.Tab Then
            e.SuppressKeyPress = True
            namebox.Focus()
            Notepanel.Left = 546
            Notepanel.Width = 274
            Notepanel.Height = 238
        End If
    End Sub

    Private Sub custInputForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            ' Escape from the notes box is left to notesbox_KeyDown, so the notes can be closed
            ' without also landing on the exit button.
            If notesbox.Focused = False Then exitbut.Focus()
        End If
    End Sub

    Private Sub swapBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swapBut.Click

        ' Swaps the address, city and post code fields of the two address blocks, using Rub as the
        ' temporary holder.
        Rub = Addressbox1.Text 'swap post codes citys and base addresses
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

        ' Fills a blank post code from the first other record whose main or second city matches
        ' this city, ignoring case. Within each record the main city is tested first, and the box
        ' stays blank if nothing matches.
        If Trim(Pcodebox1.Text) = "" Then
            For I = 1 To custendi
                If Trim(UCase(custaray0(I).city0)) = Trim(UCase(citybox1.Text)) And I <> custrecnum Then
                    Pcodebox1.Text = Trim(custaray0(I).post0)
                    Exit For
                End If
                If Trim(UCase(custaray0(I).Dcity0)) = Trim(UCase(citybox1.Text)) And I <> custrecnum Then
                    Pcodebox1.Text = Trim(custaray0(I).Dpost0)
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub PcodeBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        If Trim(PcodeBox2.Text) = "" Then
            ' If both cities match, the first post code is copied straight across without
            ' searching the records.
            If Trim(citybox1.Text) = Trim(cityBox2.Text) Then
                PcodeBox2.Text = Trim(Pcodebox1.Text)
                Exit Sub
            End If
            For I = 1 To custendi
                If Trim(UCase(custaray0(I).city0)) = Trim(UCase(cityBox2.Text)) And I <> custrecnum Then
                    PcodeBox2.Text = Trim(custaray0(I).post0)
                    Exit For
                End If
                If Trim(UCase(custaray0(I).Dcity0)) = Trim(UCase(cityBox2.Text)) And I <> custrecnum Then
                    PcodeBox2.Text = Trim(custaray0(I).Dpost0)
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub AddressBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The test uses the text without trimming, so a box holding only spaces is not filled.
        If UCase(AddressBox2.Text) = "" Then AddressBox2.Text = Trim(Addressbox1.Text)
    End Sub

    Private Sub cityBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        If UCase(cityBox2.Text) = "" Then cityBox2.Text = Trim(citybox1.Text)
    End Sub

    Private Sub nowbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nowbut.Click
        ' Builds the date from the day, month and year globals with the global separator between
        ' them.
        LastDatebox.Text = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
    End Sub

    Private Sub LastDatebox_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        If Trim(LastDatebox.Text) = "" Then LastDatebox.Text = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
    End Sub

    Private Sub docCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles docCk.CheckedChanged
        If docCk.Checked Then
            Docbut.BackColor = Color.DeepSkyBlue
        Else
            Docbut.BackColor = Color.Transparent()
        End If
    End Sub

    Private Sub MDBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MDBox.Leave
        MDBox.Text = UCase(MDBox.Text)
        ' Only M or D is accepted. Anything else, including a blank box, beeps and pulls focus
        ' back, so the user cannot leave the box until it holds one of those values.
        If Trim(MDBox.Text) = "M" Or Trim(MDBox.Text) = "D" Then

        Else
            Beep()
            MDBox.Focus()
        End If
    End Sub

    Private Sub LinkBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkBox.Leave
        If Val(LinkBox.Text) > 1 Then
            ' A link above 1 loads that record into CHECKcust0. It is accepted only if its rate is
            ' "C", which okbut_Click always stores, and its name is not blank. A link of exactly 1
            ' is always rejected, and 0 or blank means no link and shows no message.
            loadone("Snamedata.bw3", 0, Val(LinkBox.Text), 9, custln)
            If CHECKcust0.rate0 <> "C" Or Trim(CHECKcust0.name0) = "" Then
                MsgBox("The supplier you have linked to is not a valid supplier", MsgBoxStyle.Critical, "SUPPLIER LINK")
                LinkBox.Focus()

            Else
                MsgBox("THIS ACCOUNT IS LINKED TO :" & Chr(13) & Trim(CHECKcust0.name0) & " " & Trim(CHECKcust0.first0) & Chr(13) & _
                    Trim(CHECKcust0.contact0) & Chr(13) & _
                    Trim(CHECKcust0.add0) & Chr(13) & _
                    Trim(CHECKcust0.city0) & " " & Trim(CHECKcust0.post0), MsgBoxStyle.Information, "NOW LINKED")
            End If
        Else
            If Val(LinkBox.Text) = 1 Then
                MsgBox("The supplier you have linked to is not a valid supplier", MsgBoxStyle.Critical, "SUPPLIER LINK")
                LinkBox.Focus()
            Else
            End If
        End If
    End Sub

    Private Sub memoBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles memoBox.KeyDown

        ' In the memo box, Enter and Down jump straight to OK rather than to the next control in
        ' tab order.
        If e.KeyData = Keys.Enter Then
            okbut.Focus()
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Down Then
            okbut.Focus()
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then ' reverse
            SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub Printbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Printbut.Click
        ' The record is saved first. Printing then goes ahead whether or not the save completed.
        okbut_Click(sender, e)
        doctype = 1
        custForm.printtype()
    End Sub
    Private Sub Docbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Docbut.Click
        ' The box is ticked before saving so that doc0 = "1" is written. After the dialog closes,
        ' the tick is synced back from whatever custrec0.doc0 then holds.
        docCk.Checked = True
        okbut_Click(sender, e)
        docmanform.listNameLabel.Text = "For " & custrec0.name0
        okbut.Focus()
        docmanform.returnform = 0
        docmanform.ShowDialog()
        Me.Activate()
        Me.BringToFront()
        If custrec0.doc0 = "1" Then docCk.Checked = True Else docCk.Checked = False
    End Sub

    Private Sub Emailbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Emailbut.Click
        okbut_Click(sender, e)
        ' Email is only sent after a completed save, so a blank name or a failed contractor check
        ' stops it.
        If Not custSaved Then Exit Sub
        exitsub()
        custForm.EmailCust()
    End Sub

    Private Sub nameboxhelp_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Enter, tmaxbut.Enter, texitbut.Enter, Tminbut.Enter, exitbut.Enter, okbut.Enter,
        Docbut.Enter, Printbut.Enter, Pcodebox1.Enter, acctbox.Enter, LastDatebox.Enter, LastINVbox.Enter, Termsbox.Enter, taxbox.Enter, Faxbox.Enter, phbox.Enter, LinkBox.Enter,
        mailOpt2.Enter, PcodeBox2.Enter, mailOpt1.Enter, swapBut.Enter, mobBox.Enter, EmailBox.Enter, MDBox.Enter, RateBox.Enter, CodeBox.Enter, SpareBox.Enter, PointBALBox.Enter,
        ServDaysBox.Enter, Emailbut.Enter, nowbut.Enter, MemoCk.Enter, ResizeNoteBut.Enter, docCk.Enter, memoMailBut.Enter

        ' Shows the Tag of the focused control as help text. The MouseEnter handler below does the
        ' same on hover.
        helpbox.Text = sender.tag 'loads in help text
    End Sub

    Private Sub namebox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles notesbox.MouseEnter, namebox.MouseEnter, helpBut.MouseEnter, tmaxbut.MouseEnter,
        texitbut.MouseEnter, Tminbut.MouseEnter, exitbut.MouseEnter, okbut.MouseEnter, Docbut.MouseEnter, Printbut.MouseEnter, Contactbox.MouseEnter, Pcodebox1.MouseEnter,
        citybox1.MouseEnter, Addressbox1.MouseEnter, Firstbox.MouseEnter, acctbox.MouseEnter, LastDatebox.MouseEnter, LastINVbox.MouseEnter, Termsbox.MouseEnter, taxbox.MouseEnter,
        Faxbox.MouseEnter, phbox.MouseEnter, LinkBox.MouseEnter, mailOpt2.MouseEnter, PcodeBox2.MouseEnter, cityBox2.MouseEnter, AddressBox2.MouseEnter, mailOpt1.MouseEnter,
        swapBut.MouseEnter, mobBox.MouseEnter, EmailBox.MouseEnter, MDBox.MouseEnter, RateBox.MouseEnter, CodeBox.MouseEnter, SpareBox.MouseEnter, PointBALBox.MouseEnter,
        ServDaysBox.MouseEnter, Emailbut.MouseEnter, memoBox.MouseEnter, nowbut.MouseEnter, MemoCk.MouseEnter, ResizeNoteBut.MouseEnter, docCk.MouseEnter, payActCk.Enter,
        payActCk.MouseEnter, spellnoteBut.MouseEnter, memoMailBut.MouseEnter, contactsBut.MouseEnter, LastInvBut.MouseEnter, DeactivateCK.MouseEnter, CreditBox.MouseEnter,
        findBut.MouseEnter, MapBut1.MouseEnter, MapBut2.MouseEnter
        helpbox.Text = sender.tag 'loads in help text
    End Sub

    Private Sub citybox1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles citybox1.Leave
        Dim index As Integer
        sender.Text() = BCaseF(sender.Text) 'bcase fixed
        ' The same search as the post code fill, but here the record being edited is not skipped,
        ' and the stored post code is copied as it is, including its trailing space.
        If Trim(Pcodebox1.Text) = "" Then
            For index = 1 To custendi
                If UCase(Trim(custaray0(index).city0)) = UCase(Trim(citybox1.Text)) Then
                    Pcodebox1.Text = custaray0(index).post0
                    Exit For
                End If
                If UCase(Trim(custaray0(index).Dcity0)) = UCase(Trim(citybox1.Text)) Then
                    Pcodebox1.Text = custaray0(index).Dpost0
                    Exit For
                End If
            Next
        End If

    End Sub

    Private Sub AddressBox2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressBox2.Leave
        ' A blank second address is filled from the first address before the case is fixed.
        If Trim(AddressBox2.Text) = "" Then AddressBox2.Text = Addressbox1.Text
        sender.Text() = BCaseF(sender.Text)

    End Sub


End Class
