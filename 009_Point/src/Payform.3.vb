' Takes one payment against several selected invoices at a till and records it across the invoice,
' till, ledger and customer files. The amount is checked against the selected total held in
' ivpayaray0(0), and any shortfall is left as a part payment on the last selected invoice (Pre,
' InvNumber); every other entry in ivpayaray0 is marked fully paid. IvTopRec0, LEDrec0 and
' custrec0 are single shared buffers that each load overwrites, so each record is filled and saved
' before the next load. The order is: validate, settle the last invoice, fill the till records,
' write the ledger, add points, save, then loop over the rest.
Imports System.Drawing.Printing

Namespace Point
Partial Public Class Payform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Exits early, leaving the form open, when an input check fails; on success it hides the form.
    ''' </summary>
    Private Sub multbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles multbut.Click
        ' Any failing call, such as a load, save or missing selection, stops the payment and is
        ' reported to the user.
        On Error GoTo payErr
        ' A category outside 101 to 150 falls back to 101, so 99 or 151 both become 101.
        If catnum > 150 Or catnum < 101 Then
            catnum = 101
        End If
        posCompSetup0.incat0 = catnum.ToString
        posCompSetup0.inbank0 = banknum.ToString
        ' Keeps the chosen category and bank in the setup record for this till before any payment
        ' work, so they persist even if a later check exits.
        rwmod.saveone("posSetup" & computer & ".fil", 0, 1, 17, compsetupln)

        ' A single personal amount cannot be split over several invoices, so any nonzero value
        ' stops here. The text "C" gives Val 0, so it passes this check and is caught by the "C"
        ' test further down.
        If Val(personbox.Text) <> 0 Then
            MsgBox(" You can not do a Personal Amount with Multiple Payment.  Pay one at a time to fix! ")
            amtbox.Focus()
            Exit Sub
        End If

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


        If Trim(bankbox.Text) = "" Then
            MsgBox(" You must enter an Bank Number into the Bank Box. ")
            bankbox.Focus()
            Exit Sub
        End If

        desbox.Focus()
        ' Cash out is captured once into ivcashout, which later feeds the extra invoice line, the
        ' till totals and the receipt line.
        changeamount = Format(cashout, "0.00")
        ivcashout = cashout

        ' tot is the shortfall left after this payment. For example, a selected total of 500 and
        ' an amount of 450 give 50; a negative result means overpayment and stops the payment.
        tot = Val(ivpayaray0(0).invTotal0) - Val(amtbox.Text)
        If tot < 0 Then
            MsgBox(" The Amount is more than the total of the selected Invoices. ")
            amtbox.Focus()
            Exit Sub
        End If
        ' Reloads the last selected invoice into IvTopRec0, because earlier reads may have left
        ' another record in the buffer. All edits below apply to this invoice and are saved by
        ' saveInvoice before the loop reuses the buffer.
        loadInvoice(Pre, InvNumber)  ' need to read back last invoice read so changes can be made and saved.
        If tot <> 0 Then
            ' The shortfall must fit in what the last invoice still owes. If it owes 100 (total
            ' 120, part paid 20), a shortfall of 50 is allowed, but 150 stops the payment before
            ' anything is saved.
            If tot > Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) Then
                MsgBox("The Last Invoice that was selected will hold the part payment amount" & vbCr & _
                    "This Invoice is to small an amount to do this and Payment will be stopped!" & vbCr & _
                    "TIP: Do not Select Credit notes last " & vbCr & _
                    "      OR if amount outstanding is to big, drop of last invoice from select list.", vbCritical, _
                         "Last Invoice To Small")
                Exit Sub
            End If
            ' tot becomes the amount applied to the last invoice now: outstanding minus shortfall.
            ' With 100 owed and 50 short, 50 is applied and PartPaid0 rises from 20 to 70.
            tot = CDec(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0)) - tot
            IvTopRec0.PartPaid0 = Format(Val(IvTopRec0.PartPaid0) + tot, "0.00")
            ' PageLen0 counts the invoice lines, so incrementing it gives the index of the new
            ' note line written into ivlist0.
            IvTopRec0.PageLen0 = (Val(IvTopRec0.PageLen0) + 1).ToString
            If Trim(cqhbox.Text) = "" Then
                cqhbox.Text = "CASH"
            End If
            IvTopRec0.PaymentType0 = Trim(cqhbox.Text)
            ' The note shows the whole payment amount, not only the part applied to this invoice.
            ivlist0(Val(IvTopRec0.PageLen0)).partnum0 = "*PART PAID on multiple Invoices* "
            ivlist0(Val(IvTopRec0.PageLen0)).partname0 = Format(Val(amtbox.Text), "c") & " on " & daybox.Text & _
                "-" & filedate0 & " by " & Trim(cqhbox.Text) & " - Till " & computer
        Else
            ' The payment covers everything, so the last invoice is paid in full: tot is its whole
            ' outstanding amount, and it is stamped paid with the file date.
            tot = Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0)
            IvTopRec0.PartPaid0 = "0.00"
            IvTopRec0.Stat0 = "P"
            IvTopRec0.IDay0 = Format(Val(daybox.Text), "#00")
            IvTopRec0.IMonth0 = Microsoft.VisualBasic.Left(filedate0, 2)
            IvTopRec0.IYear0 = Microsoft.VisualBasic.Right(filedate0, 4)
            IvTopRec0.PageLen0 = (Val(IvTopRec0.PageLen0) + 1).ToString
            If Trim(cqhbox.Text) = "" Then
                cqhbox.Text = "CASH"
            End If
            IvTopRec0.PaymentType0 = Trim(cqhbox.Text)
            ivlist0(Val(IvTopRec0.PageLen0)).partnum0 = "*FULLY PAID on multiple Invoices* "
            ivlist0(Val(IvTopRec0.PageLen0)).partname0 = Format(Val(amtbox.Text), "c") & " on " & daybox.Text & _
                "-" & filedate0 & " by " & Trim(cqhbox.Text) & " - Till " & computer
        End If

        'if cashout holds amounts then 
        If ivcashout <> 0 Then
            ' Adds a further note line after the payment line, again by advancing PageLen0.
            IvTopRec0.PageLen0 = (Val(IvTopRec0.PageLen0) + 1).ToString
            ivlist0(Val(IvTopRec0.PageLen0)).partnum0 = "*CASH OUT* "
            ivlist0(Val(IvTopRec0.PageLen0)).partname0 = Format(ivcashout, "c") & " on " & _
                daybox.Text & "-" & filedate0
        End If
        ' Cash out is added to both the selected total and the amount, so 450 paid with 20 cash
        ' out records 470 tendered. cost0 below subtracts it again to give 450.
        ivpayaray0(0).invTotal0 = (Val(ivpayaray0(0).invTotal0) + ivcashout).ToString
        amtbox.Text = (Val(amtbox.Text) + ivcashout).ToString
        PosTop0.recordnum0 = Space(5)
        PosTop0.day0 = dateday0
        PosTop0.month0 = datemonth0
        PosTop0.year0 = dateyear0
        PosTop0.invoiceNo0 = Pre & InvNumber.ToString
        PosTop0.Name0 = IvTopRec0.name0
        PosTop0.add0 = IvTopRec0.add0
        PosTop0.city0 = IvTopRec0.city0
        PosTop0.post0 = IvTopRec0.post0
        ' The staff code is the first two characters of the selected sales person, so nothing may
        ' be selected here.
        PosTop0.Staff0 = Mid(pointForm.salesCombo.SelectedItem.ToString, 1, 2)
        If pointForm.taxexempCk.Checked = True Then
            PosTop0.taxempt0 = "1"
        Else
            PosTop0.taxempt0 = "0"
        End If


        PosTop0.ph0 = IvTopRec0.ph0
        PosTop0.actnum0 = IvTopRec0.Actnum0
        PosTop0.Stat0 = IvTopRec0.Stat0
        PosTop0.tottax0 = ivpayaray0(0).invtaxtot0
        PosTop0.total0 = ivpayaray0(0).invTotal0
        PosTop0.cashout0 = ivcashout.ToString
        PosTop0.partpaid0 = amtbox.Text
        PosTop0.loadedInv0 = "1"
        PosTop0.cost0 = (Val(amtbox.Text) - ivcashout).ToString
        paidamt = Val(amtbox.Text)

        temptot = Val(amtbox.Text)
        tendedtot = paidamt

        'update total display
        pointForm.GtotLabel.Text = Format(paidamt, "c")
        pointForm.changeLabel.Text = Format(ivcashout, "c")
        pointForm.taxtotLabel.Text = taxbox.Text
        pointForm.ppaylabel.Visible = False

        'update pay buttons
        If card1ck.Checked = True Then
            ' Each ticked payment method receives the full amount, and unticked ones are blanked
            ' to 10 spaces; ticking two methods records the amount under both.
            PosTop0.card10 = amtbox.Text
        Else
            PosTop0.card10 = Microsoft.VisualBasic.Space(10)
        End If
        If card2ck.Checked = True Then
            PosTop0.card20 = amtbox.Text
        Else
            PosTop0.card20 = Microsoft.VisualBasic.Space(10)
        End If
        If card3ck.Checked = True Then
            PosTop0.card30 = amtbox.Text
        Else
            PosTop0.card30 = Microsoft.VisualBasic.Space(10)
        End If
        If card4ck.Checked = True Then
            PosTop0.card40 = amtbox.Text
        Else
            PosTop0.card40 = Microsoft.VisualBasic.Space(10)
        End If
        If card5ck.Checked = True Then
            PosTop0.card50 = amtbox.Text
        Else
            PosTop0.card50 = Microsoft.VisualBasic.Space(10)
        End If
        If chequeCk.Checked = True Then
            PosTop0.Cheque0 = amtbox.Text
        Else
            PosTop0.Cheque0 = Microsoft.VisualBasic.Space(10)
        End If
        If EftposCk.Checked = True Then
            PosTop0.eftpos0 = amtbox.Text
        Else
            PosTop0.eftpos0 = Microsoft.VisualBasic.Space(10)
        End If
        If cashCk.Checked = True Then
            PosTop0.cash0 = amtbox.Text
        Else
            PosTop0.cash0 = Microsoft.VisualBasic.Space(10)
        End If

        PosTop0.tended0 = Val(amtbox.Text).ToString
        PosTop0.rate0 = "R"
        PosTop0.orderNo0 = IvTopRec0.order0
        PosTop0.chequeNo0 = cqhbox.Text
        PosTop0.points0 = Microsoft.VisualBasic.Space(10)
        ' Clears all 80 item lines before items 2 to 4 are filled with the payment text and the
        ' optional cash-out line.
        For I = 0 To 79
            cleanposbot(posBot0.posItem0(I))
        Next
        posBot0.posItem0(2).FileName0 = "."
        posBot0.posItem0(2).partname0 = "Payment Made " & Format(Val(amtbox.Text), "c") & _
            " on " & dateday0 & "-" & datemonth0 & "-" & dateyear0
        posBot0.posItem0(3).FileName0 = "."
        posBot0.posItem0(3).partname0 = "By " & Trim(cqhbox.Text) & " - To Till " & computer
        If ivcashout > 0 Then
            posBot0.posItem0(4).FileName0 = "."
            posBot0.posItem0(4).partname0 = "CASH OUT of " & Format(ivcashout, "c") & " included in payment total"
        End If
        ' Archive and day takings are written only when their setup flags read as zero. The
        ' archive name is month and two-digit year, such as "03-24", with the day passed
        ' separately.
        If Val(posCompSetup0.KeepArchives0) = 0 Then
            saveArchive((Format(takdate, "MM") & "-" & Mid(takdate.Year.ToString, 3, 2)), Format(takdate, "dd"))
        End If

        If Val(posCompSetup0.KeepDaysTakings0) = 0 Then
            saveDayTake("I")
        End If
        ' tot here is the amount applied to the last invoice in either branch, so a ledger entry
        ' is written for it unless that amount is zero.
        If tot <> 0 Then
            If Val(catnumlabel.Text) > 150 Or Val(catnumlabel.Text) < 101 Then
                catnumlabel.Text = "101"
            End If
            ' Numeric fields are zero-padded text: category 101 gives "101", record 7 gives
            ' "0007", and 50 formatted "#00000000.00" gives "00000050.00".
            LEDrec0.cat0 = Trim(Format(Val(catnumlabel.Text), "#000"))
            LEDrec0.mon0 = Microsoft.VisualBasic.Left(filedate0, 2)
            LEDrec0.inv0 = ivpayaray0(0).IPre0 & Format(Val(ivpayaray0(0).recordnum0), "0000")
            ' The order number is right-aligned in 12 characters by padding on the left and taking
            ' the last 12.
            LEDrec0.order0 = Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Space(12) & Trim(ivpayaray0(0).order0), 12)
            ' The description becomes a capital first letter followed by lowercase text, padded to
            ' 30 characters in all.
            LEDrec0.dis0 = UCase(Microsoft.VisualBasic.Mid(desbox.Text, 1, 1)) & _
                LCase(Microsoft.VisualBasic.Mid(desbox.Text & Space(30), 2, 29))
            LEDrec0.nam0 = BCaseF(LCase(Trim(namebox.Text))) & " "
            LEDrec0.day0 = Format(Val(daybox.Text), "#00")
            LEDrec0.bank0 = Trim(Format(Val(bankbox.Text), "#00"))
            If Trim(cqhbox.Text) = "" Then
                cqhbox.Text = "CASH"
            End If
            ' The cheque field is uppercased and padded or cut to exactly 10 characters, with an
            ' empty box first set to "CASH".
            LEDrec0.chk0 = Mid(UCase(cqhbox.Text) & Space(10), 1, 10)
            LEDrec0.RecTot0 = Trim(Format(tot, "#00000000.00"))
            LEDrec0.RecPer0 = Trim(Format(Val(personbox.Text), "#00000000.00"))
            ' Tax for the entry is obtained from GettaxonsubF from the applied amount and the
            ' invoice's total and tax.
            LEDrec0.tax0 = Trim(Format(GettaxonsubF(tot, Val(IvTopRec0.invTotal0), _
                                Val(IvTopRec0.invtaxtot0)), "#000000.00"))
            LEDrec0.remit0 = "0000-000"
            LEDrec0.deposit0 = " "
            LEDrec0.bkrec0 = "0"
            ' The creation box is read as year then month, taking characters 1 to 4 and 6 to 7, so
            ' "2024-03" becomes "202403".
            LEDrec0.crdate0 = Microsoft.VisualBasic.Mid(Trim(creatbox.Text), 1, 4) & Microsoft.VisualBasic.Mid(Trim(creatbox.Text), 6, 2)
            ' A blank date or a year before 2000 is replaced by the year and month of
            ' ivpayaray0(0), and the user is told.
            If Trim(LEDrec0.crdate0) = "" Or Val(Microsoft.VisualBasic.Mid(LEDrec0.crdate0, 1, 4)) < 2000 Then
                LEDrec0.crdate0 = ivpayaray0(0).IYear0 & ivpayaray0(0).IMonth0
                MsgBox(" Creation Date was reset to " & ivpayaray0(0).IYear0 & "-" & ivpayaray0(0).IMonth0)
            End If
            LEDrec0.year0 = Microsoft.VisualBasic.Right(filedate0, 4)
            LEDrec0.bankname0 = " "
            LEDrec0.branchdep0 = " "
            LEDrec0.accountdep0 = " "
            LEDrec0.araynum0 = " "
            LEDrec0.locktag0 = "0"
            LEDrec0.reconDate0 = Space(10)
            custrecnum = Val(IvTopRec0.Actnum0)
            LEDrec0.AcctSuppNum0 = Format(custrecnum, "00000")
            LEDrec0.bulkdep0 = Trim(Format(Val(amtbox.Text), "#00000000.00"))
            LEDrec0.pay1tag0 = "0"
            LEDrec0.colltotrecnum0 = "     "
            LEDrec0.spare10 = " "
            ' ledrecnum and RCln are passed through to newLedRec, which writes LEDrec0 to the
            ' ledger file named from filedate0.
            newLedRec(filedate0 & ".LG3", 0, ledrecnum, RCln)
        End If

        ' Points are added only for account numbers above 1 and only when the invoice is now paid
        ' ("P"), so a part payment adds none unless the invoice was already marked paid.
        custrecnum = Val(IvTopRec0.Actnum0)
        If custrecnum > 1 And IvTopRec0.Stat0 = "P" Then
            loadone("Anamedata" & ".bw3", 0, custrecnum, 10, custln)
            If custrec0.pointYN0 = "1" Then
                ' A record tagged as in use is reported, and after OK it is read again to pick up
                ' any change made meanwhile. Saving with locktag0 "0" clears the tag.
                If custrec0.locktag0 = "1" Then
                    MsgBox("THIS SUPPLIER IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & _
                        "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & "Press OK if safe.", vbInformation)
                    loadone("Anamedata" & ".bw3", 0, custrecnum, 10, custln)
                End If

                ' tot is reused for the invoice's point balance, which is added to the customer's
                ' total and rounded to a whole number by the "0" format.
                tot = Val(IvTopRec0.pointBAL0)
                custrec0.pointBAL0 = Format(CDec(Val(custrec0.pointBAL0)) + tot, "0")
                custrec0.locktag0 = "0"
                saveone("Anamedata" & ".bw3", 0, custrecnum, 10, custln)
            End If
        End If

        ' Saves the last invoice with its paid note and totals before the loop loads other
        ' invoices into the same buffer.
        saveInvoice(Pre, InvNumber)
        ' now all the others
        For I = 1 To Paycount
            ' The last invoice was already settled above, so its entry in the list is skipped.
            If Pre = ivpayaray0(I).IPre0 And (InvNumber = Val(ivpayaray0(I).recordnum0)) Then GoTo jump
            loadone(ivpayaray0(I).IPre0 & "invtop" & ".iv3", InvEndi, Val(ivpayaray0(I).recordnum0), 20, IvTopLn)
            ' As for customers, a locked invoice is reported, reloaded after OK, and its lock
            ' cleared in memory so the save below unlocks it.
            If IvTopRec0.locktag0 = "1" Then
                MsgBox("Invoice " & ivpayaray0(I).IPre0 & Val(ivpayaray0(I).recordnum0).ToString & _
                    " May be Open to Edit by Another User PLESAE CHECK! if so close before pressing OK", MsgBoxStyle.Exclamation, "Please Check Network Users")
                loadone(ivpayaray0(I).IPre0 & "invtop" & ".iv3", InvEndi, Val(ivpayaray0(I).recordnum0), 20, IvTopLn)
                IvTopRec0.locktag0 = "0"

            End If


            If Val(catnumlabel.Text) > 150 Or Val(catnumlabel.Text) < 101 Then
                catnumlabel.Text = "101"
            End If
            LEDrec0.cat0 = Trim(Format(Val(catnumlabel.Text), "#000"))
            LEDrec0.mon0 = Microsoft.VisualBasic.Left(filedate0, 2)
            LEDrec0.inv0 = ivpayaray0(I).IPre0 & Format(Val(ivpayaray0(I).recordnum0), "0000")
            LEDrec0.order0 = Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Space(12) & Trim(ivpayaray0(I).order0), 12)
            LEDrec0.dis0 = UCase(Microsoft.VisualBasic.Mid(desbox.Text, 1, 1)) & LCase(Microsoft.VisualBasic.Mid(desbox.Text & Space(30), 2, 29))
            LEDrec0.nam0 = BCaseF(LCase(Trim(ivpayaray0(I).name0))) & " "
            LEDrec0.day0 = Format(Val(daybox.Text), "#00")
            LEDrec0.bank0 = Trim(Format(Val(bankbox.Text), "#00"))
            If Trim(cqhbox.Text) = "" Then
                cqhbox.Text = "CASH"
            End If
            LEDrec0.chk0 = Mid(UCase(cqhbox.Text) & Space(10), 1, 10)
            ' Every other invoice is settled in full: its entry records total minus part paid, for
            ' example 120 minus 20 gives 100, and its personal amount is zero.
            LEDrec0.RecTot0 = Trim(Format(Val(ivpayaray0(I).invTotal0) - Val(ivpayaray0(I).PartPaid0), "#00000000.00"))
            tax = GettaxonsubF(Val(ivpayaray0(I).invTotal0) - Val(ivpayaray0(I).PartPaid0), _
                              Val(ivpayaray0(I).invTotal0), _
                               Val(ivpayaray0(I).invtaxtot0))
            LEDrec0.tax0 = Trim(Format(tax, "#000000.00"))
            LEDrec0.RecPer0 = "00000000.00"
            LEDrec0.remit0 = "0000-000"
            LEDrec0.deposit0 = " "
            LEDrec0.bkrec0 = "0"
            ' This creation date is taken as characters 1 to 4 and 5 to 6, so the stored value
            ' must already be year then month without a separator.
            LEDrec0.crdate0 = Mid(ivpayaray0(I).crdate0, 1, 4) & Mid(ivpayaray0(I).crdate0, 5, 2)
            If Trim(LEDrec0.crdate0) = "" Or Val(Mid(LEDrec0.crdate0, 1, 4)) < 2000 Then
                LEDrec0.crdate0 = ivpayaray0(0).IYear0 & ivpayaray0(0).IMonth0
                MsgBox(" Creation Date was reset to " & ivpayaray0(0).IYear0 & "-" & ivpayaray0(0).IMonth0)
            End If


            LEDrec0.year0 = Microsoft.VisualBasic.Right(filedate0, 4)
            LEDrec0.bankname0 = " "
            LEDrec0.branchdep0 = " "
            LEDrec0.accountdep0 = " "
            LEDrec0.araynum0 = " "
            LEDrec0.locktag0 = "0"
            LEDrec0.reconDate0 = Space(10)
            ' The account number comes from the invoice just loaded, not from the list entry.
            custrecnum = Val(IvTopRec0.Actnum0)
            LEDrec0.AcctSuppNum0 = Format(custrecnum, "00000")
            LEDrec0.ivDaydate0 = "1 "

            LEDrec0.bulkdep0 = Trim(Format(Val(amtbox.Text), "#00000000.00"))
            LEDrec0.pay1tag0 = "0"
            LEDrec0.colltotrecnum0 = "     "
            LEDrec0.spare10 = " "
            newLedRec(filedate0 & ".LG3", 0, ledrecnum, RCln)


            ' now update last inv to 0
            IvTopRec0.PartPaid0 = "0.00"
            ' Clears the part payment and stamps the invoice paid with the file date, then writes
            ' it back to its own prefix's file.
            IvTopRec0.Stat0 = "P"
            IvTopRec0.PaymentType0 = Trim(cqhbox.Text)
            IvTopRec0.IDay0 = Format(Val(daybox.Text), "#00")
            IvTopRec0.IMonth0 = Microsoft.VisualBasic.Left(filedate0, 2)
            IvTopRec0.IYear0 = Microsoft.VisualBasic.Right(filedate0, 4)
            saveone(ivpayaray0(I).IPre0 & "invtop" & ".iv3", InvEndi, Val(ivpayaray0(I).recordnum0), 20, IvTopLn)
            custrecnum = Val(IvTopRec0.Actnum0)
            ' Each invoice paid here adds its own points, so a customer with three invoices gets
            ' three separate additions.
            If custrecnum > 1 And IvTopRec0.Stat0 = "P" Then

                loadone("Anamedata" & ".bw3", 0, custrecnum, 10, custln)
                If custrec0.pointYN0 = "1" Then
                    If custrec0.locktag0 = "1" Then
                        MsgBox("THIS SUPPLIER IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & _
                              vbCr & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & _
                              "Press OK if safe.", vbInformation)
                        loadone("Anamedata" & ".bw3", 0, custrecnum, 10, custln)
                    End If
                    tot = Val(IvTopRec0.pointBAL0)
                    custrec0.pointBAL0 = Format(CDec(Val(custrec0.pointBAL0)) + tot, "0")
                    custrec0.locktag0 = "0"
                    saveone("Anamedata" & ".bw3", 0, custrecnum, 10, custln)
                End If
            End If
' Target of the skip for the last invoice; the loop continues with the next entry.
jump:
        Next I



        ' Both the drawer step and the pole display depend on flags in the per-till setup record.
        If posCompSetup0.IDrawPrint0 = "1" Then
            setupform.draw()
        End If

        'draw pole display
        pointForm.TimerPole.Enabled = False
        ' Shows the final amount, including any cash out, on the pole display along with the
        ' configured message.
        If posCompSetup0.poleOn0 = "1" Then
            setupform.displaypole("Total = " & Format(Val(amtbox.Text), "c"), Trim(posCompSetup0.poleMess0), True)
        End If

        ' Hides the form instead of closing it, so its field values are still there if it is shown
        ' again.
        Me.Hide()
        Exit Sub

' Reached by any runtime error after the error handler is set. Records already saved stay saved,
' while later steps are not done.
payErr:
        MsgBox("The payment could not be completed: " & Err.Description, MsgBoxStyle.Critical)
    End Sub

End Class
End Namespace
