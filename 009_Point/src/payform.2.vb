' Completes a customer account payment when OK is pressed: it checks the entry boxes, applies the
' entered amount to the selected invoices and writes the results out. The last selected invoice,
' held in IvTopRec0, takes any shortfall as a part payment, while each other invoice listed in
' ivpayaray0 is marked paid in full. Along the way it fills the till transaction header PosTop0
' and its description lines in posBot0, appends a ledger record, adds loyalty points to customer
' records and can open the cash drawer. IvTopRec0 is reused for every invoice, so the last invoice
' is saved before the loop loads the others into it.
Namespace Point
Partial Public Class Payform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any failed check returns early and leaves the form open; only a complete run hides it.
    ''' </summary>
    Private Sub okbut_Click(sender As Object, e As EventArgs) Handles okbut.Click

        ' Any runtime error stops the payment and is reported to the user.
        On Error GoTo payErr

        ' Category numbers outside 101 to 150 fall back to 101, so 0 or 151 are both stored as
        ' 101.
        If catnum > 150 Or catnum < 101 Then
            catnum = 101
        End If

        posCompSetup0.incat0 = catnum.ToString
        posCompSetup0.inbank0 = banknum.ToString

        ' Runs before the checks below, so the chosen category and bank are written to this till's
        ' setup file even if a later check stops the payment.
        saveone("posSetup" + computer + ".fil", 0, 1, 17, compsetupln)

        ' Val gives 0 for non-numeric text, so an entry such as "abc" also blocks the payment.
        If Val(amtbox.Text) = 0 Then
            MsgBox(" You can not continue without an Amount ")
            amtbox.Focus()
            Exit Sub
        End If

        ' A box still holding C counts as not filled in; the test ignores case and surrounding
        ' spaces.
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

        changeamount = Format(cashout, "0.00")
        ivcashout = cashout
        ' tot is what stays unpaid across the selected invoices: the combined total in entry 0 of
        ' ivpayaray0 minus the amount entered, so 300 selected and 250 paid leaves 50.
        tot = Val(ivpayaray0(0).invTotal0) - Val(amtbox.Text)
        loadInvoice(Pre, InvNumber)
        If tot <> 0 Then
            loadInvoice(Pre, InvNumber)
            ' A negative shortfall means overpayment, which is refused.
            If tot < 0 Then
                MsgBox(" The Amount is more than the total of the selected invoices. ")
                amtbox.Focus()
                Exit Sub
            End If
            ' check if paid amount is to big for last invoice in list
            If tot > Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) Then
                ' Only the last invoice carries the part payment, so the shortfall must fit inside
                ' what it still owes; a shortfall of 50 against 30 outstanding stops here.
                MsgBox("The Last Invoice that was selected will hold the part payment amount" + vbCr + "This Invoice is to small an amount to do this and Payment will be stopped!" + _
                vbCr + "TIP: Do not Select Credit notes last " + vbCr + "      OR if amount outstanding is to big, drop of last invoice from select list.", MsgBoxStyle.Critical, "Last Invoice To Small")
                Exit Sub
            End If
            ' Turns the shortfall into the sum applied to the last invoice: with total 120 and 20
            ' already part paid, 100 is outstanding, so a 50 shortfall applies 50 and PartPaid0
            ' becomes 70, leaving 50 owing.
            tot = CDec(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0)) - tot
            IvTopRec0.PartPaid0 = Format(Val(IvTopRec0.PartPaid0) + tot, "0.00")
            ' PageLen0 counts the invoice lines; raising it first makes the ivlist0 slot at the
            ' new count the added payment note.
            IvTopRec0.PageLen0 = (Val(IvTopRec0.PageLen0) + 1).ToString
            If Trim(cqhbox.Text) = "" Then
                cqhbox.Text = "CASH"
            End If
            IvTopRec0.PaymentType0 = Trim(cqhbox.Text)
            ivlist0(Val(IvTopRec0.PageLen0)).partnum0 = "*PART PAID* "
            ivlist0(Val(IvTopRec0.PageLen0)).partname0 = Format(Val(amtbox.Text), "c") + " on " + daybox.Text + "-" + filedate0 + " by " + Trim(cqhbox.Text) + " - Till " + computer
        Else
            ' Exact payment closes the last invoice with status P, stamped with the pay day, the
            ' month from the first two characters of filedate0 and the year from its last four.
            IvTopRec0.PartPaid0 = "0.00"
            IvTopRec0.Stat0 = "P"

            IvTopRec0.IDay0 = Format(Val(daybox.Text), "#00") ' set stamp on last invoice as change ov has to be forced to last invoice
            IvTopRec0.IMonth0 = Microsoft.VisualBasic.Left(filedate0, 2)
            IvTopRec0.IYear0 = Microsoft.VisualBasic.Right(filedate0, 4)
            IvTopRec0.PageLen0 = (Val(IvTopRec0.PageLen0) + 1).ToString
            If Trim(cqhbox.Text) = "" Then
                cqhbox.Text = "CASH"
            End If
            IvTopRec0.PaymentType0 = Trim(cqhbox.Text)
            ivlist0(Val(IvTopRec0.PageLen0)).partnum0 = "*FULLY PAID* "
            ivlist0(Val(IvTopRec0.PageLen0)).partname0 = Format(Val(amtbox.Text), "c") + " on " + daybox.Text + "-" + filedate0 + " by " + Trim(cqhbox.Text) + " - Till " + computer
        End If

        ' if a cash out add line to lines
        If ivcashout <> 0 Then
            ' A cash out adds one more note line after the payment line.
            IvTopRec0.PageLen0 = (Val(IvTopRec0.PageLen0) + 1).ToString
            ivlist0(Val(IvTopRec0.PageLen0)).partnum0 = "*CASH OUT* "
            ivlist0(Val(IvTopRec0.PageLen0)).partname0 = Format(ivcashout, "c") + " on " + daybox.Text + "-" + filedate0 + " - Till " + computer

        End If
        ' Cash out is added to the invoice total and to the amount box, so the header, tender
        ' fields and ledger total below include it; 250 paid with 20 cash out records 270.
        ivpayaray0(0).invTotal0 = (Val(ivpayaray0(0).invTotal0) + ivcashout).ToString
        amtbox.Text = (Val(amtbox.Text) + ivcashout).ToString

        ' Customer details in the header are copied from the last invoice.
        PosTop0.recordnum0 = Space(5)
        PosTop0.day0 = dateday0
        PosTop0.month0 = datemonth0
        PosTop0.year0 = dateyear0
        PosTop0.invoiceNo0 = Pre + InvNumber.ToString
        PosTop0.Name0 = IvTopRec0.name0
        PosTop0.add0 = IvTopRec0.add0
        PosTop0.city0 = IvTopRec0.city0
        PosTop0.post0 = IvTopRec0.post0
        ' The staff code is the first two characters of the selected salesperson; with nothing
        ' selected this raises an error and the payment stops at the handler.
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
        PosTop0.total0 = ivpayaray0(0).invTotal0 ' add this to ensure cash invoice totals are correct
        PosTop0.cashout0 = ivcashout.ToString ' saveing cash out for returns reprints
        paidamt = Val(amtbox.Text)
        temptot = Val(amtbox.Text)
        tendedtot = paidamt
        pointForm.GtotLabel.Text = Format(paidamt, "c")
        pointForm.changeLabel.Text = Format(ivcashout, "c")
        pointForm.taxtotLabel.Text = taxbox.Text
        pointForm.ppaylabel.Visible = False
        PosTop0.partpaid0 = paidamt.ToString
        PosTop0.loadedInv0 = "1"
        PosTop0.cost0 = paidamt.ToString
        ' Each ticked tender type receives the whole amount and unticked ones get ten spaces, so
        ' ticking two boxes records the full amount under both.
        If card1ck.Checked = True Then
            PosTop0.card10 = amtbox.Text
        Else
            PosTop0.card10 = Space(10)
        End If
        If card2ck.Checked = True Then
            PosTop0.card20 = amtbox.Text
        Else
            PosTop0.card20 = Space(10)
        End If
        If card3ck.Checked = True Then
            PosTop0.card30 = amtbox.Text
        Else
            PosTop0.card30 = Space(10)
        End If
        If card4ck.Checked = True Then
            PosTop0.card40 = amtbox.Text
        Else
            PosTop0.card40 = Space(10)
        End If
        If card5ck.Checked = True Then
            PosTop0.card50 = amtbox.Text
        Else
            PosTop0.card50 = Space(10)
        End If
        If chequeCk.Checked = True Then
            PosTop0.Cheque0 = amtbox.Text
        Else
            PosTop0.Cheque0 = Space(10)
        End If
        If EftposCk.Checked = True Then
            PosTop0.eftpos0 = amtbox.Text
        Else
            PosTop0.eftpos0 = Space(10)
        End If
        If cashCk.Checked = True Then
            PosTop0.cash0 = amtbox.Text
        Else
            PosTop0.cash0 = Space(10)
        End If
        PosTop0.tended0 = amtbox.Text
        PosTop0.rate0 = "R"
        PosTop0.orderNo0 = IvTopRec0.order0
        PosTop0.chequeNo0 = cqhbox.Text
        PosTop0.points0 = Space(10)

        ' All 80 item slots are emptied before slots 2 to 4 receive the payment description lines.
        For I = 0 To 79
            cleanposbot(posBot0.posItem0(I)) ' Empty last In Transaction
        Next

        posBot0.posItem0(2).FileName0 = "."
        posBot0.posItem0(2).partname0 = "Payment made " + Format(Val(amtbox.Text), "c") + " on " + dateday0 + "-" + datemonth0 + "-" + dateyear0

        posBot0.posItem0(3).FileName0 = "."
        posBot0.posItem0(3).partname0 = "By " + Trim(cqhbox.Text) + " - To Till " + computer

        If ivcashout > 0 Then
            posBot0.posItem0(4).FileName0 = "."
            posBot0.posItem0(4).partname0 = "CASH OUT of " + Format(ivcashout, "c") + " included in payment total"
        End If

        ' Archiving runs when the setup flag is 0, which Val also gives for non-numeric text; the
        ' archive is keyed by month and two-digit year, e.g. 05-23, plus the day.
        If Val(posCompSetup0.keepArchives0) = 0 Then ' are archives requested
            saveArchive(Format(takdate, "MM") + "-" + Mid(takdate.Year.ToString, 3, 2), Format(takdate, "dd"))
        End If

        If Val(posCompSetup0.keepDaysTakings0) = 0 Then  ' is day archive requested
            saveDayTake("I")
        End If

        If Val(catnumlabel.Text) > 150 Or Val(catnumlabel.Text) < 101 Then
            catnumlabel.Text = "101"
        End If

        LEDrec0.cat0 = Trim(Format(Val(catnumlabel.Text), "#000"))
        LEDrec0.mon0 = Microsoft.VisualBasic.Left(filedate0, 2)
        LEDrec0.inv0 = ivpayaray0(0).IPre0 + Trim(ivpayaray0(0).recordnum0)

        ' Right-justifies the order number in 12 characters: A12 becomes nine spaces then A12, and
        ' a longer number keeps only its last 12 characters.
        LEDrec0.order0 = Microsoft.VisualBasic.Right(Space(12) + Trim(ivpayaray0(0).order0), 12)
        ' Capitalises the first letter, lower-cases the rest and pads to 30 characters, so bank
        ' FEE becomes Bank fee followed by 22 spaces; longer text is cut to 30.
        LEDrec0.dis0 = UCase(Mid(desbox.Text, 1, 1)) + LCase(Mid(desbox.Text + Space(30), 2, 29))
        LEDrec0.nam0 = BCaseF(LCase(Trim(namebox.Text))) + " "
        LEDrec0.day0 = Format(Val(daybox.Text), "#00")
        LEDrec0.BANK0 = Trim(Format(Val(bankbox.Text), "#00"))

        If Trim(cqhbox.Text) = "" Then
            cqhbox.Text = "CASH"
        End If
        ' Cheque or payment reference is padded or cut to exactly 10 characters.
        LEDrec0.chk0 = Mid(UCase(cqhbox.Text) + Space(10), 1, 10)
        ' Amounts are zero-padded, so 270 is stored as 00000270.00.
        LEDrec0.RecTot0 = Trim(Format(Val(amtbox.Text), "#00000000.00"))
        LEDrec0.RecPer0 = Trim(Format(Val(personbox.Text), "#00000000.00"))
        LEDrec0.tax0 = Trim(Format(Val(taxbox.Text), "#000000.00"))
        LEDrec0.remit0 = "0000-000"
        LEDrec0.deposit0 = " "
        LEDrec0.bkrec0 = "0"

        ' will use ivpayaray as change customer invoice will not be in top array  

        LEDrec0.crdate0 = Mid(Trim(creatbox.Text), 1, 4) + Mid(Trim(creatbox.Text), 6, 2)
        ' creatbox is read as yyyy-mm from characters 1 to 4 and 6 to 7, so 2023-05 gives 202305;
        ' a blank or a year below 2000 falls back to the year and month in entry 0 of ivpayaray0.
        If Trim(LEDrec0.crdate0) = "" Or Val(Mid(LEDrec0.crdate0, 1, 4)) < 2000 Then
            LEDrec0.crdate0 = ivpayaray0(0).IYear0 + ivpayaray0(0).IMonth0 ' yyyymm stamp last inv in array not temp
            MsgBox(" Creation Date was reset to " + ivpayaray0(0).IYear0 + "-" + ivpayaray0(0).IMonth0)
        End If
        LEDrec0.year0 = Microsoft.VisualBasic.Right(filedate0, 4)
        LEDrec0.bankname0 = " "
        LEDrec0.branchdep0 = " "
        LEDrec0.accountdep0 = " "
        LEDrec0.araynum0 = " "
        LEDrec0.locktag0 = "0"
        LEDrec0.reconDate0 = Space(10)

        ' obtain account number for customer
        custrecnum = Val(IvTopRec0.Actnum0)
        LEDrec0.AcctSuppNum0 = Format(custrecnum, "00000")

        LEDrec0.ivDaydate0 = "1 " + "" ' new ledger from later version will have no days takings so date to one day ot FEB9/23
        LEDrec0.bulkdep0 = Trim(Format(0, "#00000000.00"))

        ' Tags the ledger entry as covering more than one invoice.
        If paycount > 1 Then
            LEDrec0.pay1tag0 = "1"
        Else
            LEDrec0.pay1tag0 = "0"
        End If

        'When this inv is a remainder from a collected order the colld num will be linked bk to order
        LEDrec0.colltotrecnum0 = "     "


        LEDrec0.spare10 = " " '203

        ' Appends the ledger record to the file named after filedate0 with the .LG3 extension.
        newLedRec(filedate0 + ".LG3", 0, ledrecnum, RCln)

        ' obtain account number for customer
        custrecnum = Val(IvTopRec0.Actnum0)
        ' Account numbers 0 and 1 are skipped, so no points are posted for them.
        If custrecnum > 1 Then
            loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
            ' Points are added only when the customer takes points and the invoice has status P,
            ' so a part payment adds none unless the invoice already had that status.
            If custrec0.pointYN0 = "1" And IvTopRec0.Stat0 = "P" Then
                If custrec0.locktag0 = "1" Then
                    MsgBox("THIS SUPPLIER IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" + vbCr + "THAT NO OTHER USER HAS THIS RECORD OPEN " + vbCr + "Press OK if safe.", MsgBoxStyle.Information)
                    ' Reloads after the user confirms so the latest copy of the record is updated.
                    loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
                End If
                tot = Val(IvTopRec0.pointBAL0)
                ' Adds the invoice's points to the customer's balance as a whole number.
                custrec0.pointBAL0 = Format(CDec(Val(custrec0.pointBAL0)) + tot, "0")
                custrec0.locktag0 = "0" ' clear recordtag
                saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
            End If
        End If

        ' Must run before the loop, which loads each other invoice into IvTopRec0 and would
        ' otherwise overwrite the last invoice's changes.
        saveInvoice(Pre, InvNumber) ' for intital save of last invoice

        If paycount > 1 Then
            For I = 1 To paycount ' fetch cash lines on invoice last invoice is done above
                ' Skips the entry that is the last invoice, already saved above.
                If Pre = ivpayaray0(I).IPre0 And InvNumber = Val(ivpayaray0(I).recordnum0) Then
                    ' is the last inv allready done
                Else  'multi invoice
                    ' Only the top record of each other invoice is loaded; it is marked paid in
                    ' full with no payment line added.
                    loadone(ivpayaray0(I).IPre0 + "invtop.iv3", InvEndi, Val(ivpayaray0(I).recordnum0), 20, IvTopLn)
                    If IvTopRec0.locktag0 = "1" Then
                        MsgBox("Invoice " + ivpayaray0(I).IPre0 + Val(ivpayaray0(I).recordnum0).ToString + " May be Open to Edit by Another User PLESAE CHECK! if so close before pressing OK", MsgBoxStyle.Exclamation, "Please Check Network Users")
                        loadone(ivpayaray0(I).IPre0 + "invtop.iv3", InvEndi, Val(ivpayaray0(I).recordnum0), 20, IvTopLn)
                        IvTopRec0.locktag0 = "0" ' clear recordtag
                    End If
                    IvTopRec0.PartPaid0 = "0.00"
                    IvTopRec0.Stat0 = "P"
                    IvTopRec0.PaymentType0 = Trim(cqhbox.Text)

                    IvTopRec0.IDay0 = Format(Val(daybox.Text), "#00")
                    IvTopRec0.IMonth0 = Microsoft.VisualBasic.Left(filedate0, 2)
                    IvTopRec0.IYear0 = Microsoft.VisualBasic.Right(filedate0, 4)
                    saveone(ivpayaray0(I).IPre0 + "invtop.iv3", InvEndi, Val(ivpayaray0(I).recordnum0), 20, IvTopLn)

                    ' obtain account number for customer
                    custrecnum = Val(IvTopRec0.Actnum0)
                    If custrecnum > 1 And IvTopRec0.Stat0 = "P" Then
                        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
                        If custrec0.pointYN0 = "1" Then
                            If custrec0.locktag0 = "1" Then
                                MsgBox("THIS SUPPLIER IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" + vbCr + "THAT NO OTHER USER HAS THIS RECORD OPEN " + vbCr + "Press OK if safe.", MsgBoxStyle.Information)
                                loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
                            End If
                            tot = Val(IvTopRec0.pointBAL0)
                            custrec0.pointBAL0 = Format(CDec(Val(custrec0.pointBAL0)) + tot, "0")
                            custrec0.locktag0 = "0" ' clear recordtag
                            saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
                        End If
                    End If
                End If
            Next
        End If

        drawLabel.Visible = True

        ' The drawer label stays visible only while the drawer command runs.
        If posCompSetup0.IDrawPrint0 = "1" Then ' if the draw prints 
            setupform.draw()
        End If
        drawLabel.Visible = False
        If posCompSetup0.poleOn0 = "1" Then ' if pole display is on
            setupform.displaypole("Total = " + Format(Val(amtbox.Text), "c"), Trim(posCompSetup0.poleMess0), True)

        End If

        ' The form is hidden only after every save has finished.
        Me.Hide()
        Exit Sub

payErr:
        ' Any runtime error jumps here with the form still open; saves made before the error, such
        ' as the setup, ledger or invoice records, stay written.
        MsgBox("The payment could not be completed: " + Err.Description, MsgBoxStyle.Critical)
    End Sub

End Class
End Namespace
