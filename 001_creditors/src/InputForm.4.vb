' Runs the entry form for a creditor payment record: the bank picker, category change,
' payment-method field, date fields, and tax and personal portions derived from the amount.
' loadbanklist reads bank slots 1 to 40 from bank.fil into bank0 and shows them in banklist.
' cqhbox_Enter, cqhbox_Keydown and cqhbox_Leave share chknum, the bank's last cheque number, to
' offer, step and store cheque numbers. The exit handlers clear the lock tag on the edited record
' or batch in credrec.led, age those records, then show the form that listreturn selects. Shared
' values such as CredNew, recnum, paynum, payendi and catnum are set outside this form and decide
' which branches run.
Partial Public Class inputform
    Inherits System.Windows.Forms.Form

    Sub loadbanklist()
        banklist.Items.Clear()
        ' Reloads the bank records before listing, so lock flags and names come from the file
        ' rather than from earlier values in memory.
        LOADFile("bank.fil", 40, 8, bkln)

        For I = 1 To 40
            If Val(bank0(I).reconlock0) <> 0 Then
                ' Str gives positive numbers a leading space, so slot 3 becomes "0 3" and Right
                ' keeps " 3", while slot 12 gives "12". Locked banks are still listed, only tagged
                ' and coloured, so selection is not blocked here.
                Dim LI As ListViewItem = banklist.Items.Add(Strings.Right("0" & Str(I), 2) & " - " & Trim(bank0(I).bankname0) & " (locked) ")
                LI.BackColor = Color.LightSalmon
                LI = Nothing
            Else
                Dim LI As ListViewItem = banklist.Items.Add(Strings.Right("0" & Str(I), 2) & " - " & Trim(bank0(I).bankname0))
                LI.BackColor = Color.LightYellow
                LI = Nothing
            End If
        Next I

    End Sub

    Private Sub exitinbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitinbut.Click
        desbox.Enabled = True
        desbox.Focus()
        desbox.SelectAll()
        ' In batch mode (CredNew 5) each record number paynum(1) to paynum(payendi) is reloaded,
        ' gets locktag0 "0", is stored back in rec0 and saved, then aged.
        If CredNew = 5 Then
            For I = 1 To payendi
                loadone("credrec.led", 0, paynum(I), 1, RCln)
                temprec0.locktag0 = "0"
                rec0(paynum(I)) = temprec0
                saveone("credrec.led", 0, paynum(I), 1, RCln)
                AgeRecord(paynum(I))
            Next I
        End If
        ' A single record, recnum, is unlocked for CredNew 4 or 0. For any other CredNew value no
        ' lock is released here.
        If CredNew = 4 Or CredNew = 0 Then
            loadone("credrec.led", 0, recnum, 1, RCln)
            temprec0.locktag0 = "0"
            rec0(recnum) = temprec0
            saveone("credrec.led", 0, recnum, 1, RCln)
            AgeRecord(recnum)
        End If

        ' listreturn 1 returns to the list form and 2 to the customer form; anything else goes to
        ' the creditor form. It is reset to 0, so a later exit defaults to the creditor form.
        If listreturn = 1 Then
            listreturn = 0
            listForm.Show()
            ' The refresh handler is called directly so the list shows the just-unlocked record.
            listForm.RefreshBut_Click(Nothing, e)
            listForm.Activate()
            listForm.Cursor = Cursors.Default
            Me.Hide()
        ElseIf listreturn = 2 Then
            listreturn = 0
            custForm.Show()
            custForm.Cursor = Cursors.Default
            Me.Hide()
        Else
            credForm.Show()
            credForm.Cursor = Cursors.Default
            Me.Hide()

        End If
    End Sub

    Private Sub catbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles catbut.Click
        ' The previous category is kept so it can be restored if the dialog is cancelled or
        ' nothing new is picked.
        Dim nowcat As Integer = catnum
        catForm.ShowDialog()
        Me.BringToFront()

        ' catexit 1, catnum 0 or an unchanged category all restore the old number and clear
        ' catexit. Only a real change updates the labels and defaults.
        If catexit = 1 Or catnum = 0 Or catnum = nowcat Then
            catnum = nowcat
            catexit = 0
        Else
            catnamelabel.Text = Trim(cat0(catnum).catnam0) & " / " & Trim(cat0(catnum).Field10) & " / " & Trim(cat0(catnum).Field20) & " / " & Trim(cat0(catnum).Field30) & " / " & Trim(cat0(catnum).Field40)
            catnumlabel.Text = Str(catnum)
            taxlabel.Text = " G.S.Tax percentage = " & AllSetup0.taxdefault0
            personlabel.Text = " Personal percentage = " & cat0(catnum).catper0

            ' A zero or blank default bank is set to "1" in the shared cat0 entry itself, not just
            ' on the form.
            If Val(cat0(catnum).defBank0) = 0 Then cat0(catnum).defBank0 = "1"
            If Val(cat0(catnum).defBank0) <> Val(bankbox.Text) Then
                bankbox.Text = Trim(cat0(catnum).defBank0)
                MsgBox("Check Bank Number after Category Change!")
            End If
            ' Val("C") is 0, so a box still showing "C" counts as empty and is refilled.
            ' askPersonal0 2 gives "0". askPersonal0 1 with an amount gives amount times catper0
            ' percent, with the percent first rounded by CInt, e.g. 200 at 12.6 uses 13 and shows
            ' 26.00.
            If Val(personbox.Text) = 0 Then
                personbox.Text = "C"
                If Val(cat0(catnum).askPersonal0) = 2 Then personbox.Text = "0"
                If Val(amtbox.Text) <> 0 Then
                    If Val(cat0(catnum).askPersonal0) = 1 Then
                        I = CInt(Val(cat0(catnum).catper0))
                        personbox.Text = Format(Val(amtbox.Text) * (I / 100), "0.00")
                    End If
                End If
            End If

            ' With asktax0 1 the tax is taken as already included in the amount: amount / (100 +
            ' rate) * rate, e.g. 110 at rate 10 gives 10.00.
            If Val(taxbox.Text) = 0 Then
                taxbox.Text = "C"
                If Val(cat0(catnum).asktax0) = 2 Then taxbox.Text = "0"
                If Val(amtbox.Text) <> 0 Then
                    If Val(cat0(catnum).asktax0) = 1 Then
                        taxbox.Text = Format(Val(amtbox.Text) / (100 + Val(AllSetup0.taxdefault0)) * Val(AllSetup0.taxdefault0), "0.00")
                    End If
                End If
            End If
            desbox.Focus()
            desbox.SelectAll()
        End If
    End Sub

    Private Sub bankbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bankbox.Enter
        ' The bank list stays visible while the bank box has focus. namebox_KeyDown hides it when
        ' keys are pressed in other fields, and cqhbox_Enter also hides it.
        banklist.Visible = True
    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' Behaves exactly like the main exit button, so locks are released on this path as well.
        exitinbut_Click(0, e)
    End Sub

    Private Sub namebox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles invyearbox.KeyDown, invmonthbox.KeyDown, invdaybox.KeyDown, desbox.KeyDown, bankbox.KeyDown, amtbox.KeyDown, taxbox.KeyDown, invbox.KeyDown, personbox.KeyDown, ordbox.KeyDown, daybox.KeyDown, MonthBox.KeyDown, YearBox.KeyDown, namebox.KeyDown, repeatBox.KeyDown, CopyBox.KeyDown, acctBox.KeyDown, bsbNoBox.KeyDown, bsbnameBox.KeyDown, refBox.KeyDown, TermsBox.KeyDown
        ' Any key pressed in a field other than the bank box hides the bank list.
        If sender.name <> "bankbox" Then
            banklist.Visible = False
        End If

        ' F12 in the bank box moves focus into the list so a bank can be picked with the keyboard.
        If CStr(sender.name) = "bankbox" And e.KeyData = Keys.F12 Then
            e.SuppressKeyPress = True
            banklist.Focus()
        End If

        ' Enter and Down move forward in tab order and Up moves back. The key is suppressed so the
        ' box does not also act on it.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub daybox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles daybox.Leave
        ' A blank, zero or out-of-range day becomes today's day. Valid entries are padded to two
        ' digits, e.g. "7" becomes "07", and a day other than today is shown in yellow.
        If Val(daybox.Text) = 0 Then daybox.Text = Format(DateAndTime.Day(Now), "#00")
        If Val(daybox.Text) < 1 Or _
          Val(daybox.Text) > 31 Then daybox.Text = Format(DateAndTime.Day(Now), "#00")
        daybox.Text = Format(Val(daybox.Text), "#00")
        If Val(daybox.Text) <> DateAndTime.Day(Now) Then daybox.BackColor = Color.Yellow Else daybox.BackColor = Color.White
    End Sub
    Private Sub MonthBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MonthBox.Leave
        If Val(MonthBox.Text) = 0 Then MonthBox.Text = Format(Month(Now), "#00")
        If Val(MonthBox.Text) < 1 Or _
          Val(MonthBox.Text) > 12 Then MonthBox.Text = Format(Month(Now), "#00")
        MonthBox.Text = Format(Val(MonthBox.Text), "#00")
        If Val(MonthBox.Text) <> Month(Now) Then MonthBox.BackColor = Color.Yellow Else MonthBox.BackColor = Color.White

    End Sub
    Private Sub YearBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles YearBox.Leave
        ' A blank or pre-1900 year becomes the current year. The value is then padded to four
        ' digits and coloured yellow if it is not this year.
        If Val(YearBox.Text) = 0 Then YearBox.Text = Format(Year(Now), "#0000")
        If Val(YearBox.Text) < 1900 Then YearBox.Text = Format(Year(Now), "#0000")
        YearBox.Text = Format(Val(YearBox.Text), "#0000")
        If Val(YearBox.Text) <> Year(Now) Then YearBox.BackColor = Color.Yellow Else YearBox.BackColor = Color.White
    End Sub

    Private Sub cqhbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cqhbox.Enter
        banklist.Visible = False

        ' Only categories numbered below 101 refresh chknum from the chosen bank's last cheque.
        ' Otherwise chknum keeps whatever value it already had.
        If catnum < 101 Then chknum = Str(Val(bank0(Val(bankbox.Text)).banklastchq0))
        chHelpbox.Visible = True
        chHelpbox.Text = "   Blank = Cash" & _
                        vbCr & "   S = Same = " & Val(chknum) & _
                        vbCr & "   N = Next = " & Str(Val(chknum) + 1) & _
                        vbCr & "   + = Plus 1 " & _
                        vbCr & "    - = Less 1 " & _
                        vbCr & "   C = Credit Card" & _
                        vbCr & "   E = Eftpos     " & _
                        vbCr & "   D = Direct Deposit" & _
                        vbCr & "   B = BPay"
    End Sub

    Private Sub cqhbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cqhbox.Leave
        ' With On Error Resume Next, any failing statement is skipped and the rest of the handler
        ' still runs.
        On Error Resume Next
        Dim AType As String
        AType = xmlclean(HEAD0(1).textdata0)

        helpbox.Text = ""
        If Trim(cqhbox.Text) = "" Then cqhbox.Text = "CASH"

        ' Single-letter codes are expanded to the stored method names. A blank field has already
        ' become "CASH".
        If UCase(Trim(cqhbox.Text)) = "C" Then cqhbox.Text = "CARD"
        If UCase(Trim(cqhbox.Text)) = "D" Then cqhbox.Text = "DDeposit"
        If UCase(Trim(cqhbox.Text)) = "E" Then cqhbox.Text = "EFTPOS"
        If UCase(Trim(cqhbox.Text)) = "B" Then cqhbox.Text = "BPAY"
        ' A numeric entry counts as a cheque number and is written to that bank's last-cheque
        ' field and to bank.fil at once, so the next "N" offers the number after it.
        If Val(cqhbox.Text) <> 0 Then
            bank0(Val(bankbox.Text)).banklastchq0 = Trim(Str(Val(cqhbox.Text)))
            saveone("bank.fil", 40, Val(bankbox.Text), 8, bkln)
        End If

        If UCase(Trim(cqhbox.Text)) = "DDEPOSIT" Then
            abaPanel.Visible = True
            CardPanel.Visible = False

            loadone("SNamebank.bw1", 0, custrecnum, 14, 128)
            If Trim(bsbnameBox.Text) = "" Then bsbnameBox.Text = Trim(custbank0.CustBankActName0)
            If Trim(bsbnameBox.Text) = "" Then bsbnameBox.Text = Trim(custrec0.name0) & " " & Trim(custrec0.first0)
            ' BsbAcct0 holds the BSB in its first seven characters and the account number in the
            ' nine that follow. Each box is filled only if it is still empty.
            If Trim(bsbNoBox.Text) = "" Then bsbNoBox.Text = Mid$(Trim(custbank0.BsbAcct0), 1, 7)
            If Trim(acctBox.Text) = "" Then acctBox.Text = Mid$(Trim(custbank0.BsbAcct0), 8, 9)

            ' The reference is built only when the box is empty. A batch (payendi above 1) uses
            ' the creditor account, falling back to AType. A single payment prefers "Inv " plus
            ' the invoice number. Each fallback is padded or cut to 18 characters.
            If Trim(refBox.Text) = "" Then
                If payendi > 1 Then
                    rec0(recnum).PayReferance0 = custrec0.credact0
                    If Trim(rec0(recnum).PayReferance0) = "" Then rec0(recnum).PayReferance0 = Mid$(AType & Space(18), 1, 18)
                Else
                    If Trim(invbox.Text) <> "" Then
                        rec0(recnum).PayReferance0 = Mid$("Inv " & Trim(invbox.Text) & Space(18), 1, 18)
                    Else
                        rec0(recnum).PayReferance0 = custrec0.credact0
                        If Trim(rec0(recnum).PayReferance0) = "" Then rec0(recnum).PayReferance0 = Mid$(AType & Space(18), 1, 18)
                    End If
                End If
                refBox.Text = Trim(rec0(recnum).PayReferance0)
            End If

        Else
            abaPanel.Visible = False
            CardPanel.Visible = False
        End If

        ' This runs after the Else branch has hidden both panels, so "CARD" ends with only the
        ' card panel visible.
        If UCase(Trim(cqhbox.Text)) = "CARD" Then
            abaPanel.Visible = False
            CardPanel.Visible = True
        End If
        chHelpbox.Visible = False

    End Sub

    Private Sub cqhbox_Keydown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cqhbox.KeyDown
        If e.KeyData = Keys.Enter Then
            ' The panels are shown as the key is pressed, before focus moves on, so the next
            ' control can land inside the newly visible panel.
            If UCase(Trim(cqhbox.Text)) = "D" Or UCase(Trim(cqhbox.Text)) = "DDEPOSIT" Then
                abaPanel.Visible = True
                CardPanel.Visible = False
                bsbnameBox.Select()
            End If
            If UCase(Trim(cqhbox.Text)) = "CARD" Then
                abaPanel.Visible = False
                CardPanel.Visible = True
            End If
            SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Down Then
            If UCase(Trim(cqhbox.Text)) = "D" Or UCase(Trim(cqhbox.Text)) = "DDEPOSIT" Then
                abaPanel.Visible = True
                CardPanel.Visible = False
            End If
            If UCase(Trim(cqhbox.Text)) = "CARD" Then
                abaPanel.Visible = False
                CardPanel.Visible = True
            End If
            SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If

        ' N or the keypad point fills in the next cheque number for categories below 101. For
        ' other categories the box is cleared and a beep sounds.
        If e.KeyCode = Keys.N Or e.KeyCode = Keys.Decimal Then
            e.SuppressKeyPress = True
            If catnum < 101 Then cqhbox.Text = Trim(Str(Val(chknum) + 1)) Else cqhbox.Text = "" : Beep()
        End If

        ' S or F4 repeats the last cheque number unchanged.
        If e.KeyCode = Keys.S Or e.KeyCode = Keys.F4 Then
            e.SuppressKeyPress = True
            cqhbox.Text = chknum
        End If

        If e.KeyCode = Keys.Subtract Or e.KeyCode = Keys.OemMinus Then
            e.SuppressKeyPress = True
            ' The count cannot go below the current value when that value is zero or not a number:
            ' the handler beeps and stops.
            If Val(cqhbox.Text) = 0 Then Beep() : Exit Sub
            cqhbox.Text = Trim(Str(Val(cqhbox.Text) - 1))
        End If

        If e.KeyCode = Keys.Add Or e.KeyCode = Keys.Oemplus Then
            e.SuppressKeyPress = True
            ' A non-numeric entry counts as 0 here, so plus turns it into "1".
            cqhbox.Text = Trim(Str(Val(cqhbox.Text) + 1))
        End If

    End Sub
    Private Sub amtbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles amtbox.Leave
        On Error Resume Next
        ' A comma or dollar sign makes Val stop reading early, so the user is warned and sent back
        ' to the amount box.
        If InStr(amtbox.Text, ",") > 0 Or InStr(amtbox.Text, "$") > 0 Then
            Beep() : MsgBox("Do not use a [ , ] or [ $ ] in the numbers ", MsgBoxStyle.Exclamation, "TYPING ERROR")
            amtbox.Focus()
        End If

        ' When an existing record is edited and its amount changes, tax and personal are rescaled
        ' in the stored ratio, e.g. total 110 with tax 10 gives a divisor of 11, so a new amount
        ' of 220 shows 20.00.
        If CredNew = 4 Then
            If Val(amtbox.Text) <> Val(rec0(recnum).RecTot0) Then
                If Val(rec0(recnum).tax0) <> 0 Then
                    tot = CDec(Val(amtbox.Text))
                    temprub = CDec(Val(rec0(recnum).RecTot0) / Val(rec0(recnum).tax0))

                    taxbox.Text = Format(tot / temprub, "0.00")
                End If
                If Val(rec0(recnum).RecPer0) <> 0 Then
                    tot = CDec(Val(amtbox.Text))
                    temprub = CDec(Val(rec0(recnum).RecTot0) / Val(rec0(recnum).RecPer0))

                    personbox.Text = Format(tot / temprub, "0.00")
                End If
            End If
        End If

        ' In batch mode the divisors come from the batch totals sublisttot, sublisttax and
        ' sublistper. Whether each part is rescaled still depends on the tax and personal values
        ' stored in rec0(recnum).
        If CredNew = 5 Then
            If Val(amtbox.Text) <> Val(rec0(recnum).RecTot0) Then
                If Val(rec0(recnum).tax0) <> 0 Then
                    tot = CDec(Val(amtbox.Text))
                    temprub = sublisttot / sublisttax

                    taxbox.Text = Format(tot / temprub, "0.00")
                End If
                If Val(rec0(recnum).RecPer0) <> 0 Then
                    tot = CDec(Val(amtbox.Text))
                    temprub = sublisttot / sublistper

                    personbox.Text = Format(tot / temprub, "0.00")
                End If
            End If
        End If
    End Sub

    Private Sub taxbox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles taxbox.KeyUp
        ' On key-up, the "C" just typed is replaced by the tax included in the amount, worked out
        ' with the same formula as in catbut_Click.
        If e.KeyCode = Keys.C Then
            If Val(amtbox.Text) <> 0 Then
                taxbox.Text = Format(Val(amtbox.Text) / (100 + Val(AllSetup0.taxdefault0)) * Val(AllSetup0.taxdefault0), "0.00")
            Else
                MsgBox(" No Total Amount was entered above")
            End If
        End If

    End Sub

End Class
