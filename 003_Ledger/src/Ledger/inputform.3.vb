' Collects one ledger entry from the form's text boxes into the shared record temprec0, formats
' each field to a fixed width, and writes it to the period file named from filedate0 with the
' ".LG3" suffix. A new entry (newrec 1 or 5) goes through Savenew; any other entry is written back
' over slot FILErecnum with saveone. The funds-transfer button first saves a negated copy against
' a second bank and then runs the normal save, so one transfer ends up as two records. After
' saving, flags such as newrec, listreturn, printrec and recDone decide whether the form opens the
' category dialog for another entry or returns to the list or bank form. The remaining handlers
' drive the bank picker, keyboard stepping of numeric boxes, hover help text and focus colours.
Namespace Ledger
Partial Public Class inputform
    Inherits System.Windows.Forms.Form

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        ' Any runtime error below stops the save and is reported, so the lists and the navigation
        ' are not updated as if the record was saved.
        On Error GoTo L0

        ' These checks run in order and stop at the first failure, putting focus on the box to
        ' correct. Nothing is written to temprec0 until every check passes.
        If Val(amtbox.Text) = 0 Then
            MsgBox(" You can not continue without an Amount ")
            amtbox.Focus()
            Exit Sub
        End If
        If UCase(Trim(taxbox.Text)) = "C" Then
            MsgBox(" You must enter an Amount into the Tax Box or put in a [ 0 ]. ")
            taxbox.Focus()
            Exit Sub
        End If

        If UCase(Trim(personbox.Text)) = "C" Then
            MsgBox(" You must enter an Amount into the Personal Box or put in a [ 0 ]. ")
            personbox.Focus()
            Exit Sub
        End If
        ' Bank numbers are accepted only from 1 to 40. Val of an empty box is 0, so a blank bank
        ' box is rejected here.
        If Val(bankbox.Text) > 40 Or Val(bankbox.Text) < 1 Then
            MsgBox(" You must enter an Bank Number into the Bank Box. ")
            bankbox.Focus()
            Exit Sub
        End If
        If recyesbut.Checked = True And (Trim(recdateBox.Text) = "" Or recdateBox.Text = "Click Here---->") Then
            MsgBox(" You must enter a Reconciled Date into the Bank Box. ")
            recdateBox.Text = "Click Here---->"
            recdateBox.Focus()
            Exit Sub
        End If
        namebox.Focus()

        temprec0.recnum0 = Trim(Str(FILErecnum)) & " "


        ' A category of 7 becomes "007".
        temprec0.cat0 = Format(Val(catnumlabel.Text), "000")

        ' filedate0 is read as two leading month characters and four trailing year characters, as
        ' in the Left and Right calls below.
        temprec0.mon0 = Microsoft.VisualBasic.Left(filedate0, 2)

        temprec0.inv0 = Mid(UCase(invbox.Text) & Space(12), 1, 12)
        temprec0.order0 = Mid(UCase(ordbox.Text) & Space(12), 1, 12)
        ' The description is 30 characters wide: the first letter is upper-cased and the next 29
        ' are lower-cased after padding with spaces.
        temprec0.dis0 = UCase(Mid(desbox.Text, 1, 1)) & LCase(Mid(desbox.Text & Space(30), 2, 29))
        temprec0.nam0 = BCaseF(Trim(namebox.Text))

        temprec0.day0 = Format(Val(daybox.Text), "00")
        temprec0.BANK0 = Format(Val(bankbox.Text), "00")
        If Trim(cqhbox.Text) = "" Then cqhbox.Text = "CASH"
        temprec0.chk0 = Mid(Trim(UCase(cqhbox.Text)) & Space(10), 1, 10)
        ' The amount is zero-padded to eight integer digits, so 12.5 becomes "00000012.50".
        temprec0.RecTot0 = Trim(Format(Val(amtbox.Text), "#00000000.00"))
        temprec0.RecPer0 = Trim(Format(Val(personbox.Text), "#00000000.00"))
        temprec0.tax0 = Trim(Format(Val(taxbox.Text), "#000000.00"))

        ' Categories above 100 store deposlabel as a numeric deposit with a fixed remit; all
        ' others store it as remit text with a zero deposit.
        If catnum > 100 Then
            temprec0.remit0 = "0000-000"
            temprec0.deposit0 = Format(Val(deposlabel.Text), "#00000000")
        Else
            temprec0.deposit0 = "00000000"
            temprec0.remit0 = deposlabel.Text & " "

        End If


        If recyesbut.Checked = True Then
            temprec0.bkrec0 = "1"

        Else
            temprec0.bkrec0 = "0"

        End If
        ' Takes characters 1–4 and 6–7 of the creation box and drops the separator at position 5,
        ' so a yyyy-mm entry becomes yyyymm.
        temprec0.crdate0 = Mid(Trim(creatbox.Text), 1, 4) & Mid(Trim(creatbox.Text), 6, 2)
        ' A blank date or a year below 2000 is replaced by the file's year followed by its month.
        If Trim(temprec0.crdate0) = "" Or Val(Mid(temprec0.crdate0, 1, 4)) < 2000 Then
            temprec0.crdate0 = Microsoft.VisualBasic.Right(filedate0, 4) & Microsoft.VisualBasic.Left(filedate0, 2)
            MsgBox(" Creation Date was changed to " & filedate0)
        End If

        temprec0.year0 = Microsoft.VisualBasic.Right(filedate0, 4)
        temprec0.bankname0 = BCaseF(Trim(bknamebox.Text))
        temprec0.branchdep0 = BCaseF(Trim(bkbranchbox.Text))
        temprec0.accountdep0 = BCaseF(Trim(bkacctbox.Text))
        temprec0.araynum0 = " "
        temprec0.locktag0 = "0"
        ' The prompt text is cleared before use so it can never be stored as a reconciled date.
        If recdateBox.Text = "Click Here---->" Then recdateBox.Text = ""
        If recyesbut.Checked = True Then
            temprec0.reconDate0 = recdateBox.Text

        Else
            temprec0.reconDate0 = " "

        End If
        temprec0.AcctSuppNum0 = Format(Val(AccountBox.Text), "00000")
        temprec0.bulkdep0 = Trim(bulkDepBox.Text) & " "
        Dim xi As Integer
        If savename = 1 Then
            namebox.Visible = False
            Cursor = Cursors.WaitCursor
            ' The name list entry is 59 characters: the name padded to 30, then the description
            ' cut to 29. namebox_Leave later splits a chosen entry at character 31 back into name
            ' and description.
            Rub = Mid(temprec0.nam0 & Space(30), 1, 30) & Mid(temprec0.dis0 & Space(30), 1, 29)

            'xnameendi is set to the last name
            For xi = 1 To Xnameendi

                ' Walks slots 1..Xnameendi and reuses the first one with a blank name. Setting xi
                ' to 0 marks that a slot was reused.
                loadone("LedName.bw1", 0, xi, 14, xnLN)
                If Trim(nameXinput0.name0) = "" Then
                    nameXinput0.name0 = Rub
                    saveone("LedName.bw1", 0, xi, 14, xnLN)
                    xi = 0
                    Exit For
                End If
            Next

            ' If no blank slot was found, the For loop leaves xi at Xnameendi+1, which is
            ' non-zero, so the entry is appended. With Xnameendi at 0 the loop never runs and xi
            ' stays 1, so the append path is taken. A reused slot is not added to the autocomplete
            ' list.
            If xi Then
                nameXinput0.name0 = Rub
                Xnameendi = Xnameendi + 1
                saveone("LedName.bw1", 0, Xnameendi, 14, xnLN)
                namebox.AutoCompleteCustomSource.Add(nameXinput0.name0)
            End If
            'sort the files
            If xi Then nameXinput("LedName.bw1", Xnameendi, xnLN)

            savename = 0
            xi = 0
            Rub = ""
            savenamebut.BackColor = Color.Transparent

        End If

        ' newrec 5 marks the entry with pay1tag "2" and links it to collrecnum, unless delcoll is
        ' 1, in which case the link is zeroed.
        If newrec = 1 Or newrec = 5 Then
            lastrecin = Trim(cat0(catnum).catnam0) & " / " & Trim(temprec0.nam0) & " = " & Format(temprec0.RecTot0, "currency")

            If newrec = 5 Then
                temprec0.pay1tag0 = "2"

                If delcoll = 1 Then temprec0.colltotrecnum0 = "00000" Else temprec0.colltotrecnum0 = Format(collrecnum, "00000")

            Else
                temprec0.pay1tag0 = "0"
                temprec0.colltotrecnum0 = "     "
            End If
            Savenew(filedate0 & ".LG3", H, FILErecnum, RCln)
            ' When Savenew leaves H at 0 the handler stops before any navigation or array update.
            If H = 0 Then Exit Sub
        Else

            saveone(filedate0 & ".LG3", 0, FILErecnum, 1, RCln)

        End If

        namebox.Visible = True
        Cursor = Cursors.Default
        ' printrec makes the handler stop straight after saving, leaving the form where it is.
        If printrec = 1 Then
            printrec = 0
            Exit Sub
        End If
        If newrec = 5 Then
            listreturn = 0
            listForm.Show()
            listForm.Activate()
            Hide()
            Exit Sub

        Else

            ' For a new entry that is not a funds return, the category dialog opens for the next
            ' entry. A catnum of 0 after the dialog closes the form and refreshes the list; any
            ' other value resets the form for input.
            If newrec = 1 And recDone = 0 Then

                mainpanel.Enabled = False
                catform.ShowDialog()
                Activate()
                BringToFront()
                mainpanel.Enabled = True

                If catnum = 0 Then

                    texitbut_Click(0, e)
                    listForm.refreshBut_Click(Nothing, Nothing)

                Else


                    inputform_VisibleChanged(0, e)

                End If


                Exit Sub

            End If

            recDone = 0
            ' The saved record is copied into rec0 at recnum and into temp0 at listallnum.
            ' araynum0 holds recnum as five digits so the in-memory copy knows its index.
            rec0(recnum) = temprec0
            rec0(recnum).araynum0 = Trim(Format(recnum, "00000"))
            temp0(listallnum) = rec0(recnum)

            ' listreturn picks the caller to go back to: 1 is the list form, 2 is the bank form.
            ' Each is refreshed after this form hides.
            If listreturn = 1 Then
                listreturn = 0
                listForm.Show()
                listForm.Activate()
                Hide()
                listForm.refreshBut_Click(Nothing, Nothing)
            Else
                If listreturn = 2 Then
                    listreturn = 0
                    bankinform.Show()
                    bankinform.Activate()
                    Hide()
                    bankinform.refreshBut_Click(Nothing, Nothing)
                End If
            End If
        End If
        Exit Sub
' Restores the name box and cursor, which the name-saving step may have hidden or set to waiting.
L0:     namebox.Visible = True : Cursor = Cursors.Default
        MsgBox("The transaction could not be completed " & Str(Err.Number) & " - " & Err.Description, MsgBoxStyle.Critical)
    End Sub

    Private Sub okfundretbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okfundretbut.Click
        ' recDone 1 makes okbut_Click skip the category dialog after the transfer and update the
        ' in-memory arrays instead.
        recDone = 1
        delcoll = 0
        okfundsbut_Click(sender, e)
    End Sub

    Private Sub okfundsbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okfundsbut.Click

        ' The second bank must be in 1..40 and must differ from the first, or the bank list gets
        ' focus with a beep.
        If Val(bank2box.Text) < 1 Or Val(bank2box.Text) = Val(bankbox.Text) Or Val(bank2box.Text) > 40 Then
            banklist.Focus()
            Beep()
            Exit Sub
        End If
        If newrec = 5 Then

            'reverse the fund transfer

            temprec0.BANK0 = Trim(Format(Val(bankbox.Text), "#00"))
            ' On a reversal the negated record keeps the original bank. bankbox is then switched
            ' to the second bank, so the positive record written by okbut_Click goes there.
            bankbox.Text = bank2box.Text
            temprec0.colltotrecnum0 = Format(collrecnum, "00000")
            temprec0.pay1tag0 = "2"
        Else

            temprec0.BANK0 = Trim(Format(Val(bank2box.Text), "#00"))
        End If

        temprec0.recnum0 = Trim(Str(FILErecnum)) & " "

        temprec0.cat0 = Trim(Format(Val(catnumlabel.Text), "#000"))

        temprec0.mon0 = Microsoft.VisualBasic.Left(filedate0, 2)
        temprec0.inv0 = Mid(UCase(invbox.Text) & Space(12), 1, 12)
        temprec0.dis0 = UCase(Mid(desbox.Text, 1, 1)) & LCase(Mid(desbox.Text & Space(30), 2, 29))
        temprec0.nam0 = BCaseF(Trim(namebox.Text)) & " "
        temprec0.day0 = Format(Val(daybox.Text), "#00")
        temprec0.chk0 = Trim(UCase(cqhbox.Text)) & " "
        If LTrim(cqhbox.Text) = "" Then temprec0.chk0 = "CASH"
        ' Subtracting twice the value negates it, so 125.5 is stored as "-00000125.50".
        temprec0.RecTot0 = Trim(Format(((Val(amtbox.Text)) - (Val(amtbox.Text) * 2)), "#00000000.00"))

        If newrec = 5 Then
            temprec0.RecPer0 = Trim(Format(((Val(personbox.Text)) - (Val(personbox.Text) * 2)), "#00000000.00"))
            temprec0.tax0 = Trim(Format(((Val(taxbox.Text)) - (Val(taxbox.Text) * 2)), "#000000.00"))
        Else
            ' Outside newrec 5, the transfer record carries zero personal and tax amounts.
            temprec0.RecPer0 = "00000000.00"
            temprec0.tax0 = "000000.00"


        End If
        temprec0.order0 = Mid(UCase(ordbox.Text) & Space(12), 1, 12)

        temprec0.bulkdep0 = Trim(bulkDepBox.Text) & " "

        If catnum > 100 Then
            temprec0.remit0 = "0000-000"
            temprec0.deposit0 = Format(Val(deposlabel.Text), "#00000000")
        Else
            temprec0.deposit0 = "00000000"
            temprec0.remit0 = deposlabel.Text & " "

        End If

        temprec0.reconDate0 = recdateBox.Text
        ' With reconcilColl set, the record is marked reconciled and dated from dateday0,
        ' datemonth0 and dateyear0 in day/month/year order.
        If reconcilColl = 1 Then
            temprec0.bkrec0 = "1"
            temprec0.reconDate0 = dateday0 & "/" & datemonth0 & "/" & dateyear0
        Else
            temprec0.bkrec0 = "0"
        End If

        temprec0.crdate0 = Mid(Trim(creatbox.Text), 1, 4) & Mid(Trim(creatbox.Text), 6, 2)
        If Trim(temprec0.crdate0) = "" Or Val(Mid(temprec0.crdate0, 1, 4)) < 2000 Then
            ' Takes four characters from position 4 of filedate0 as the year and the first two as
            ' the month. The result is also written back to creatbox in yyyy-mm form, so the
            ' following okbut_Click sees a valid date.
            temprec0.crdate0 = Mid(filedate0, 4, 4) & Mid(filedate0, 1, 2)
            creatbox.Text = Mid(Trim(temprec0.crdate0), 1, 4) & "-" & Mid(Trim(temprec0.crdate0), 5, 2)
            MsgBox(" Creation Date was changed to " & filedate0)

        End If
        temprec0.year0 = Microsoft.VisualBasic.Right(filedate0, 4)

        ' Bank detail fields are blanked to fixed widths of 25, 28 and 28 spaces.
        temprec0.bankname0 = Space(25)
        temprec0.branchdep0 = Space(28)
        temprec0.accountdep0 = Space(28)
        temprec0.araynum0 = "0"
        temprec0.locktag0 = "0"

        temprec0.AcctSuppNum0 = Format(Val(AccountBox.Text), "00000")
        temprec0.ivDaydate0 = "  "
        Savenew(filedate0 & ".LG3", H, FILErecnum, RCln)
        If H = 0 Then Exit Sub
        mainpanel.Enabled = True
        fundspanel.Visible = False
        banklist.Visible = False
        ' Runs the normal save for the matching positive record, with the panels restored first so
        ' its focus changes succeed.
        okbut_Click(0, e)
    End Sub

    Private Sub banklist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles banklist.MouseClick
        ' The first two characters of the clicked item are taken as the bank number. When both
        ' conditions hold, both boxes get the number.
        If fundspanel.Visible Then bank2box.Text = Mid(banklist.FocusedItem.Text, 1, 2)
        If mainpanel.Enabled Then bankbox.Text = Mid(banklist.FocusedItem.Text, 1, 2)
    End Sub

    Private Sub inputform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyData = Keys.Escape Then texitbut_Click(0, e) : e.SuppressKeyPress = True
        ' Escape runs the exit handler and F1 opens help. SuppressKeyPress keeps the key from
        ' reaching the focused control.
        If e.KeyData = Keys.F1 Then helpBut_Click(0, e) : e.SuppressKeyPress = True Else Exit Sub



    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Toggles between a 200×200 size and the full 638×708 layout. The slightly lower
        ' thresholds still count a full-size form as full.
        If Height > 698 And Width > 630 Then
            Height = 200 : Width = 200
        Else
            Height = 708 : Width = 638
        End If
    End Sub

    Private Sub banklist_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles banklist.Leave
        ' Focus goes back to whichever bank box the list was filling, judged by whether the main
        ' panel is enabled.
        If mainpanel.Enabled Then bankbox.Focus() Else bank2box.Focus()
    End Sub

    Private Sub exitinbut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles okbut.MouseLeave, okbut.Leave, fundsbut.MouseLeave, catbut.MouseLeave, exitinbut.MouseLeave, exitinbut.Leave, okfundsbut.MouseLeave, exitfundsbut.MouseLeave

    End Sub

    Private Sub exitinbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles okbut.MouseEnter, fundsbut.MouseEnter, catbut.MouseEnter, exitinbut.MouseEnter, okfundsbut.MouseEnter, exitfundsbut.MouseEnter, printBut.MouseEnter, okdoneBut.MouseEnter, okfundretbut.MouseEnter, bulkDepBox.MouseEnter, AccountBox.MouseEnter, recdateBox.MouseEnter

        ' Each hovered control shows its own Tag text as help. sender is late-bound, so any
        ' control with a Tag works.
        helpbox.Text = sender.tag

    End Sub

    Private Sub catnumlabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles catnamelabel.Click, catnumlabel.Click
        catbut_Click(sender, e)
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("ledchange.htm")
    End Sub

    Private Sub daybox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles daybox.KeyDown

        banklist.Visible = False
        ' Enter and Down move to the next control and Up moves back, wrapping around, with the key
        ' swallowed.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then Me.SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True

        ' Minus and plus step the day by one within 1 to 31, beeping at either bound. For example,
        ' 9 becomes 8 on minus.
        If e.KeyCode = Keys.Subtract Or e.KeyCode = Keys.OemMinus Then e.SuppressKeyPress = True : If Val(daybox.Text) = 1 Then Beep() : Exit Sub Else daybox.Text = Trim(Str(Val(daybox.Text) - 1)) : Exit Sub
        If e.KeyCode = Keys.Add Or e.KeyCode = Keys.Oemplus Then e.SuppressKeyPress = True : If Val(daybox.Text) = 31 Then Beep() : Exit Sub Else daybox.Text = Trim(Str(Val(daybox.Text) + 1)) : Exit Sub

    End Sub

    Private Sub cqhbox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cqhbox.KeyDown

        banklist.Visible = False
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then Me.SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True
        ' Minus stops at 0 and plus has no upper bound. Text such as "CASH" counts as 0, so plus
        ' turns it into "1".
        If e.KeyCode = Keys.Subtract Or e.KeyCode = Keys.OemMinus Then e.SuppressKeyPress = True : If Val(cqhbox.Text) = 0 Then Beep() : Exit Sub Else cqhbox.Text = Trim(Str(Val(cqhbox.Text) - 1)) : Exit Sub
        If e.KeyCode = Keys.Add Or e.KeyCode = Keys.Oemplus Then e.SuppressKeyPress = True : cqhbox.Text = Trim(Str(Val(cqhbox.Text) + 1)) : Exit Sub


    End Sub

    Private Sub namebox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles namebox.Leave
        ' Splits a 59-character list entry: characters 31–60 fill an empty description, and the
        ' name is cut to its first 30 characters.
        If Trim(desbox.Text) = "" Then desbox.Text = Trim(Mid(namebox.Text & Space(60), 31, 30))
        namebox.Text = Trim(Mid(namebox.Text & Space(60), 1, 30))
    End Sub

    Private Sub savenamebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savenamebut.Click
        ' Only sets the flag and highlights the button. The name is written to the name list on
        ' the next okbut_Click.
        savename = 1
        savenamebut.BackColor = Color.LawnGreen
        desbox.Focus()
    End Sub
    Private Sub recyesbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles depyesbut.Enter, depNObut.Enter, recyesbut.Enter, AccountBox.Enter, bulkDepBox.Enter
        ' Highlights the control that gets focus and shows its Tag as help. The matching Leave
        ' handler turns it white again.
        sender.backColor = Color.DodgerBlue
        helpbox.Text = sender.tag
    End Sub
    Private Sub recyesbut_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles depyesbut.Leave, depNObut.Leave, recyesbut.Leave, AccountBox.Leave, bulkDepBox.Leave
        sender.backColor = Color.White

    End Sub

End Class
End Namespace
