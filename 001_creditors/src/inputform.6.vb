' Posts one payment that covers one or several selected creditor bills, using the input form's
' fields. The click handler checks the entries and the selection in paynum(1..payendi). It may
' save the current bill first through okbut_Click, then works out any part-payment remainder,
' takes the next remit number from AllSetup.fil and fills the shared LEDrec0 ledger record. Each
' paid bill is either rolled forward by its repeat interval or cleared, written back to
' credrec.led, and added to the paying account's pointBAL0. Last, it saves a remainder record,
' appends an audit line and returns to the form that listreturn names.
Option Strict Off
Option Explicit On
Partial Public Class inputform
	Inherits System.Windows.Forms.Form
    Private Sub Payonebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles payoneBut.Click
        ' Any failing step stops the payment with a message, so nothing more is posted or saved.
        On Error GoTo payError
        ' X is reused for MsgBox answers, for holding listreturn during okbut_Click, and as the
        ' start index for the ledger slot search.
        Dim X As Integer
        Dim auditnote As String
        Dim recn As Integer
        If Val(amtbox.Text) = 0 Then
            MsgBox(" You can not continue without an Amount ")
            amtbox.Focus()
            Exit Sub
        End If
        ' A tax or personal box that holds just "C" stops the payment; any number, including 0,
        ' lets it go on.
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
        ' A bank number outside 1 to 40 is quietly reset to 1 rather than refused.
        If Val(bankbox.Text) > 40 Or Val(bankbox.Text) < 1 Then
            bankbox.Text = "1"
        End If
        banknum = Val(bankbox.Text)
        If ABAck.Checked = True And Trim(UCase(cqhbox.Text)) = "DDEPOSIT" Then
            If Val(bank0(banknum).bankuserNo0) < 1 Or Trim(bank0(banknum).bankcode0) = "" Then
                ' A user number of exactly "000000" together with a bank code counts as a valid
                ' setup, even though its Val is below 1, so no warning is shown.
                If bank0(banknum).bankuserNo0 = "000000" And Not Trim(bank0(banknum).bankcode0) = "" Then
                Else
                    X = MsgBox(" BANK " & banknum.ToString & " ABA FILE SETTING IN LEDGER BANK SETUPS ARE MISSING" & Chr(13) & " Continue Yes or No ", vbCritical Or vbYesNo, " Data Wrong ")
                    If X = vbNo Then Exit Sub
                End If
            End If
        End If
        If Not Val(AllSetup0.gstaccrual0) = 0 Then
            ' Under accrual GST every selected bill must share the first bill's crdate0, and a
            ' mismatch stops the payment outright. A category mismatch below only asks for
            ' confirmation.
            For Q = 2 To payendi
                If rec0(paynum(1)).crdate0 <> rec0(paynum(Q)).crdate0 Then
                    MsgBox(" All Bills must have the same Creation Date " & Chr(13) & "when Paying as One on an Accrual BAS Tax System. ")
                    Exit Sub
                End If
            Next Q
        End If
        For Q = 2 To payendi
            If Val(rec0(paynum(1)).cat0) = Val(rec0(paynum(Q)).cat0) Then
            Else
                X = MsgBox(" The Bills Selected do not have the same Category Number for Paying as One! " & Chr(13) & "Press YES to Still do the payment.", vbCritical + vbYesNo, "PAY AS ONE")
                If X = vbNo Then Exit Sub
            End If
        Next Q
        If Not Trim(desbox.Text) = "" Then
            ' The description goes to the customer bank record only for customer numbers above 1.
            If custrecnum > 1 Then
                custbank0.description0 = Trim(desbox.Text) & " "
                recn = 0
                saveone("SNamebank.bw1", recn, custrecnum, 14, 128)
            End If
        End If

        If Not Trim(bsbNoBox.Text) = "" And UCase(Trim(cqhbox.Text)) = "DDEPOSIT" Then
            custbank0.CustBankActName0 = bsbnameBox.Text & " "
            ' Takes the first three and last three characters as branch parts, each padded to
            ' three digits: "062123" and "062-123" both become "062-123". Math.Abs drops a dash
            ' caught by Right, so "062-12" becomes "062-012".
            bsbNoBox.Text = Format(Val(Mid(Trim(bsbNoBox.Text), 1, 3)), "000") & "-" & Format(Math.Abs(Val((Strings.Right(Trim(bsbNoBox.Text), 3)))), "000") '***** BSB ****
            custbank0.BsbAcct0 = bsbNoBox.Text & acctBox.Text & " "
            recn = 0
            saveone("SNamebank.bw1", recn, custrecnum, 14, 128)
        End If
        ' Day, month or year entries that are out of range fall back to today's values.
        If Val(daybox.Text) < 1 Or Val(daybox.Text) > 31 Then
            daybox.Text = Format(DateAndTime.Day(Now), "#00")
        End If
        If Val(MonthBox.Text) < 1 Or Val(MonthBox.Text) > 12 Then
            MonthBox.Text = Format(Month(Now), "#00")
        End If
        If Val(YearBox.Text) < 1900 Then
            YearBox.Text = Format(Year(Now), "#0000")
        End If
        ' A year more than one away from the current year needs a Yes to go on; No returns to the
        ' month box.
        If Math.Abs(Val(YearBox.Text) - (Year(Now))) > 1 Then
            H = MsgBox("IS THIS THE MONTH YOU WISH TO SAVE TO " & Format(Val(MonthBox.Text), "#00") & "-" & Format(Val(YearBox.Text), "#0000"), vbCritical + vbYesNo)
            If H = vbYes Then Else MonthBox.Focus() : Exit Sub
        End If
        ' listreturn is kept across the okbut_Click call and put back afterwards, and rec0(recnum)
        ' is then taken from temprec0. CredNew becomes 4, so the single-bill setup below runs.
        If CredNew < 2 Then
            X = listreturn
            okbut_Click(sender, e)
            listreturn = X
            rec0(recnum) = temprec0
            CredNew = 4
        End If
        desbox.Enabled = True
        desbox.Focus()
        desbox.SelectAll()
        ' On the single-bill path the selection is only the current record, and the subtotals come
        ' from its own totals.
        If CredNew = 4 Then
            payendi = 1
            ReDim paynum(1)
            paynum(1) = recnum
            sublisttot = Val(rec0(recnum).RecTot0)
            sublisttax = Val(rec0(recnum).tax0)
            sublistper = Val(rec0(recnum).RecPer0)
        End If
        ' With several bills, any remainder is taken from the last highlighted bill (recnum),
        ' which must exceed it by at least 1. For example, subtotal 500 and amount 300 leave 200;
        ' a last bill of 150 gives -50 and is refused, while 250 gives 50 and passes.
        If Val(rec0(recnum).RecTot0) - (sublisttot - Val(amtbox.Text)) < 1 And payendi > 1 Then
            MsgBox("The remainder of this Payment is a greater amount then the last transaction highlighted." & Chr(13) & "The last Transaction must be large enough to have the remainder of the part payment taken out of it." & Chr(13) & "Highlight the largest positive transaction last to fix this problem.", vbCritical)
            Exit Sub
        End If
        ' An ABA file is built only for a direct deposit that has a BSB, a positive amount and the
        ' ABA box ticked. ABAfileType0 of 1 picks the first format, and any other value picks the
        ' second.
        If Not Trim(bsbNoBox.Text) = "" And (Trim(UCase(cqhbox.Text)) = "DDEPOSIT") And Val(amtbox.Text) > 0 Then
            If ABAck.Checked = True Then
                If Val(CompSetup0.ABAfileType0) = 1 Then
                    abaMakeFile1()
                Else
                    abaMakeFile2()
                End If
            End If
        End If
        partpay = 0
        ' For a part payment CHECK0 takes the unpaid remainder, and the last bill keeps only what
        ' is paid. With subtotal 500, amount 300 and a last bill of 250, CHECK0 holds 200 and the
        ' bill is cut to 50.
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
        recn = 0
        ' The remit counter is reloaded, raised and saved straight back, wrapping from 999 to 1,
        ' so 999 becomes "001". remitNum joins today's month and day with it, as in "0307-001".
        loadone("AllSetup.fil", recn, 1, 6, SUln)
        H = Val(AllSetup0.remitNumber0)
        H = H + 1
        If H > 999 Then H = 1
        AllSetup0.remitNumber0 = Format(H, "#000")
        saveone("AllSetup.fil", 0, 1, 6, SUln)
        remitNum = Format(Month(Now), "#00") & Format(DateAndTime.Day(Now), "#00") & "-" & Trim(AllSetup0.remitNumber0)
        banknum = Val(bankbox.Text)
        ' The cheque type is upper-cased and padded or cut to exactly 10 characters, so later
        ' tests trim it before comparing.
        chequetype = Mid(UCase(Trim(cqhbox.Text)) & Space(10), 1, 10)
        BSBnum = Trim(custbank0.BsbAcct0)
        If ABAck.Checked = True Then AbaChk = 1 Else AbaChk = 0
        If cardck.Checked = True Then cardChk = 1 Else cardChk = 0

        returncustnum = custrecnum
        ' When the customer has a LINK0 and ActToPay0 is 1, the linked account pays. custrecnum is
        ' switched for the posting and balance updates and is restored from returncustnum
        ' afterwards.
        If CInt(Val(custrec0.LINK0)) > 0 And Val(custrec0.ActToPay0) = 1 Then custrecnum = Val(custrec0.LINK0) Else custrecnum = Val(custrec0.custnum0)
        If custrecnum = 1 Then
            custrec0 = custaray0(1)
            ReDim contactaray0.cLine0(4)
        Else
            loadone("Snamedata.bw3", 0, custrecnum, 10, custln)
            ReDim contactaray0.cLine0(4)
            loadone("SNamecont.bw1", 0, custrecnum, 13, 10 * 75)
        End If

        getInvoiceContactF(0, contactnum)

        ' Printing runs after the remit number, bank, cheque type, BSB and customer details are
        ' set, and before the ledger fields below are filled.
        If printCk.Checked = True Then
            doctype = Val(CompSetup0.RemitType0)
            listForm.printtype()
        End If
        On Error GoTo payError
        LEDrec0.day0 = Trim(Format(Val(daybox.Text), "#00"))
        LEDrec0.mon0 = Trim(Format(Val(MonthBox.Text), "#00"))
        LEDrec0.year0 = Trim(Format(Val(YearBox.Text), "#0000"))
        LEDrec0.nam0 = BCaseF(namebox.Text) & " "
        ' Categories outside 1 to 100 are stored as "1"; others are stored as three digits.
        If Val(catnumlabel.Text) < 1 Or Val(catnumlabel.Text) > 100 Then
            LEDrec0.cat0 = "1"
        Else : LEDrec0.cat0 = Trim(Format(Val(catnumlabel.Text), "000"))
        End If
        LEDrec0.inv0 = invbox.Text & " "
        LEDrec0.order0 = ordbox.Text & " "
        LEDrec0.dis0 = BCaseF(desbox.Text) & " "
        If banknum < 1 Or banknum > 40 Then
            LEDrec0.BANK0 = "1"
        Else : LEDrec0.BANK0 = banknum.ToString
        End If
        LEDrec0.chk0 = chequetype
        CHECK0.RecTot0 = Trim(Format(sublisttot - Val(amtbox.Text), "#00000000.00"))
        CHECK0.tax0 = Trim(Format(sublisttax - Val(taxbox.Text), "#000000.00"))
        CHECK0.RecPer0 = Trim(Format(sublistper - Val(personbox.Text), "#00000000.00"))
        LEDrec0.RecTot0 = Trim(Format(Val(amtbox.Text), "#00000000.00"))
        LEDrec0.tax0 = Trim(Format(Val(taxbox.Text), "#000000.00"))
        LEDrec0.RecPer0 = Trim(Format(Val(personbox.Text), "#00000000.00"))
        LEDrec0.remit0 = remitNum
        LEDrec0.deposit0 = "00000000"
        LEDrec0.bkrec0 = "0"
        ' The creation date is the invoice's four-digit year followed by its two-digit month.
        LEDrec0.crdate0 = Trim(Format(Val(invyearbox.Text), "#0000")) & Format(Val(invmonthbox.Text), "00")
        LEDrec0.bankname0 = " "  '****** BSB  ******
        If Not Trim(bsbNoBox.Text) = "" And Trim(chequetype) = "DDEPOSIT" Then
            bsbNoBox.Text = Format(Val(Mid(Trim(bsbNoBox.Text), 1, 3)), "000") & "-" & Format(Math.Abs(Val((Strings.Right(Trim(bsbNoBox.Text), 3)))), "000")
            LEDrec0.branchdep0 = bsbNoBox.Text & "-" & acctBox.Text & " "
        Else
            LEDrec0.branchdep0 = " "
        End If
        LEDrec0.accountdep0 = " " '** other bank
        LEDrec0.locktag0 = "0"
        LEDrec0.araynum0 = " "
        LEDrec0.reconDate0 = Space(10)
        LEDrec0.AcctSuppNum0 = Format(custrecnum, "00000")
        LEDrec0.ivDaydate0 = Format(Val(invdaybox.Text), "00")
        LEDrec0.bulkdep0 = "  "
        ' pay1tag0 marks a ledger entry that covers more than one bill.
        If payendi > 1 Then
            LEDrec0.pay1tag0 = "1"
        Else
            LEDrec0.pay1tag0 = "0"
        End If
        LEDrec0.colltotrecnum0 = "     "
        LEDrec0.spare10 = " "
        ' The ledger file is named from the entered month and year, not from today, and
        ' FindEmptyLedRec searches it from index 0 for a free slot in ledrecnum.
        filedate0 = Trim(Format(Val(MonthBox.Text), "00")) & datedash0 & Trim(Format(Val(YearBox.Text), "0000"))
        X = 0
        FindEmptyLedRec(filedate0 & ".LG3", X, ledrecnum, lgln)
        For Q = 1 To payendi
            rec0(paynum(Q)).BANK0 = banknum.ToString
            rec0(paynum(Q)).chk0 = chequetype
            ' Bills with repeat0 above 6 recur: they are reloaded from credrec.led, moved forward
            ' by the interval and re-aged. All other bills are cleared.
            If Val(rec0(paynum(Q)).repeat0) > 6 Then
                loadone("credrec.led", 0, paynum(Q), 1, RCln)
                rec0(paynum(Q)) = temprec0
                ' Intervals under 30 add days, using 28 days for February and 30 for April, June,
                ' September and November. Day 25 of month 12 plus 14 gives 39, which becomes day 8
                ' of month 13, and the check below turns that into month 1 of the next year.
                If Val(rec0(paynum(Q)).repeat0) < 30 Then
                    rec0(paynum(Q)).day0 = CInt(Val(rec0(paynum(Q)).day0)) + CInt(Val(rec0(paynum(Q)).repeat0))
                    I = 31
                    If Val(rec0(paynum(Q)).mon0) = 9 Then I = 30
                    If Val(rec0(paynum(Q)).mon0) = 4 Then I = 30
                    If Val(rec0(paynum(Q)).mon0) = 6 Then I = 30
                    If Val(rec0(paynum(Q)).mon0) = 11 Then I = 30
                    If Val(rec0(paynum(Q)).mon0) = 2 Then I = 28
                    If CInt(Val(rec0(paynum(Q)).day0)) > I Then
                        rec0(paynum(Q)).mon0 = Val(rec0(paynum(Q)).mon0) + 1
                        rec0(paynum(Q)).day0 = Val(rec0(paynum(Q)).day0) - I
                    End If
                End If
                ' Whole 30-day blocks become months, as autopay rolls them: 60 adds 2, 365 adds a
                ' year below. Past 12 the year is raised and 12 taken off.
                rec0(paynum(Q)).mon0 = Val(rec0(paynum(Q)).mon0) + (Int(Val(rec0(paynum(Q)).repeat0) / 30) Mod 12)
                If CInt(Val(rec0(paynum(Q)).mon0)) > 12 Then
                    rec0(paynum(Q)).year0 = Val(rec0(paynum(Q)).year0) + 1
                    rec0(paynum(Q)).mon0 = Val(rec0(paynum(Q)).mon0) - 12
                End If
                rec0(paynum(Q)).year0 = Val(rec0(paynum(Q)).year0) + Int(Int(Val(rec0(paynum(Q)).repeat0) / 30) / 12)
                rec0(paynum(Q)).day0 = Format(Val(rec0(paynum(Q)).day0), "#00")
                rec0(paynum(Q)).mon0 = Format(Val(rec0(paynum(Q)).mon0), "#00")
                rec0(paynum(Q)).year0 = Format(Val(rec0(paynum(Q)).year0), "#0000")
                rec0(paynum(Q)).crdate0 = rec0(paynum(Q)).year0 & rec0(paynum(Q)).mon0
                AgeRecord(paynum(Q))
            Else
                ClearcredRecord(paynum(Q))
            End If

            ' The bill is unlocked and copied into temprec0 just before saveone writes it back at
            ' its own index.
            rec0(paynum(Q)).locktag0 = "0"
            temprec0 = rec0(paynum(Q))
            saveone("credrec.led", 0, paynum(Q), 1, RCln)
            ' The saved total is added to the paying account's pointBAL0 unless the bill's order
            ' is WAGE or the account is tagged "E". The customer file is written only when the
            ' name is not blank, but the in-memory custaray0 entry is updated either way.
            If Val(temprec0.supplier0) > 1 Then
                loadone("Snamedata.bw3", 0, custrecnum, 10, custln)
                If Not UCase(Trim(temprec0.order0)) = "WAGE" And Not custrec0.employtag0 = "E" Then
                    custrec0.pointBAL0 = Format(Val(custrec0.pointBAL0) + Val(temprec0.RecTot0), "#0000000000.00")
                End If
                If Not Trim(custrec0.name0) = "" Then
                    saveone("Snamedata.bw3", 0, custrecnum, 10, custln)
                End If
                custaray0(custrecnum).pointBAL0 = custrec0.pointBAL0
            End If
        Next Q
        ' The original customer is restored so the audit line and the following screens show the
        ' customer that was being worked on.
        custrecnum = returncustnum
        loadone("Snamedata.bw3", 0, custrecnum, 10, custln)

        ' One line naming the date, user and customer is appended to the year's C.aud file under
        ' NetPath.
        auditnote = dateyear0 & "-" & datemonth0 & "-" & dateday0 & " - " & Trim(User0(UH + 1).username0) & " - pay bills as one " & Trim(custrec0.first0) & " " & Trim(custrec0.name0) & vbCrLf
        loadfiletext(NetPath & dateyear0 & "C.aud", auditnote, 1, 1)
        ' The remainder is saved as a new record with repeat and AutoDDuct cleared, so it does not
        ' recur. H comes back 0 when the save fails, and nothing more is changed. Once saved,
        ' rec0(recnum) holds the remainder, not the paid part.
        If partpay = 1 Then
            temprec0 = CHECK0
            temprec0.locktag0 = "0"
            temprec0.repeat0 = "0"
            temprec0.AutoDDuct0 = "0"
            H = recENDI
            SaveNewRec("credrec.led", H, recnum, RCln)
            If H = 0 Then
                MsgBox(" An Error was made saving part payment")
            Else
                recENDI = H
                rec0(recnum) = temprec0
                AgeRecord(recnum)
            End If
        End If

        ' Where control returns depends on listreturn: 1 goes to the list form, 2 to the customer
        ' form, and anything else to credform. listreturn is reset to 0 on the first two paths.
        abaPanel.Visible = False
        CardPanel.Visible = False
        If listreturn = 1 Then
            listreturn = 0
            listForm.Show()
            Me.Hide()
            custForm.Hide()
            listForm.Cursor = Windows.Forms.Cursors.Default
            listForm.Activate()
        ElseIf listreturn = 2 Then
            listreturn = 0
            custForm.Show()
            Me.Hide()
            listForm.Hide()
            custForm.Cursor = Windows.Forms.Cursors.Default
            custForm.Activate()
        Else
            credform.Show()
            credform.Cursor = Windows.Forms.Cursors.Default
            Me.Hide()
            credform.Activate()
        End If
        Exit Sub
' Any runtime error in the handler lands here and shows its number and description; steps already
' saved to file before the error stay saved.
payError:
        MsgBox(" The payment was stopped " & Str(Err.Number) & " - " & Err.Description)
    End Sub
End Class
