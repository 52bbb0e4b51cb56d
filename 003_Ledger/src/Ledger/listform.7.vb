' Printing routines for the ledger list form. They draw a deposit slip, a table of deposit totals
' and a one-transaction sheet onto the print page passed in as e. The two list routines can carry
' on across pages. The form-level index J holds the next record to print. A row that pushes X past
' 1050 adds one to pageNum and ends the page with a continuation note, and pageNum goes back to 0
' once the last record is drawn. The running totals are form-level, so they carry from page to
' page and are cleared only where a routine resets them.
Imports System.Data.OleDb
Imports System.Math

Namespace Ledger
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one page of the deposit listing from temp0(1..tempENDI). Call it again for each page
    ''' while pageNum stays above 0.
    ''' </summary>
    Public Sub PrintDepositList(e)

        ' J = 0 marks the first page, so printing starts at record 1 and the row counter restarts.
        If J = 0 Then
            J = 1
            CNT = 0

        End If

        ' From here on, any runtime error jumps to L2, which reports the error together with the
        ' current record index.
        On Error GoTo L2

        Rub = "Deposit No." & deposit0(deposrec).deposnum0 & " - " & banknum.ToString & ": " & Trim(bank0(banknum).bankname0) & " - Act.=" & Trim(bank0(banknum).bankactnum0)

        ' A nonzero copys turns the page into the bank copy. That copy filters rows and merges
        ' repeated cheque or cash lines further down.
        If copys > 0 Then
            Rub = "Bank Copy-" & Rub
        End If

        viewform.PrintTopBox(e, Rub, 0)
        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        Dim Y As Integer = 5
        Dim X As Integer = 70

        Dim rubb As String = "Cheque No."
        PrintText(e, rubb, 35, X, True)

        rubb = "Cheque Details"
        PrintText(e, rubb, 280, X, True)

        rubb = "Date"
        PrintText(e, rubb, 585, X, False)

        rubb = "Invoice"
        PrintText(e, rubb, 660, X, False)

        rubb = "Amount"
        PrintText(e, rubb, 750, X, False)

        X = X + 20
        PDrawWidth = 1.5
        PrintLine(e, 0, X, 765, X)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        X = X + 5
        PDrawWidth = 0.25

        ' This sentinel row sits just past the data, so the J + 1 comparisons below never match it
        ' and the last run of merged rows is always printed.
        temp0(tempENDI + 1).RecTot0 = "0"
        temp0(tempENDI + 1).chk0 = "@@"
        temp0(tempENDI + 1).accountdep0 = "=="

        While J <= tempENDI
            ' On the plain copy, every record prints on its own line, with no filtering or
            ' merging.
            If copys = 0 Then
                temprec0 = temp0(J)
            Else
                ' A checked box removes its kind of row: CASH rows, numeric cheque numbers, or
                ' everything else. The empty branches let the row through.
                If Trim(UCase(temp0(J).chk0)) = "CASH" And CashCK.Checked = False Then
                ElseIf Trim(UCase(temp0(J).chk0)) = "CASH" And CashCK.Checked = True Then
                    GoTo NextJ
                ElseIf Val(temp0(J).chk0) > 0 And ChequeCK.Checked = False Then
                ElseIf Val(temp0(J).chk0) > 0 And ChequeCK.Checked = True Then
                    GoTo NextJ
                ElseIf OtherCK.Checked = False Then
                Else
                    GoTo NextJ
                End If
                ' Consecutive rows with the same cheque number and account collapse into one line.
                ' For example, amounts of 10 then 15 on cheque 123 skip the first row with subtot
                ' = 10 and print the second as 25.
                If Val(temp0(J).chk0) > 0 Then

                    If Trim(UCase(temp0(J).chk0)) = Trim(UCase(temp0(J + 1).chk0)) And Trim(UCase(temp0(J).accountdep0)) = Trim(UCase(temp0(J + 1).accountdep0)) Then
                        subtot = subtot + CDec(Val(temp0(J).RecTot0))
                        GoTo NextJ
                    Else
                        temprec0 = temp0(J)
                        ' The amount is written back with a period as the decimal separator,
                        ' because Val, used on it below, only reads that separator.
                        temprec0.RecTot0 = (Val(temprec0.RecTot0) + subtot).ToString(System.Globalization.CultureInfo.InvariantCulture)
                        subtot = 0
                    End If

                ElseIf Trim(UCase(temp0(J).chk0)) = "CASH" Then

                    ' Consecutive CASH rows merge no matter which account they belong to.
                    If Trim(UCase(temp0(J).chk0)) = Trim(UCase(temp0(J + 1).chk0)) Then
                        subtot = subtot + CDec(Val(temp0(J).RecTot0))
                        GoTo NextJ
                    Else
                        temprec0 = temp0(J)
                        temprec0.RecTot0 = (Val(temprec0.RecTot0) + subtot).ToString(System.Globalization.CultureInfo.InvariantCulture)
                        subtot = 0
                    End If
                Else
                    temprec0 = temp0(J)
                End If
            End If


            ' Gtot counts every printed row. Numeric cheque numbers go to tot, CASH to temptot and
            ' anything else to postot.
            Gtot = Gtot + CDec(Val(temprec0.RecTot0))
            If Val(temprec0.chk0) > 0 Then
                tot = tot + CDec(Val(temprec0.RecTot0))
            ElseIf Trim(UCase(temprec0.chk0)) = "CASH" Then
                temptot = temptot + CDec(Val(temprec0.RecTot0))
            Else
                postot = postot + CDec(Val(temprec0.RecTot0))
            End If
            CNT = CNT + 1

            rubb = Str(CNT)
            PrintText(e, rubb, 30, X, False)
            PrintText(e, temprec0.chk0, 105, X, False)

            rubb = UCase(temprec0.accountdep0)
            PrintText(e, rubb, 115, X, True)

            ' The year is shortened to characters 3 and 4 of year0.
            rubb = temprec0.day0 & "-" & temprec0.mon0 & "-" & Mid(temprec0.year0, 3, 2)
            PrintText(e, rubb, 590, X, False)

            rubb = Trim(temprec0.inv0)
            PrintText(e, rubb, 670, X, False)

            rubb = Format(temprec0.RecTot0, "currency")
            PrintText(e, rubb, 760, X, False)
            X = X + 12


            rubb = UCase(Trim(temprec0.bankname0) & "   /   " & temprec0.branchdep0)
            PrintText(e, rubb, 115, X, True)
            X = X + 15
            PrintLine(e, 0, X, 765, X)

            ' The current row has already printed, so J moves past it before the page is closed.
            If X > 1050 Then
                pageNum = pageNum + 1
                J = J + 1
                GoTo l3
            End If
            X = X + 3
' Filtered rows and rows folded into a merge land here without printing or adding to any total.
NextJ:
            J = J + 1
        End While
        ' Reached only when all records are printed, so the totals block below runs.
        pageNum = 0
l3:
        PDrawWidth = 1

        ' Column rules run from just under the heading (y = 90) down to the last row drawn on this
        ' page.
        PrintLine(e, 1, 90, 1, X)
        PDrawWidth = 0.25
        PrintLine(e, 35, 90, 35, X)
        PrintLine(e, 110, 90, 110, X)
        PrintLine(e, 535, 90, 535, X)
        PrintLine(e, 590, 90, 590, X)
        PrintLine(e, 670, 90, 670, X)
        PDrawWidth = 1
        PrintLine(e, 765, 90, 765, X)
        If pageNum > 0 Then
            X = X + 10
            rubb = "*** MORE ON NEXT PAGE ***"
            PrintText(e, rubb, 5, X, True)
            Exit Sub
        End If


        PrintLine(e, 0, X, 765, X)
        PFontBold = True
        ' Each subtotal line appears only when its deposit-level total is nonzero. Without
        ' cheques, X drops 4 so that the cash line lands at +8 (−4 + 12) like the cheque line
        ' would.
        If deposchqtot <> 0 Then
            X = X + 8
            rubb = "TOTAL CHEQUES ="
            PrintText(e, rubb, 640, X, False)
            rubb = Format(tot, "currency")
            PrintText(e, rubb, 760, X, False)
        Else
            X = X - 4
        End If

        If deposcashtot <> 0 Then
            X = X + 12
            rubb = "TOTAL CASH ="
            PrintText(e, rubb, 640, X, False)
            rubb = Format(temptot, "currency")
            PrintText(e, rubb, 760, X, False)
        End If


        If deposOthertot <> 0 Then
            X = X + 12
            rubb = "TOTAL OTHER ="
            PrintText(e, rubb, 640, X, False)
            rubb = Format(postot, "currency")
            PrintText(e, rubb, 760, X, False)
        End If


        X = X + 15
        rubb = "TOTAL ="
        PrintText(e, rubb, 640, X, False)
        rubb = Format(Gtot, "currency")
        PrintText(e, rubb, 760, X, False)

        ' The running sums are cleared so the next copy or deposit starts from zero.
        temptot = 0
        negtot = 0
        postot = 0
        tot = 0
        subtot = 0
        Gtot = 0
        ' After copys reaches 6, the copy counter and J are reset and pageNum is set to 1.
        If copys = 6 Then
            copys = 0
            pageNum = 1
            J = 0
        End If
        Exit Sub
L2:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)


    End Sub


    ''' <summary>
    ''' Draws one page of the table listing deposits 1 to deposENDI, with their dates and amounts
    ''' and a grand total at the end.
    ''' </summary>
    Public Sub PrintOldDepositTotals(e)


        ' Gtot is cleared only at the first page. On later pages it keeps the sum carried over
        ' from earlier pages.
        If J = 0 Then
            J = 1
            Gtot = 0

        End If
        On Error GoTo L1
        Rub = "Deposit Lists Totals for " & taxyear & " Taxyear - " & banknum.ToString & ": " & Trim(bank0(banknum).bankname0)


        viewform.PrintTopBox(e, Rub, 0)
        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        Dim Y As Integer = 5
        Dim X As Integer = 70


        Dim rubb As String = "Deposit No."
        PrintText(e, rubb, 85, X, True)

        rubb = "Date Deposited"
        PrintText(e, rubb, 320, X, False)

        rubb = "Deposit Amount"
        PrintText(e, rubb, 530, X, False)

        X = X + 20
        PDrawWidth = 1.5
        PrintLine(e, 0, X, 765, X)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 9
        PFontBold = False
        PFontItalic = False
        X = X + 5
        PDrawWidth = 0.25

        While J <= deposENDI

            rubb = Str(J)
            PrintText(e, rubb, 34, X, False)

            PrintText(e, deposit0(J).deposnum0, 170, X, False)

            ' An all-zero date field prints as "Current" instead of a date.
            If deposit0(J).deposdate0 = "0000-00-00" Then
                rubb = "Current"
                PrintText(e, rubb, 340, X, False)
            Else
                PrintText(e, deposit0(J).deposdate0, 340, X, False)
            End If

            rubb = Format(deposit0(J).totaldep0, "currency")
            PrintText(e, rubb, 540, X, False)
            ' Val gives 0 for text it cannot read, so a bad amount adds nothing to the total.
            Gtot = Gtot + CDec(Val(deposit0(J).totaldep0))


            X = X + 15
            ' Same page break as the deposit list: the printed row is passed over and the page
            ' closes with a continuation note.
            If X > 1050 Then
                pageNum = pageNum + 1
                J = J + 1
                GoTo l3
            End If
            J = J + 1
        End While
        pageNum = 0
l3:
        ' The closing rule and column lines are drawn on every page, whether or not it is the
        ' last.
        X = X + 5

        PDrawWidth = 1
        PrintLine(e, 0, X, 765, X)
        PrintLine(e, 1, 90, 1, X)
        PDrawWidth = 0.5
        PrintLine(e, 50, 90, 50, X)
        PrintLine(e, 180, 90, 180, X)
        PrintLine(e, 350, 90, 350, X)
        PDrawWidth = 1
        PrintLine(e, 550, 90, 550, X)
        If pageNum > 0 Then
            X = X + 10
            rubb = "*** MORE ON NEXT PAGE ***"
            PrintText(e, rubb, 5, X, True)
            Exit Sub
        End If

        X = X + 15
        PFontBold = True
        rubb = "TOTAL ="
        PrintText(e, rubb, 380, X, False)
        rubb = Format(Gtot, "currency")
        PrintText(e, rubb, 540, X, False)
        Exit Sub


' On error, pageNum is cleared just as a normal finish clears it.
L1:     MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub


    ''' <summary>
    ''' Prints every field of the single transaction in temprec0 on one page. The extra deposit and
    ''' reconciliation fields appear only when P is 0.
    ''' </summary>
    Public Sub printone(e)
        On Error GoTo L0
        viewform.PrintTopBox(e, " Transaction ", 0)
        PFontSize = 12
        PFontBold = False
        PFontItalic = False
        Dim Y As Integer = 5
        Dim X As Integer = 80

        Dim rubb As String = "Transaction Date 'D-M-Y'"
        PrintText(e, rubb, 10, X, True)

        rubb = temprec0.day0 & "-" & temprec0.mon0 & "-" & temprec0.year0
        PrintText(e, rubb, 220, X, True)
        X = X + 20


        rubb = "First Created 'M-Y'"
        PrintText(e, rubb, 10, X, True)
        ' crdate0 is read as year then month: characters 5–6 print before characters 1–4.
        rubb = Mid(Trim(temprec0.crdate0), 5, 2) & "-" & Mid(Trim(temprec0.crdate0), 1, 4)
        PrintText(e, rubb, 220, X, True)
        X = X + 20

        rubb = "Category"
        PrintText(e, rubb, 10, X, True)
        ' The category and bank names come from the cat0 and bank0 tables, indexed by the numeric
        ' value of the record's code.
        rubb = temprec0.cat0 & " - " & cat0(Val(temprec0.cat0)).catnam0
        PrintText(e, rubb, 220, X, True)
        X = X + 20

        rubb = "Name "
        PrintText(e, rubb, 10, X, True)
        rubb = Trim(temprec0.nam0)
        PrintText(e, rubb, 220, X, True)
        X = X + 20

        rubb = "Account No."
        PrintText(e, rubb, 10, X, True)
        rubb = Val(temprec0.AcctSuppNum0).ToString
        PrintText(e, rubb, 220, X, True)
        X = X + 20

        rubb = "Description"
        PrintText(e, rubb, 10, X, True)
        PrintText(e, temprec0.dis0, 220, X, True)
        X = X + 20

        rubb = "Bank No."
        PrintText(e, rubb, 10, X, True)
        rubb = temprec0.BANK0 & " - " & bank0(Val(temprec0.BANK0)).bankname0
        PrintText(e, rubb, 220, X, True)
        X = X + 20

        rubb = "Invoice No."
        PrintText(e, rubb, 10, X, True)
        PrintText(e, temprec0.inv0, 220, X, True)
        X = X + 20

        rubb = "Order No."
        PrintText(e, rubb, 10, X, True)
        PrintText(e, temprec0.order0, 220, X, True)
        X = X + 20

        rubb = "Cheque"
        PrintText(e, rubb, 10, X, True)
        PrintText(e, temprec0.chk0, 220, X, True)
        X = X + 20

        rubb = "Amount"
        PrintText(e, rubb, 10, X, True)
        ' Amounts go through Val first, so blank or non-numeric fields print as a zero currency
        ' amount.
        rubb = Format(Val(temprec0.RecTot0), "c")
        PrintText(e, rubb, 310, X, False)
        X = X + 20

        rubb = "Tax"
        PrintText(e, rubb, 10, X, True)
        rubb = Format(Val(temprec0.tax0), "c")
        PrintText(e, rubb, 310, X, False)
        X = X + 20

        rubb = "Personal"
        PrintText(e, rubb, 10, X, True)
        rubb = Format(Val(temprec0.RecPer0), "c")
        PrintText(e, rubb, 310, X, False)



        If P = 0 Then
            X = X + 20

            ' When catnum is above 100, the deposit number is printed; otherwise the remittance
            ' number is printed.
            If catnum > 100 Then
                rubb = "Deposit No. 'mmddhhBB' "
                PrintText(e, rubb, 10, X, True)
                PrintText(e, temprec0.deposit0, 220, X, True)
            Else
                rubb = "Remittance No. 'mmddhh'"
                PrintText(e, rubb, 10, X, True)
                PrintText(e, temprec0.remit0, 220, X, True)
            End If
            X = X + 20

            rubb = "Reconciled "
            PrintText(e, rubb, 10, X, True)
            ' Only the exact value "1" prints as reconciled. Anything else, including blank,
            ' prints "No".
            If temprec0.bkrec0 = "1" Then
                rubb = "Yes"
                PrintText(e, rubb, 220, X, True)
            Else
                rubb = "No"
                PrintText(e, rubb, 220, X, True)
            End If
            X = X + 20

            rubb = "Statement Date "
            PrintText(e, rubb, 10, X, True)
            PrintText(e, temprec0.reconDate0, 220, X, True)
            X = X + 20

            rubb = "Bank Name "
            PrintText(e, rubb, 10, X, True)
            PrintText(e, temprec0.bankname0, 220, X, True)

            X = X + 20

            rubb = "Bank Branch"
            PrintText(e, rubb, 10, X, True)
            PrintText(e, temprec0.branchdep0, 220, X, True)

            X = X + 20

            rubb = "Bank Account Name "
            PrintText(e, rubb, 10, X, True)
            PrintText(e, temprec0.accountdep0, 220, X, True)
        End If

        X = X + 30
        PDrawWidth = 1.5
        PrintLine(e, 0, X, 765, X)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False

        ' The sheet always fits on one page, so pageNum is left at 0.
        pageNum = 0
        Exit Sub

' The message shows J even though this routine never uses it.
L0:     MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub


End Class
End Namespace
