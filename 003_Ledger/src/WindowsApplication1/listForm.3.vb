' These routines fill the form's list with one bank account's records, chosen by category range,
' reconciled flag, search text or deposit number. Each builder sets the toptext heading and shows
' the bank labels. It then clears temp0 and every running total, and passes each matching record
' index, with StartDateNum and EndDateNum, to loadMonthYearRec before calling resetlistall.
' banknum, recENDI, rec0 and the date range must already be set. depositlist also loads the
' account's deposit file and calls deposittot, which splits the gathered temp0 rows into cash,
' cheque and other totals.
Imports RareFind.DigitalDocumentCreation
Imports System.Drawing.Printing

Namespace WindowsApplication1
Partial Public Class listForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Lists expense records, meaning categories 1 to 100, that belong to bank banknum.
    ''' </summary>
    Sub bankallexpfiles()
        toptext = "All Expenses for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "

        bkLabel.Visible = True
        banktotLabel.Visible = True
        changebalbut.Visible = True

        listPanel.Visible = True
        ' ReDim discards the previous contents and sizes temp0 to the record count plus 100 spare
        ' slots. Zeroing tempENDI and the list and sublist totals stops a previous listing's rows
        ' and sums from carrying into this one.
        ReDim temp0(recENDI + 100)
        tempENDI = 0
        listtot = 0
        listper = 0
        listtax = 0
        listTotLessPerTax = 0
        sublistTotLessPerTax = 0
        sublisttot = 0
        sublistper = 0
        sublisttax = 0

        For I = 1 To recENDI
            ' Val turns a blank or non-numeric category into 0, so such records fail the > 0 test.
            ' For example, "100" is listed as an expense, while "101" is not.
            If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 101 Then
                If Val(rec0(I).BANK0) = banknum Then
                    loadMonthYearRec(I, StartDateNum, EndDateNum)
                End If
            End If
        Next
        resetlistall()
        listPanel.Enabled = True

    End Sub


    ''' <summary>
    ''' Lists income records, meaning categories 101 to 150, for bank banknum, using the same
    ''' reset-then-filter steps as the expense list.
    ''' </summary>
    Sub bankALLincfiles()
        toptext = "All Income for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "

        listPanel.Visible = True
        bkLabel.Visible = True
        banktotLabel.Visible = True
        changebalbut.Visible = True

        ReDim temp0(recENDI + 100)
        tempENDI = 0
        listtot = 0
        listper = 0
        listtax = 0
        listTotLessPerTax = 0
        sublistTotLessPerTax = 0
        sublisttot = 0
        sublistper = 0
        sublisttax = 0

        For I = 1 To recENDI
            If Val(rec0(I).cat0) > 100 And Val(rec0(I).cat0) < 151 Then
                If Val(rec0(I).BANK0) = banknum Then
                    loadMonthYearRec(I, StartDateNum, EndDateNum)
                End If
            End If
        Next
        resetlistall()
        listPanel.Enabled = True
    End Sub

    ''' <summary>
    ''' Lists unreconciled records of both expense and income categories for bank banknum.
    ''' </summary>
    Sub BankALLunrec()
        toptext = "All Unreconciled for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "

        listPanel.Visible = True
        bkLabel.Visible = True
        banktotLabel.Visible = True
        changebalbut.Visible = True

        tempENDI = recENDI
        ReDim temp0(recENDI + 100)
        tempENDI = 0
        listtot = 0
        listper = 0
        listtax = 0
        listTotLessPerTax = 0
        sublistTotLessPerTax = 0
        sublisttot = 0
        sublistper = 0
        sublisttax = 0

        For I = 1 To recENDI
            If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 151 Then
                ' A blank reconcile flag also gives Val 0, so a record whose bkrec0 was never set
                ' counts as unreconciled here.
                If Val(rec0(I).bkrec0) = 0 Then
                    If Val(rec0(I).BANK0) = banknum Then
                        loadMonthYearRec(I, StartDateNum, EndDateNum)
                    End If
                End If
            End If
        Next
        resetlistall()
        listPanel.Enabled = True

    End Sub

    ''' <summary>
    ''' Lists reconciled records of all categories 1 to 150 for bank banknum.
    ''' </summary>
    Sub bankALLrec()
        toptext = "All Reconciled for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "

        listPanel.Visible = True
        bkLabel.Visible = True
        banktotLabel.Visible = True
        changebalbut.Visible = True


        tempENDI = recENDI
        ReDim temp0(recENDI + 100)
        tempENDI = 0
        listtot = 0
        listper = 0
        listtax = 0
        listTotLessPerTax = 0
        sublistTotLessPerTax = 0
        sublisttot = 0
        sublistper = 0
        sublisttax = 0

        For I = 1 To recENDI
            If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 151 Then
                ' Only a flag that evaluates to exactly 1 counts as reconciled. A value such as
                ' "2" appears neither here nor in the unreconciled list.
                If Val(rec0(I).bkrec0) = 1 Then
                    If Val(rec0(I).BANK0) = banknum Then
                        loadMonthYearRec(I, StartDateNum, EndDateNum)
                    End If
                End If
            End If
        Next
        resetlistall()
        listPanel.Enabled = True
    End Sub

    ''' <summary>
    ''' Expense records (categories 1 to 100) of bank banknum whose reconcile flag is 1.
    ''' </summary>
    Sub bankexprec()
        toptext = "Expenses Reconciled for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "

        bkLabel.Visible = True
        banktotLabel.Visible = True
        changebalbut.Visible = True

        listPanel.Visible = True
        ReDim temp0(recENDI + 100)
        tempENDI = 0
        listtot = 0
        listper = 0
        listtax = 0
        listTotLessPerTax = 0
        sublistTotLessPerTax = 0
        sublisttot = 0
        sublistper = 0
        sublisttax = 0

        For I = 1 To recENDI
            If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 101 Then
                If Val(rec0(I).BANK0) = banknum Then
                    If Val(rec0(I).bkrec0) = 1 Then
                        loadMonthYearRec(I, StartDateNum, EndDateNum)
                    End If
                End If
            End If
        Next
        resetlistall()
        listPanel.Enabled = True
    End Sub

    ''' <summary>
    ''' Income records (categories 101 to 150) of bank banknum whose reconcile flag is 1.
    ''' </summary>
    Sub bankincrec()
        toptext = "Income Reconciled for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "
        listPanel.Visible = True
        bkLabel.Visible = True
        banktotLabel.Visible = True
        changebalbut.Visible = True

        ReDim temp0(recENDI + 100)
        tempENDI = 0
        listtot = 0
        listper = 0
        listtax = 0
        listTotLessPerTax = 0
        sublistTotLessPerTax = 0
        sublisttot = 0
        sublistper = 0
        sublisttax = 0

        For I = 1 To recENDI
            If Val(rec0(I).cat0) > 100 And Val(rec0(I).cat0) < 151 Then
                If Val(rec0(I).BANK0) = banknum Then
                    If Val(rec0(I).bkrec0) = 1 Then
                        loadMonthYearRec(I, StartDateNum, EndDateNum)
                    End If
                End If
            End If
        Next
        resetlistall()
        listPanel.Enabled = True

    End Sub


    ''' <summary>
    ''' Expense records of bank banknum whose reconcile flag evaluates to 0.
    ''' </summary>
    Sub bankexpunrec()
        toptext = "Expenses Unreconciled for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "
        bkLabel.Visible = True
        banktotLabel.Visible = True
        changebalbut.Visible = True

        listPanel.Visible = True
        ReDim temp0(recENDI + 100)
        tempENDI = 0
        listtot = 0
        listper = 0
        listtax = 0
        listTotLessPerTax = 0
        sublistTotLessPerTax = 0
        sublisttot = 0
        sublistper = 0
        sublisttax = 0

        For I = 1 To recENDI
            If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 101 Then
                If Val(rec0(I).BANK0) = banknum Then
                    If Val(rec0(I).bkrec0) = 0 Then
                        loadMonthYearRec(I, StartDateNum, EndDateNum)
                    End If
                End If
            End If
        Next
        resetlistall()
        listPanel.Enabled = True

    End Sub


    ''' <summary>
    ''' Income records of bank banknum whose reconcile flag evaluates to 0.
    ''' </summary>
    Sub bankincunrec()
        toptext = "Income Unreconciled for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "

        listPanel.Visible = True
        bkLabel.Visible = True
        banktotLabel.Visible = True
        changebalbut.Visible = True

        ReDim temp0(recENDI + 100)
        tempENDI = 0
        listtot = 0
        listper = 0
        listtax = 0
        listTotLessPerTax = 0
        sublistTotLessPerTax = 0
        sublisttot = 0
        sublistper = 0
        sublisttax = 0

        For I = 1 To recENDI
            If Val(rec0(I).cat0) > 100 And Val(rec0(I).cat0) < 151 Then
                If Val(rec0(I).BANK0) = banknum Then
                    If Val(rec0(I).bkrec0) = 0 Then
                        loadMonthYearRec(I, StartDateNum, EndDateNum)
                    End If
                End If
            End If
        Next
        resetlistall()
        listPanel.Enabled = True

    End Sub

    ''' <summary>
    ''' Lists every record in categories 1 to 150 for bank banknum, with no reconcile or tag filter.
    ''' </summary>
    Sub bankall()
        toptext = "All Transactions for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "

        listPanel.Visible = True
        bkLabel.Visible = True
        banktotLabel.Visible = True
        changebalbut.Visible = True

        tempENDI = recENDI
        ReDim temp0(recENDI + 100)
        tempENDI = 0
        listtot = 0
        listper = 0
        listtax = 0
        listTotLessPerTax = 0
        sublistTotLessPerTax = 0
        sublisttot = 0
        sublistper = 0
        sublisttax = 0

        For I = 1 To recENDI
            If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 151 Then
                If Val(rec0(I).BANK0) = banknum Then
                    loadMonthYearRec(I, StartDateNum, EndDateNum)
                End If
            End If
        Next
        resetlistall()
        listPanel.Enabled = True
    End Sub

    ''' <summary>
    ''' Searches bank banknum's records for finddata. A record is considered only if its category's
    ''' tag0 entry evaluates to 1.
    ''' </summary>
    Sub bankFIND()
        ' The heading is built before finddata is uppercased below, so on a first search it shows
        ' the text in the case the user typed.
        toptext = "Find " & finddata & " for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "
        listPanel.Visible = True
        bkLabel.Visible = True
        banktotLabel.Visible = True
        changebalbut.Visible = True

        ReDim temp0(recENDI + 100)
        tempENDI = 0
        listtot = 0
        listper = 0
        listtax = 0
        listTotLessPerTax = 0
        sublistTotLessPerTax = 0
        sublisttot = 0
        sublistper = 0
        sublisttax = 0

        For I = 1 To recENDI
            If Val(rec0(I).cat0) > 0 And Val(rec0(I).cat0) < 151 Then
                ' The outer range check keeps the category number between 1 and 150 before it
                ' indexes the cat0 table.
                If Val(cat0(CInt(Val(rec0(I).cat0))).tag0) = 1 Then
                    ' The fields are joined without separators and uppercased, which makes the
                    ' match case-insensitive. A search can also match across a field boundary: a
                    ' name ending "AB" followed by a description starting "C" matches "BC".
                    Rub = UCase(rec0(I).nam0 & rec0(I).nam0 & rec0(I).dis0 & rec0(I).inv0 & rec0(I).chk0 & rec0(I).order0 & rec0(I).remit0 & rec0(I).deposit0 & rec0(I).bankname0 & rec0(I).branchdep0 & rec0(I).accountdep0)
                    ' The shared finddata variable itself is overwritten with its uppercase form,
                    ' so it stays uppercase after the search.
                    finddata = UCase(finddata)
                    If Val(rec0(I).BANK0) = banknum Then
                        ' InStr returns the 1-based position of the match, or 0 when finddata does
                        ' not occur in the joined text.
                        If InStr(Rub, finddata) > 0 Then
                            loadMonthYearRec(I, StartDateNum, EndDateNum)
                        End If
                    End If
                End If
            End If
        Next
        resetlistall()
        listPanel.Enabled = True
    End Sub

    ''' <summary>
    ''' Shows one deposit's income records in the deposit panel instead of the ordinary list, then
    ''' totals them by payment type.
    ''' </summary>
    Sub depositlist()
        ' The "#00" format pads the bank number to two digits. For example, bank 3 gives "03", so
        ' the file name is taxyear followed by "DL03.led".
        Rub = Format(banknum, "#00")
        LOADFile(taxyear & "DL" & Trim(Rub) & ".led", deposENDI, 7, depln)
        ' deposENDI is the last entry in the deposit table. That entry supplies both the heading's
        ' deposit number and the number records are matched against.
        deposrec = deposENDI
        toptext = "Deposit list " & deposit0(deposENDI).deposnum0 & " for [" & Trim(Str(banknum)) & "] " & Trim(bank0(banknum).bankname0) & " in "
        ' The deposit panels replace listPanel and totalPanel, and the print-reset button is
        ' enabled for this view.
        depostotPanel.Visible = True
        listPanel.Visible = False
        deposPanel.Visible = True
        bkLabel.Visible = True
        banktotLabel.Visible = True
        totalPanel.Visible = False
        tempENDI = recENDI
        PrtResetbut.Enabled = True

        ReDim temp0(recENDI + 100)
        tempENDI = 0
        listtot = 0
        listper = 0
        listtax = 0
        listTotLessPerTax = 0
        sublistTotLessPerTax = 0
        sublisttot = 0
        sublistper = 0
        sublisttax = 0

        For I = 1 To recENDI
            If Val(rec0(I).cat0) > 100 And Val(rec0(I).cat0) < 151 Then
                ' The record's deposit field must equal the deposit number exactly as text. Only
                ' income categories are considered, so expenses never join a deposit.
                If rec0(I).deposit0 = deposit0(deposENDI).deposnum0 Then
                    If Val(rec0(I).BANK0) = banknum Then
                        loadMonthYearRec(I, StartDateNum, EndDateNum)
                    End If
                End If
            End If
        Next
        resetlistall()
        ' deposittot reads temp0 up to tempENDI, so it must run after the list has been built. Its
        ' grand total is then written back into the deposit entry as a string.
        deposittot()
        deposit0(deposENDI).totaldep0 = CStr(Depostotal)
    End Sub

    ''' <summary>
    ''' Classifies each gathered row by its cheque field. Text equal to CASH, ignoring case and
    ''' surrounding spaces, is cash. A field whose leading number is positive is a cheque. Anything
    ''' else is other.
    ''' </summary>
    Sub deposittot()
        deposcashtot = 0
        deposchqtot = 0
        deposOthertot = 0
        Depostotal = 0

        For I = 1 To tempENDI
            If UCase(Trim(temp0(I).chk0)) = "CASH" Then
                ' Each amount goes from Val's Double into Decimal before it is added, so the
                ' running sums use Decimal arithmetic.
                deposcashtot = deposcashtot + CDec(Val(temp0(I).RecTot0))
            Else
                ' Val reads only leading digits. For example, "1045" and "12A" count as cheques
                ' (1045 and 12), while "", "0" or "EFT" give 0 and fall into other.
                If Val(temp0(I).chk0) > 0 Then
                    deposchqtot = deposchqtot + CDec(Val(temp0(I).RecTot0))
                Else
                    deposOthertot = deposOthertot + CDec(Val(temp0(I).RecTot0))
                End If
            End If
        Next
        ' Each row lands in exactly one of the three buckets, so their sum equals the total of
        ' every listed row.
        Depostotal = Depostotal + deposcashtot
        Depostotal = Depostotal + deposchqtot
        Depostotal = Depostotal + deposOthertot
        cashtotLabel.Text = Format(deposcashtot, "currency")
        ChequetotLabel.Text = Format(deposchqtot, "currency")
        othertotlabel.Text = Format(deposOthertot, "currency")

        depostotlabel.Text = Format(Depostotal, "currency")
        ' Focus returns to the Listall control once the totals are shown.
        Listall.Focus()
    End Sub

End Class
End Namespace
