' Posts a payment against one or more creditor records in the shared rec0 array when the Pay
' button is pressed. The handler first checks and normalises the amount, tax, bank and date boxes,
' then takes the record numbers in paynum(1..payendi), stamps each with bank and cheque type,
' posts it to the ledger, and either moves a repeating record's due date forward or clears it
' before saving it to credrec.led. When the amount paid differs from the selected total, the
' difference is split off the record at recnum and saved afterwards as a new record. State passes
' through module-level variables such as recnum, custrecnum, rec0 and temprec0, and custrecnum is
' restored before the form returns.
Partial Public Class inputform
    Inherits System.Windows.Forms.Form

    Private Sub Paybut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Paybut.Click

        ' Any runtime error stops the payment with a message, so nothing more is posted or saved.
        On Error GoTo payError

        'amount
        If Val(amtbox.Text) = 0 Then
            ' Val gives 0 for blank or non-numeric text, so either one is refused here as well as
            ' a typed zero.
            MsgBox(" You can not continue without an Amount ")
            amtbox.Focus()
            Exit Sub
        End If

        ' Only a bare "C" is refused; any other text, blank included, passes and is read by Val as
        ' 0 later.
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

        If Trim(bankbox.Text) = "" Then
            MsgBox(" You must enter an Bank Number into the Bank Box. ")
            bankbox.Focus()
            Exit Sub
        End If


        ' Bank numbers outside 1 to 40 fall back to bank 1, so "0" or "45" both become "1".
        If Val(bankbox.Text) > 40 Or Val(bankbox.Text) < 1 Then
            bankbox.Text = "1"
        End If
        banknum = Val(bankbox.Text)

        If ABAck.Checked = True And Trim(UCase(cqhbox.Text)) = "DDEPOSIT" Then
            ' Checked only for a direct deposit sent as an ABA file; answering Yes carries on with
            ' the incomplete bank setup.
            If Val(bank0(banknum).bankuserNo0) < 1 Or Trim(bank0(banknum).bankcode0) = "" Then
                If MsgBox(" BANK " & banknum.ToString & " ABA FILE SETTING IN LEDGER BANK SETUPS ARE MISSING" & vbCr & " Continue Yes or No ", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, " Data Wrong ") = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
        End If

        Dim savedListReturn As Integer
        Dim audtt As String

        If Trim(desbox.Text) <> "" Then
            ' Record 1 is never updated here; the description is kept with one trailing space.
            If custrecnum > 1 Then
                custbank0.description0 = Trim(desbox.Text) & " "
                saveone("SNamebank.bw1", 0, custrecnum, 14, 128)
            End If
        End If

        ' Day, month and year that are out of range are each replaced by today's value, one field
        ' at a time.
        If Val(daybox.Text) < 1 Or Val(daybox.Text) > 31 Then
            daybox.Text = Format(Microsoft.VisualBasic.DateAndTime.Day(Now), "#00")
        End If

        If Val(MonthBox.Text) < 1 Or Val(MonthBox.Text) > 12 Then
            MonthBox.Text = Format(DateAndTime.Month(Now), "#00")
        End If

        If Val(YearBox.Text) < 1900 Then
            YearBox.Text = Format(DateAndTime.Year(Now), "#0000")
        End If

        ' A year more than one away from the current year must be confirmed; 6 is the Yes result.
        If Math.Abs(Val(YearBox.Text) - DateAndTime.Year(Now)) > 1 Then
            H = MsgBox("IS THIS THE MONTH YOU WISH TO SAVE TO " & Format(Val(MonthBox.Text), "#00") & "-" & Format(Val(YearBox.Text), "#0000"), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical)
            If H <> 6 Then
                MonthBox.Focus()
                Exit Sub
            End If
        End If

        If Trim(bsbNoBox.Text) <> "" And Trim(UCase(cqhbox.Text)) = "DDEPOSIT" Then
            custbank0.CustBankActName0 = bsbnameBox.Text & " "
            ' Rebuilds the BSB as three digits, a dash and three digits, e.g. "123456" becomes
            ' "123-456" and "12-345" becomes "012-345".
            bsbNoBox.Text = Format(Val(Mid(Trim(bsbNoBox.Text), 1, 3)), "000") & "-" & Format(Math.Abs(Val(Microsoft.VisualBasic.Right(Trim(bsbNoBox.Text), 3))), "000")
            custbank0.BsbAcct0 = bsbNoBox.Text & acctBox.Text & " "
            saveone("SNamebank.bw1", 0, custrecnum, 14, 128)
        End If

        ' A record not yet saved is saved first through okbut_Click; listreturn is kept across
        ' that call and put back afterwards.
        If CredNew < 2 Then

            savedListReturn = listreturn
            okbut_Click(sender, e)
            listreturn = savedListReturn
            rec0(recnum) = temprec0
            CredNew = 4
        End If

        desbox.Enabled = True
        desbox.Focus()
        desbox.SelectAll()

        ' A single-record payment makes recnum the whole pay list and takes its totals from that
        ' record.
        If CredNew = 4 Then
            payendi = 1
            ReDim paynum(1)
            paynum(1) = recnum
            sublisttot = Val(rec0(recnum).RecTot0)
            sublisttax = Val(rec0(recnum).tax0)
            sublistper = Val(rec0(recnum).RecPer0)
        End If

        ' With several records, the remainder comes out of the last one, rec0(recnum): selected
        ' total 500, amount 300 and a last record of 150 gives 150 - 200 = -50, so the payment
        ' stops.
        If (Val(rec0(recnum).RecTot0) - (sublisttot - Val(amtbox.Text))) < 1 And payendi > 1 Then
            MsgBox("The remainder of this Payment is a greater amount then the last transaction highlighted." & vbCr & "The last Transaction must be large enough to have the remainder of the part payment taken out of it." & vbCr & "Highlight the largest positive transaction last to fix this problem.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Trim(bsbNoBox.Text) <> "" And Trim(UCase(cqhbox.Text)) = "DDEPOSIT" And Val(amtbox.Text) > 0 Then
            If ABAck.Checked = True Then

                ' ABAfileType0 of 1 picks the first ABA layout, any other value the second.
                If Val(CompSetup0.ABAfileType0) = 1 Then
                    abaMakeFile1()
                Else
                    abaMakeFile2()
                End If
            End If
        End If

        partpay = 0
        ' CHECK0 holds the unpaid part, and rec0(recnum) is cut by it, e.g. total 500 and amount
        ' 300 give CHECK0.RecTot0 "00000200.00" and a record of 500 reduced to 300.
        If Val(amtbox.Text) <> sublisttot Then
            partpay = 1
            CHECK0 = rec0(recnum)
            CHECK0.RecTot0 = Trim(Format(sublisttot - Val(amtbox.Text), "#00000000.00"))
            CHECK0.tax0 = Trim(Format(sublisttax - Val(taxbox.Text), "#000000.00"))
            CHECK0.RecPer0 = Trim(Format(sublistper - Val(personbox.Text), "#00000000.00"))

            rec0(recnum).RecTot0 = Trim(Format(Val(rec0(recnum).RecTot0) - Val(CHECK0.RecTot0), "#00000000.00"))
            rec0(recnum).tax0 = Trim(Format(Val(rec0(recnum).tax0) - Val(CHECK0.tax0), "#000000.00"))
            rec0(recnum).RecPer0 = Trim(Format(Val(rec0(recnum).RecPer0) - Val(CHECK0.RecPer0), "#00000000.00"))
        End If

        ' The remittance counter runs 1 to 999 and wraps; remitNum is month, day, a dash and the
        ' counter, e.g. "0305-012".
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        H = Val(AllSetup0.remitNumber0)
        H = H + 1
        If H > 999 Then
            H = 1
        End If
        AllSetup0.remitNumber0 = Format(H, "#000")
        saveone("AllSetup.fil", 0, 1, 6, SUln)
        remitNum = Format(DateAndTime.Month(Now), "#00") & Format(Microsoft.VisualBasic.DateAndTime.Day(Now), "#00") & "-" & Trim(AllSetup0.remitNumber0)


        banknum = Val(bankbox.Text)
        ' Cheque type is padded or cut to exactly ten characters.
        chequetype = Mid(UCase(Trim(cqhbox.Text)) & Space(10), 1, 10)
        BSBnum = Trim(custbank0.BsbAcct0)


        If ABAck.Checked = True Then
            AbaChk = 1
        Else
            AbaChk = 0
        End If
        If cardck.Checked = True Then
            cardChk = 1
        Else
            cardChk = 0
        End If

        ' The chosen customer is kept in returncustnum; a linked account with ActToPay0 of 1 takes
        ' the payment instead.
        returncustnum = custrecnum
        If CInt(Val(custrec0.LINK0)) > 0 And Val(custrec0.ActToPay0) = 1 Then
            custrecnum = Val(custrec0.LINK0)
        Else
            custrecnum = Val(custrec0.custnum0)
        End If

        ' Customer 1 is taken from custaray0 rather than the file, and the contact lines are reset
        ' to five entries, 0 to 4.
        If custrecnum = 1 Then
            custrec0 = custaray0(1)
            contactaray0.cLine0 = New contactline(4) {}
        Else
            loadone("Snamedata.bw3", 0, custrecnum, 10, custln)

            contactaray0.cLine0 = New contactline(4) {}
            loadone("SNamecont.bw1", 0, custrecnum, 13, 750)
        End If

        getInvoiceContactF(0, contactnum)

        If printCk.Checked = True Then
            doctype = Val(CompSetup0.RemitType0)
            My.Forms.listForm.printtype()
        End If

        ' Each selected record is posted separately, using the bank, cheque type and date set
        ' above.
        For Q = 1 To payendi
            rec0(paynum(Q)).BANK0 = banknum.ToString
            rec0(paynum(Q)).chk0 = chequetype

            paytoledger(paynum(Q), Val(daybox.Text), Val(MonthBox.Text), Val(YearBox.Text), Trim(custbank0.BsbAcct0))

            ' A repeat0 above 6 marks a repeating record, so it is reloaded through temprec0 and
            ' its due date moved on rather than cleared.
            If Val(rec0(paynum(Q)).repeat0) > 6 Then
                loadone("credrec.led", 0, paynum(Q), 1, RCln)
                rec0(paynum(Q)) = temprec0
                ' Intervals under 30 add days, using 28 for February with no leap years; day 25
                ' plus 14 in April gives 39 > 30, so month 5, day 9.
                If Val(rec0(paynum(Q)).repeat0) < 30 Then
                    rec0(paynum(Q)).day0 = CInt(Val(rec0(paynum(Q)).day0)) + CInt(Val(rec0(paynum(Q)).repeat0))
                    I = 31
                    If Val(rec0(paynum(Q)).mon0) = 9 Then
                        I = 30
                    End If
                    If Val(rec0(paynum(Q)).mon0) = 4 Then
                        I = 30
                    End If
                    If Val(rec0(paynum(Q)).mon0) = 6 Then
                        I = 30
                    End If
                    If Val(rec0(paynum(Q)).mon0) = 11 Then
                        I = 30
                    End If
                    If Val(rec0(paynum(Q)).mon0) = 2 Then
                        I = 28
                    End If
                    If CInt(Val(rec0(paynum(Q)).day0)) > I Then
                        rec0(paynum(Q)).mon0 = Val(rec0(paynum(Q)).mon0) + 1
                        rec0(paynum(Q)).day0 = Val(rec0(paynum(Q)).day0) - I
                    End If
                End If
                ' Intervals of 30 or more add whole months and years: 90 gives 3 months, so month
                ' 11 becomes 14 and rolls to year + 1, month 2; 365 gives 12 months, so 0 months
                ' and one year.
                rec0(paynum(Q)).mon0 = Val(rec0(paynum(Q)).mon0) + (Int(Val(rec0(paynum(Q)).repeat0) / 30) Mod 12)
                If CInt(Val(rec0(paynum(Q)).mon0)) > 12 Then
                    rec0(paynum(Q)).year0 = Val(rec0(paynum(Q)).year0) + 1
                    rec0(paynum(Q)).mon0 = Val(rec0(paynum(Q)).mon0) - 12
                End If
                rec0(paynum(Q)).year0 = Val(rec0(paynum(Q)).year0) + Int(Int(Val(rec0(paynum(Q)).repeat0) / 30) / 12)
                rec0(paynum(Q)).day0 = Format(Val(rec0(paynum(Q)).day0), "#00")
                rec0(paynum(Q)).mon0 = Format(Val(rec0(paynum(Q)).mon0), "#00")
                rec0(paynum(Q)).year0 = Format(Val(rec0(paynum(Q)).year0), "#0000")
                ' crdate0 is the year followed by the two-digit month.
                rec0(paynum(Q)).crdate0 = rec0(paynum(Q)).year0 & rec0(paynum(Q)).mon0

                AgeRecord(paynum(Q))
            Else
                ClearcredRecord(paynum(Q))
            End If

            ' The lock tag is cleared before the record is saved back to credrec.led.
            rec0(paynum(Q)).locktag0 = "0"
            temprec0 = rec0(paynum(Q))
            saveone("credrec.led", 0, paynum(Q), 1, RCln)

            ' The customer's balance rises by the record total unless the order is WAGE or the
            ' customer is tagged E; it is written to file only when the name is not blank, but the
            ' in-memory array is updated either way.
            If Val(temprec0.supplier0) > 1 Then
                loadone("Snamedata.bw3", 0, custrecnum, 10, custln)

                If UCase(Trim(temprec0.order0)) <> "WAGE" And custrec0.employtag0 <> "E" Then
                    custrec0.pointBAL0 = Format(Val(custrec0.pointBAL0) + Val(temprec0.RecTot0), "#0000000000.00")
                End If
                If Trim(custrec0.name0) <> "" Then
                    saveone("Snamedata.bw3", 0, custrecnum, 10, custln)
                End If
                custaray0(custrecnum).pointBAL0 = custrec0.pointBAL0
            End If
        Next Q


        ' The chosen customer is restored and reloaded so the audit line names that customer.
        custrecnum = returncustnum

        loadone("Snamedata.bw3", 0, custrecnum, 10, custln)

        ' One line per payment is appended to the audit file for the current year.
        audtt = dateyear0 & "-" & datemonth0 & "-" & dateday0 & " - " & Trim(User0(UH + 1).username0) & " - pay bills as Multi " & Trim(custrec0.first0) & " " & Trim(custrec0.name0) & vbCrLf
        loadfiletext(NetPath & dateyear0 & "C.aud", audtt, 1, 1)

        ' The unpaid remainder becomes a new one-off record, with no repeat and no auto deduct. H
        ' comes back 0 when that save fails, and the record count and array are then left as they are.
        If partpay = 1 Then
            temprec0 = CHECK0
            temprec0.locktag0 = "0"
            temprec0.repeat0 = "0"
            temprec0.AutoDDuct0 = "0"
            H = recENDI
            ' H goes in as the current record count.
            SaveNewRec("credrec.led", H, recnum, RCln)  'returns with new recendi

            If H = 0 Then
                MsgBox(" An Error was made saving part payment")
            Else
                recENDI = H
                rec0(recnum) = temprec0
                AgeRecord(recnum)
            End If
        End If

        ' Returns to the form the payment started from: 1 is the list form, 2 the customer form,
        ' anything else the creditor form.
        abaPanel.Visible = False
        CardPanel.Visible = False
        If listreturn = 1 Then
            listreturn = 0
            My.Forms.listForm.Show()
            Me.Hide()
            My.Forms.custForm.Hide()
            My.Forms.listForm.RefreshBut_Click(Nothing, e)
            My.Forms.listForm.Cursor = Cursors.Default
            My.Forms.listForm.Activate()
        ElseIf listreturn = 2 Then
            listreturn = 0
            My.Forms.custForm.Show()
            Me.Hide()
            My.Forms.listForm.Hide()
            My.Forms.custForm.Cursor = Cursors.Default
            My.Forms.custForm.Activate()
        Else
            My.Forms.credform.Show()
            My.Forms.credform.Cursor = Cursors.Default
            Me.Hide()
            My.Forms.credform.Activate()
        End If
        Exit Sub
payError:
        ' The error number and description are shown, and nothing after the failing line runs.
        MsgBox(" The payment was stopped " & Str(Err.Number) & " - " & Err.Description)
    End Sub
End Class
