' Resets and refills the creditor entry form each time it becomes visible, choosing its layout
' from the shared CredNew value: 1 adds a new record, 0 changes one, 4 part-pays one record and 5
' pays several at once. It reads shared state throughout: the customer record custrec0, the
' category table cat0 indexed by catnum, the record being edited temprec0, the setup values and
' the sublist totals. Button enabling is settled first, then the previous and current month ledger
' files are searched, then the chosen mode fills its controls. The handler ends by running the
' invbox Leave handling on the loaded invoice number.
Partial Public Class inputform
    Inherits System.Windows.Forms.Form

    Private Sub inputform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' compname is computed before the visibility test, so it also runs on hide. It is the last
        ' fallback for a payment reference, padded and cut to 18 characters.
        Dim compname As String = xmlclean(HEAD0(1).textdata0)
        ' VisibleChanged also fires when the form hides, and leaving here stops the reload in that
        ' case.
        If Me.Visible = False Then Exit Sub

        ' The checks below override one another in order, and the last match wins. multiOnly = 1
        ' disables single pay. An accrual setting of "1" disables single pay and shows
        ' accrualLabel. Exactly one selected row in listForm re-enables single pay, disables multi
        ' pay and hides the label again, even when accrual is on.
        payoneBut.Enabled = True
        Paybut.Enabled = True
        accrualLabel.Visible = False
        If multiOnly = 1 Then
            payoneBut.Enabled = False
            Paybut.Enabled = True
        Else
            payoneBut.Enabled = True
            Paybut.Enabled = True
        End If

        If AllSetup0.gstaccrual0 = "1" Then
            payoneBut.Enabled = False
            Paybut.Enabled = True
            accrualLabel.Visible = True
        End If

        If listForm.Listall.SelectedIndices.Count = 1 Then
            Paybut.Enabled = False
            payoneBut.Enabled = True
            okbut.Enabled = True
            accrualLabel.Visible = False
        End If
        ' oldAmount is set from the record only in modes 0 and 4, so it stays 0 for new and
        ' multi-pay.
        oldAmount = 0

        ' banklist and chHelpbox are placed at the same spot.
        Me.Width = 645
        Me.Height = 645
        notePanel.Top = 111
        notePanel.Left = 160
        banklist.Left = 229
        banklist.Top = 334
        chHelpbox.Left = 229
        chHelpbox.Top = 334


        loaddate()
        TaxLabel.Text = " G.S.Tax percentage = " & AllSetup0.taxdefault0
        personlabel.Text = " Personal percentage = " & cat0(catnum).catper0
        termsLabel.Text = "Terms in Days to Pay (" & custrec0.md0 & ")"
        CopyBox.Text = CompSetup0.remitCopys0
        ' Modes 4 and 5 disable these boxes further down, so they are re-enabled on every showing.
        ' Otherwise an earlier pay showing would leave them locked.
        desbox.Enabled = True
        namebox.Enabled = True
        invbox.Enabled = True
        TermsBox.Enabled = True
        ordbox.Enabled = True
        invdaybox.Enabled = True
        invmonthbox.Enabled = True
        invyearbox.Enabled = True
        repeatBox.Enabled = True
        taxbox.Enabled = True
        personbox.Enabled = True

        ' ReDim without Preserve clears numAray to 3001 empty slots (0 to 3000). invioceOldTop
        ' restarts at 0 before the ledger searches.
        ReDim numAray(3000)
        invioceOldTop = 0
        ' The ledger search needs a real customer (custrecnum above 1). The previous month's
        ' ".LG3" file is searched first, then the current month's file, with the same arguments.
        If custrecnum > 1 Then
            'Find Highest invoice number
            If Val(datemonth0) = 1 Then
                ' January wraps back to month "12" of the year before.
                filedate0 = "12" & datedash0 & Trim(Format(Val(dateyear0) - 1, "0000"))
            Else
                ' Other months step back by one, kept as two digits, so "07" becomes "06".
                filedate0 = Trim(Format(Val(datemonth0) - 1, "00")) & datedash0 & Trim(Format(Val(dateyear0), "0000"))
            End If
            FindInvnumLedRec(filedate0 & ".LG3", 0, invioceOldTop, lgln, custrec0.custnum0)
            'Find month Record
            filedate0 = Trim(Format(Val(datemonth0), "00")) & datedash0 & Trim(Format(Val(dateyear0), "0000"))
            FindInvnumLedRec(filedate0 & ".LG3", 0, invioceOldTop, lgln, custrec0.custnum0)
        End If
        ' The bank and reference boxes are cleared and both panels hidden. A mode below shows a
        ' panel again only when cqhbox reads DDEPOSIT or CARD.
        bsbnameBox.Text = ""
        bsbNoBox.Text = ""
        acctBox.Text = ""
        cqhbox.Text = ""
        refBox.Text = ""
        abaPanel.Visible = False
        CardPanel.Visible = False
        If CompSetup0.CCardDetailsPrint0 = "1" Then
            cardck.Checked = True
        Else
            cardck.Checked = False
        End If
        ' The bank details are loaded only for custrecnum above 1. ABAck then follows
        ' custbank0.useAba0 as it stands.
        If custrecnum > 1 Then loadone("SNamebank.bw1", 0, custrecnum, 14, 128)
        If custbank0.useAba0 = "1" Then
            ABAck.Checked = True
        Else
            ABAck.Checked = False
        End If

        'check whether here to add or change a record
        If CredNew = 1 Then    'New record
            ' New-record mode, which fills the form from the customer and category defaults.
            lastlabel.Text = "IF TRANSACTION HAS BEEN PAID OR IS BEING PAID THEN FILL OUT BELOW"
            topLabel.Text = "New Record"
            morebut.Visible = True
            okbut.Visible = True
            catbut.Visible = True
            PartPayLabel.Visible = False
            ' The category label joins its name and four fields with " / ".
            catnamelabel.Text = Trim(cat0(catnum).catnam0) & " / " & Trim(cat0(catnum).Field10) & " / " & Trim(cat0(catnum).Field20) & " / " & Trim(cat0(catnum).Field30) & " / " & Trim(cat0(catnum).Field40)
            catnumlabel.Text = Str(catnum)

            'bank
            loadbanklist()

            ' A positive category default bank replaces banknum; otherwise banknum keeps its
            ' earlier value. Only 1 to 40 is accepted and anything else falls back to bank 1. For
            ' example, defBank0 "3" gives index 2 and bankbox "3", while 45 gives bank 1.
            If CInt(Val(cat0(catnum).defBank0)) > 0 Then banknum = Val(cat0(catnum).defBank0)
            If banknum > 0 And banknum < 41 Then
                banklistindex = banknum - 1
                bankbox.Text = Trim(Str(banknum))
            Else
                banknum = 1
                banklistindex = 0
                bankbox.Text = "1"
            End If
            ' The item at banklistindex must exist in the list that loadbanklist just filled.
            banklist.Items(banklistindex).Focused = True
            banklist.Items(banklistindex).Selected = True
            namebox.Text = Trim(custrec0.name0) & " " & Trim(custrec0.first0)
            If custrecnum > 1 Then
                loadone("SNamebank.bw1", 0, custrecnum, 14, 128)
                desbox.Text = Trim(custbank0.description0)
                TermsBox.Text = Trim(custrec0.term0)
            Else
                ' Without a saved customer, the bank fields become single spaces and the terms
                ' default to "5".
                desbox.Text = ""
                custbank0.description0 = " "
                custbank0.BsbAcct0 = " "
                custbank0.CustBankActName0 = " "
                custbank0.CustBankName0 = " "
                custbank0.CustBankBranch0 = " "
                TermsBox.Text = "5"
            End If
            If UCase(Trim(cqhbox.Text)) = "DDEPOSIT" Then
                abaPanel.Visible = True
                CardPanel.Visible = False
                loadone("SNamebank.bw1", 0, custrecnum, 14, 128)
                bsbnameBox.Text = Trim(custbank0.CustBankActName0)
                bsbNoBox.Text = Trim(Mid(custbank0.BsbAcct0, 1, 7))
                acctBox.Text = Trim(Mid(custbank0.BsbAcct0, 8, 9))
                If payendi > 1 Then
                    refBox.Text = custrec0.credact0
                    If Trim(refBox.Text) = "" Then refBox.Text = (compname & Space(18)).Substring(0, 18)
                Else
                    If Trim(invbox.Text) <> "" Then
                        refBox.Text = ("Inv " & Trim(invbox.Text) & Space(18)).Substring(0, 18)
                    Else
                        refBox.Text = custrec0.credact0
                        If Trim(refBox.Text) = "" Then refBox.Text = (compname & Space(18)).Substring(0, 18)
                    End If
                End If
            Else
                abaPanel.Visible = False
                CardPanel.Visible = False
            End If
            If UCase(Trim(cqhbox.Text)) = "CARD" Then
                abaPanel.Visible = False
                CardPanel.Visible = True
            End If

            ' New records start non-repeating with auto deduct off and unavailable. The invoice
            ' date is today's day with datemonth0 and dateyear0.
            repeatBox.Text = "0"
            autoddCk.Enabled = False
            autoddCk.CheckState = CheckState.Unchecked
            invbox.Text = ""
            ordbox.Text = ""
            cqhbox.Text = ""
            ' "#00" keeps the day at two digits, so 5 becomes "05".
            invdaybox.Text = Format(Microsoft.VisualBasic.Day(Microsoft.VisualBasic.Now), "#00")
            invmonthbox.Text = datemonth0
            invyearbox.Text = dateyear0

            amtbox.Text = ""
            ' personbox is "c" when the category has a nonzero personal percentage, and
            ' askPersonal0 = 2 forces it to "0".
            If Val(cat0(catnum).catper0) <> 0 Then
                personbox.Text = "c"
            Else
                personbox.Text = "0"
            End If
            If Val(cat0(catnum).askPersonal0) = 2 Then personbox.Text = "0"

            If Val(amtbox.Text) <> 0 Then
                If Val(cat0(catnum).askPersonal0) = 1 Then
                    I = Val(cat0(catnum).catper0)
                    ' The personal part is the amount times percent / 100; for example, 110 at 20
                    ' gives "22.00".
                    personbox.Text = Format(Val(amtbox.Text) * (I / 100), "0.00")
                End If
            End If
            taxbox.Text = "c"
            If Val(cat0(catnum).asktax0) = 2 Then taxbox.Text = "0"
            If Val(amtbox.Text) <> 0 Then
                ' Tax is taken out of a tax-inclusive amount as amount / (100 + rate) × rate. For
                ' example, 110 at rate 10 gives 110 / 110 × 10 = "10.00".
                If Val(cat0(catnum).asktax0) = 1 Then taxbox.Text = Format(Val(amtbox.Text) / (100 + Val(AllSetup0.taxdefault0)) * Val(AllSetup0.taxdefault0), "0.00")
            End If

            ' An empty or zero date part takes the current day, month or year field. A part that
            ' differs from today's date turns yellow.
            If Val(daybox.Text) = 0 Then daybox.Text = dateday0
            If Val(daybox.Text) <> Microsoft.VisualBasic.Day(Microsoft.VisualBasic.Now) Then daybox.BackColor = Color.Yellow Else daybox.BackColor = Color.White
            If Val(MonthBox.Text) = 0 Then MonthBox.Text = datemonth0
            If Val(MonthBox.Text) <> Microsoft.VisualBasic.Month(Microsoft.VisualBasic.Now) Then MonthBox.BackColor = Color.Yellow Else MonthBox.BackColor = Color.White
            If Val(YearBox.Text) = 0 Then YearBox.Text = dateyear0
            If Val(YearBox.Text) <> Microsoft.VisualBasic.Year(Microsoft.VisualBasic.Now) Then YearBox.BackColor = Color.Yellow Else YearBox.BackColor = Color.White

            desbox.Focus()
            desbox.SelectAll()
        End If
        ' Modes 0 and 4 both load the form from temprec0 and differ only in what stays editable.
        If CredNew = 0 Or CredNew = 4 Then    'change record

            morebut.Visible = False
            catbut.Visible = True


            ' Part-pay locks the descriptive fields so that only the amount, which gets focus, is
            ' meant to change.
            If CredNew = 4 Then    'Part pay one record
                lastlabel.Text = "PART PAYMENTS CAN BE MADE BY CHANGING THE AMOUNT ABOVE"
                topLabel.Text = "Pay Record"
                okbut.Visible = False
                catbut.Visible = False
                desbox.Enabled = False
                namebox.Enabled = False
                TermsBox.Enabled = False
                ordbox.Enabled = False
                invdaybox.Enabled = False
                invmonthbox.Enabled = False
                invyearbox.Enabled = False
                repeatBox.Enabled = False
                taxbox.Enabled = False
                personbox.Enabled = False
                PartPayLabel.Visible = True
                PartPayLabel.Text = "NOTE: Change amount to part pay bill."
                amtbox.Focus()
            Else
                lastlabel.Text = "IF TRANSACTION HAS BEEN PAID OR IS BEING PAID THEN FILL OUT BELOW"
                topLabel.Text = "Change Record"
                PartPayLabel.Visible = True
                PartPayLabel.Text = "NOTE: Don't Part pay in Change mode."
                desbox.Focus()
                desbox.SelectAll()
                okbut.Visible = True
            End If

            ' catnum is replaced by the record's category, so the personal label is set again
            ' from it.
            catnum = Val(temprec0.cat0)
            personlabel.Text = " Personal percentage = " & cat0(catnum).catper0
            catnamelabel.Text = Trim(cat0(catnum).catnam0) & " / " & Trim(cat0(catnum).Field10) & " / " & Trim(cat0(catnum).Field20) & " / " & Trim(cat0(catnum).Field30) & " / " & Trim(cat0(catnum).Field40)
            catnumlabel.Text = Str(catnum)
            loadbanklist()
            ' The record's bank is accepted only from 1 to 40 and falls back to bank 1 otherwise.
            If Val(temprec0.BANK0) > 0 And Val(temprec0.BANK0) < 41 Then
                banklistindex = Val(temprec0.BANK0) - 1
                banknum = Val(temprec0.BANK0)
                bankbox.Text = temprec0.BANK0
            Else
                banknum = 1
                banklistindex = 0
                bankbox.Text = Trim(Str(banknum))
            End If
            banklist.Items(banklistindex).Focused = True
            banklist.Items(banklistindex).Selected = True
            ' banknum is taken again from the index, so it always matches the selected list item.
            banknum = banklistindex + 1
            namebox.Text = Trim(temprec0.nam0)
            desbox.Text = Trim(temprec0.dis0)
            invbox.Text = Trim(temprec0.inv0)
            TermsBox.Text = Trim(temprec0.terms0)
            ' A zero or blank stored term falls back to the customer's terms.
            If Val(temprec0.terms0) = 0 Then TermsBox.Text = Trim(custrec0.term0)
            repeatBox.Text = Trim(Str(Val(temprec0.repeat0)))


            ' Auto deduct applies only when repeat is above 6. checkautodd is 1 only while Checked
            ' is set here. The box is enabled again only in change mode.
            If Val(temprec0.repeat0) > 6 Then
                checkautodd = 1
                If temprec0.AutoDDuct0 = "1" Then
                    autoddCk.Checked = True
                Else
                    autoddCk.Checked = False
                End If
                checkautodd = 0
                If CredNew = 0 Then autoddCk.Enabled = True
            Else
                autoddCk.Checked = False
                autoddCk.Enabled = False
            End If
            ordbox.Text = Trim(temprec0.order0)
            invdaybox.Text = Trim(temprec0.day0)
            invmonthbox.Text = Trim(temprec0.mon0)
            invyearbox.Text = Trim(temprec0.year0)
            oldAmount = Val(temprec0.RecTot0)
            ' Trim(Str(Val())) normalises stored numbers, so "  12.50" becomes "12.5".
            amtbox.Text = Trim(Str(Val(temprec0.RecTot0)))
            taxbox.Text = Trim(Str(Val(temprec0.tax0)))
            personbox.Text = Trim(Str(Val(temprec0.RecPer0)))
            cqhbox.Text = Trim(temprec0.chk0)
            refBox.Text = Trim(temprec0.PayReferance0)
            ' For DDEPOSIT, BsbAcct0 is split into its first 7 characters and up to 9 after them.
            ' For example, "123-456987654321" gives "123-456" and "987654321".
            If UCase(Trim(cqhbox.Text)) = "DDEPOSIT" Then
                abaPanel.Visible = True
                CardPanel.Visible = False
                loadone("SNamebank.bw1", 0, custrecnum, 14, 128)
                bsbnameBox.Text = Trim(custbank0.CustBankActName0)
                bsbNoBox.Text = Trim(Mid(custbank0.BsbAcct0, 1, 7))
                acctBox.Text = Trim(Mid(custbank0.BsbAcct0, 8, 9))

                ' A reference is built only when the record has none. If payendi is above 1, the
                ' customer's credact0 is used. Otherwise "Inv " plus the invoice number is used,
                ' or credact0 when there is no invoice number. An empty result falls back to
                ' compname. The result is padded and cut to 18 characters, written back to
                ' temprec0 and shown trimmed.
                If refBox.Text = "" Then
                    If payendi > 1 Then
                        temprec0.PayReferance0 = custrec0.credact0
                        If Trim(temprec0.PayReferance0) = "" Then temprec0.PayReferance0 = (compname & Space(18)).Substring(0, 18)
                    Else
                        If Trim(invbox.Text) <> "" Then
                            temprec0.PayReferance0 = ("Inv " & Trim(invbox.Text) & Space(18)).Substring(0, 18)
                        Else
                            temprec0.PayReferance0 = custrec0.credact0
                            If Trim(temprec0.PayReferance0) = "" Then temprec0.PayReferance0 = (compname & Space(18)).Substring(0, 18)
                        End If
                    End If
                    refBox.Text = Trim(temprec0.PayReferance0)
                End If
            Else
                abaPanel.Visible = False
                CardPanel.Visible = False
            End If
            ' CARD shows the card panel in place of the bank panel.
            If UCase(Trim(cqhbox.Text)) = "CARD" Then
                abaPanel.Visible = False
                CardPanel.Visible = True
            End If
            If Val(daybox.Text) = 0 Then daybox.Text = dateday0
            If Val(daybox.Text) <> Microsoft.VisualBasic.Day(Microsoft.VisualBasic.Now) Then daybox.BackColor = Color.Yellow Else daybox.BackColor = Color.White
            If Val(MonthBox.Text) = 0 Then MonthBox.Text = datemonth0
            If Val(MonthBox.Text) <> Microsoft.VisualBasic.Month(Microsoft.VisualBasic.Now) Then MonthBox.BackColor = Color.Yellow Else MonthBox.BackColor = Color.White
            If Val(YearBox.Text) = 0 Then YearBox.Text = dateyear0
            If Val(YearBox.Text) <> Microsoft.VisualBasic.Year(Microsoft.VisualBasic.Now) Then YearBox.BackColor = Color.Yellow Else YearBox.BackColor = Color.White
        End If
        ' Multi-pay locks every descriptive field. The record supplies only labels, dates and the
        ' bank, and the amounts come from the sublist totals.
        If CredNew = 5 Then    'Pay more than one
            morebut.Visible = False
            catbut.Visible = False
            okbut.Visible = False
            TermsBox.Enabled = False
            desbox.Enabled = False
            namebox.Enabled = False
            invbox.Enabled = False
            ordbox.Enabled = False
            invdaybox.Enabled = False
            invmonthbox.Enabled = False
            invyearbox.Enabled = False
            repeatBox.Enabled = False
            taxbox.Enabled = False
            personbox.Enabled = False

            lastlabel.Text = "PART PAYMENTS CAN BE MADE BY CHANGING THE AMOUNT ABOVE"
            topLabel.Text = "Pay Record"
            PartPayLabel.Visible = True
            PartPayLabel.Text = "NOTE: Change amount to part pay bill."

            ' As in modes 0 and 4, catnum is replaced by the record's category.
            catnum = Val(temprec0.cat0)
            personlabel.Text = " Personal percentage = " & cat0(catnum).catper0
            catnamelabel.Text = Trim(cat0(catnum).catnam0) & " / " & Trim(cat0(catnum).Field10) & " / " & Trim(cat0(catnum).Field20) & " / " & Trim(cat0(catnum).Field30) & " / " & Trim(cat0(catnum).Field40)
            catnumlabel.Text = Str(catnum)
            amtbox.Focus()
            amtbox.SelectAll()

            'bank
            loadbanklist()

            If Val(temprec0.BANK0) > 0 And Val(temprec0.BANK0) < 41 Then
                banklistindex = Val(temprec0.BANK0) - 1
                banknum = Val(temprec0.BANK0)
                bankbox.Text = temprec0.BANK0
            Else
                banknum = 1
                banklistindex = 0
                bankbox.Text = Trim(Str(banknum))
            End If
            banklist.Items(banklistindex).Focused = True
            banklist.Items(banklistindex).Selected = True
            banknum = banklistindex + 1

            namebox.Text = Trim(temprec0.nam0)
            desbox.Text = Trim(temprec0.dis0)
            invbox.Text = Trim(temprec0.inv0)
            TermsBox.Text = Trim(temprec0.terms0)
            If Val(temprec0.terms0) = 0 Then TermsBox.Text = Trim(custrec0.term0)
            repeatBox.Text = Trim(Str(Val(temprec0.repeat0)))
            If Val(temprec0.repeat0) > 6 Then
                checkautodd = 1
                If temprec0.AutoDDuct0 = "1" Then
                    autoddCk.Checked = True
                Else
                    autoddCk.Checked = False
                End If
                checkautodd = 0
                ' In multi-pay the auto deduct state is shown but never editable.
                autoddCk.Enabled = False
            Else
                autoddCk.Checked = False
                autoddCk.Enabled = False
            End If
            ordbox.Text = Trim(temprec0.order0)
            invdaybox.Text = Trim(temprec0.day0)
            invmonthbox.Text = Trim(temprec0.mon0)
            invyearbox.Text = Trim(temprec0.year0)

            ' The amounts are the combined sublist sums at two decimals, so 1234.5 becomes
            ' "1234.50".
            amtbox.Text = Format(sublisttot, "0.00")
            taxbox.Text = Format(sublisttax, "0.00")
            personbox.Text = Format(sublistper, "0.00")
            cqhbox.Text = Trim(temprec0.chk0)

            If UCase(Trim(cqhbox.Text)) = "DDEPOSIT" Then
                abaPanel.Visible = True
                CardPanel.Visible = False
                loadone("SNamebank.bw1", 0, custrecnum, 14, 128)
                bsbnameBox.Text = Trim(custbank0.CustBankActName0)
                bsbNoBox.Text = Trim(Mid(custbank0.BsbAcct0, 1, 7))
                ' As in the other modes, the account is at most 9 characters after the 7-character
                ' BSB, trimmed.
                acctBox.Text = Trim(Mid(custbank0.BsbAcct0, 8, 9))
                ' The reference follows the same rules as change mode, but it is always rebuilt
                ' and is stored in rec0(recnum), not temprec0.
                If payendi > 1 Then
                    rec0(recnum).PayReferance0 = custrec0.credact0
                    If Trim(rec0(recnum).PayReferance0) = "" Then rec0(recnum).PayReferance0 = (compname & Space(18)).Substring(0, 18)

                Else
                    If Trim(invbox.Text) <> "" Then
                        rec0(recnum).PayReferance0 = ("Inv " & Trim(invbox.Text) & Space(18)).Substring(0, 18)
                    Else
                        rec0(recnum).PayReferance0 = custrec0.credact0
                        If Trim(rec0(recnum).PayReferance0) = "" Then rec0(recnum).PayReferance0 = (compname & Space(18)).Substring(0, 18)
                    End If
                End If
                refBox.Text = Trim(rec0(recnum).PayReferance0)
            Else
                abaPanel.Visible = False
                CardPanel.Visible = False
            End If
            If UCase(Trim(cqhbox.Text)) = "CARD" Then
                abaPanel.Visible = False
                CardPanel.Visible = True
            End If

            ' Same date defaults and yellow marking as the other modes, done before the amount
            ' gets focus.
            If Val(daybox.Text) = 0 Then daybox.Text = dateday0
            If Val(daybox.Text) <> Microsoft.VisualBasic.Day(Microsoft.VisualBasic.Now) Then daybox.BackColor = Color.Yellow Else daybox.BackColor = Color.White
            If Val(MonthBox.Text) = 0 Then MonthBox.Text = datemonth0
            If Val(MonthBox.Text) <> Microsoft.VisualBasic.Month(Microsoft.VisualBasic.Now) Then MonthBox.BackColor = Color.Yellow Else MonthBox.BackColor = Color.White
            If Val(YearBox.Text) = 0 Then YearBox.Text = dateyear0
            If Val(YearBox.Text) <> Microsoft.VisualBasic.Year(Microsoft.VisualBasic.Now) Then YearBox.BackColor = Color.Yellow Else YearBox.BackColor = Color.White
            amtbox.Select()
            amtbox.Focus()
        End If
        ' Me.Visible is always true here because hiding exits at the top. invbox_Leave runs with
        ' no sender so its handling applies to the invoice number just loaded.
        If Me.Visible = True Then invbox_Leave(Nothing, e)
    End Sub

End Class
