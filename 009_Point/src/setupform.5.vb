' Prints one page of a till's day-takings report onto the print event object e, in page
' coordinates. It draws a page header, then a ruled table of transaction rows from DayTakeAy0,
' then a totals block per payment type, then reconciliation figures built from rows 0 and 1 of the
' same array. J and pageNum live outside this method and persist between calls. The method
' advances J through the rows and raises pageNum when it stops early for lack of room, so a later
' call resumes where this one stopped. It sets pageNum back to 0 once the report finishes or an
' error occurs. The PFont fields must be set before each PrintText call that should use them.
Namespace Point
Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    Public Sub daytakePrintA4(ByVal e As Object)
        ' Rows 0 and 1 are read below as totals rows, so a fresh report starts its detail rows at
        ' index 2. Any nonzero J is kept, which lets a continuation page pick up at the next
        ' unprinted row.
        If J = 0 Then J = 2
        On Error GoTo PROC_ERR
        Dim dayAndCompany As String
        Dim X, LeftpadN As Integer

        ' Mid takes up to 10 characters starting at position 9, so a 20-character name yields
        ' characters 9 to 18. A shorter string yields fewer characters, or none.
        dayAndCompany = Mid(dayFileNameDate, 9, 10) & " Co." & Trim(Utilfile0.CompanyNum0)
        listForm.PrintTopBox(e, "Till " & computer & " Days Takings " & dayAndCompany, 0) ' print top of the page header

        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        ' X is assigned here but not read again in this method.
        X = 5
        LeftpadN = 70
        ' TopLine is the y where the table's vertical rules begin, and it sits just above the
        ' header underline at 88.
        Dim TopLine = 88

        ' The detail table prints only when CNT is 6 and rows remain. A continuation call made
        ' after every row is printed has J above DayTaketop, so it skips straight to the totals.
        If CNT = 6 And J < DayTaketop + 1 Then                  'payments track
            PFontName = "Times new roman"
            Printing.PrintText(e, "Invoice ", 50, LeftpadN, False)
            Printing.PrintText(e, "Till", 65, LeftpadN, True)
            Printing.PrintText(e, "Day", 92, LeftpadN, True)
            Printing.PrintText(e, "Name", 230, LeftpadN, True)
            Printing.PrintText(e, "Cash ", 435, LeftpadN, False)
            Printing.PrintText(e, "Cash Out", 445, LeftpadN, True)
            Printing.PrintText(e, "Received", 530, LeftpadN, True)
            Printing.PrintText(e, "On Account", 598, LeftpadN, True)
            Printing.PrintText(e, "Payment Type", 675, LeftpadN, True)
            LeftpadN = LeftpadN + 18
            Printing.PDrawWidth = 1.5
            Printing.PrintLine(e, 0, LeftpadN, 765, LeftpadN)
            Printing.PDrawWidth = 1
            PFontName = "Arial"
            PFontSize = 8
            PFontBold = False
            PFontItalic = False
            ' The first detail row sits at y 93, which is 70 + 18 + 5.
            LeftpadN = LeftpadN + 5

            PFontSize = 8
            Do Until J > DayTaketop
                ' Rows whose Stat0 is "I" are flagged with a leading asterisk on the invoice
                ' number. The "* Already Sent To Ledger" label in the reconciliation block carries
                ' the same mark.
                If DayTakeAy0(J).Stat0 = "I" Then
                    A = "*"
                Else
                    A = " "
                End If
                Printing.PrintText(e, A & DayTakeAy0(J).invoiceNo0, 70, LeftpadN, False)
                Printing.PrintText(e, DayTakeAy0(J).Tillnum0, 74, LeftpadN, True)
                Printing.PrintText(e, DayTakeAy0(J).day0, 95, LeftpadN, True)
                Printing.PrintText(e, DayTakeAy0(J).Name0, 120, LeftpadN, True)
                ' Val turns an empty or non-numeric field into 0, so zero cash or cash-out amounts
                ' leave their cell blank instead of printing a currency zero.
                If Val(DayTakeAy0(J).cash0) <> 0 Then Printing.PrintText(e, Format(Val(DayTakeAy0(J).cash0), "c"), 435, LeftpadN, False)
                If Val(DayTakeAy0(J).cashout0) <> 0 Then Printing.PrintText(e, Format(Val(DayTakeAy0(J).cashout0), "c"), 512, LeftpadN, False)
                ' The Received cell is always printed and equals total minus on-account, so a
                ' total of 50 with 20 on account prints 30.
                Printing.PrintText(e, Format((Val(DayTakeAy0(J).total0) - Val(DayTakeAy0(J).onAccount0)), "c"), 592, LeftpadN, False)
                If Val(DayTakeAy0(J).onAccount0) <> 0 Then Printing.PrintText(e, Format(Val(DayTakeAy0(J).onAccount0), "c"), 672, LeftpadN, False)   'on account total
                Printing.PrintText(e, DayTakeAy0(J).chequeNo0, 679, LeftpadN, True)

                ' Rows are spaced 12 units apart from y 93, so after k rows LeftpadN is 93 + 12k.
                ' The 80th row takes it to 1053, past 1050, so a page holds at most 80 rows.
                LeftpadN = LeftpadN + 12
                J = J + 1
                ' J has already been advanced past the row just printed, so the next call resumes
                ' at the first unprinted row.
                If LeftpadN > 1050 Then
                    pageNum = pageNum + 1
                    Exit Do
                End If
            Loop

            LeftpadN = LeftpadN + 5
            Printing.PDrawWidth = 1
            ' The vertical rules run from TopLine to the table's final height. They are drawn only
            ' after the loop, because the bottom is not known until then.
            Printing.PrintLine(e, 0, TopLine, 0, LeftpadN) ' X, y, x2,y2
            Printing.PDrawWidth = 0.25

            Printing.PrintLine(e, 72, TopLine, 72, LeftpadN) ' X, y, x2,y2
            Printing.PrintLine(e, 92, TopLine, 92, LeftpadN) ' X, y, x2,y2
            Printing.PrintLine(e, 115, TopLine, 115, LeftpadN) ' X, y, x2,y2

            Printing.PrintLine(e, 352, TopLine, 352, LeftpadN) ' X, y, x2,y2
            Printing.PrintLine(e, 437, TopLine, 437, LeftpadN) ' X, y, x2,y2
            Printing.PrintLine(e, 515, TopLine, 515, LeftpadN) ' X, y, x2,y2
            Printing.PrintLine(e, 595, TopLine, 595, LeftpadN) ' X, y, x2,y2
            Printing.PrintLine(e, 675, TopLine, 675, LeftpadN) ' X, y, x2,y2
            Printing.PDrawWidth = 1
            Printing.PrintLine(e, 765, TopLine, 765, LeftpadN) ' X, y, x2,y2

            Printing.PDrawWidth = 1
            Printing.PrintLine(e, 0, LeftpadN, 765, LeftpadN) ' X, y, x2,y2
            Printing.PDrawWidth = 0.25

            ' When the page filled, pageNum has already been raised at the break. The totals are
            ' left for a later call.
            If LeftpadN > 1050 Then
                LeftpadN = LeftpadN + 10
                Printing.PrintText(e, "*** MORE ON NEXT PAGE ***", 5, LeftpadN, True)
                Exit Sub
            End If
        End If
        LeftpadN = LeftpadN + 10
        ' The totals block needs the rest of the page. If the table ends past 790, the totals are
        ' deferred, pageNum is raised, and J stays past DayTaketop so the next call prints only
        ' the totals.
        If LeftpadN > 800 Then
            LeftpadN = LeftpadN + 10
            Printing.PrintText(e, "*** MORE ON NEXT PAGE ***", 5, LeftpadN, True)
            pageNum = pageNum + 1
            Exit Sub
        End If

        PFontBold = True
        PFontSize = 10
        PFontItalic = True
        PFontName = "Times new roman"
        Printing.PrintText(e, "TOTALS", 20, LeftpadN, True)

        Printing.PrintText(e, "log Amount", 250, LeftpadN, False)
        Printing.PrintText(e, "Total", 350, LeftpadN, False)
        Printing.PrintText(e, "Tax", 425, LeftpadN, False)
        Printing.PrintText(e, "Cash Out", 445, LeftpadN, True)
        Printing.PrintText(e, "Received", 530, LeftpadN, True)
        Printing.PrintText(e, "On Account", 598, LeftpadN, True)
        Printing.PrintText(e, "Day Gross", 695, LeftpadN, True)
        LeftpadN = LeftpadN + 18
        ' TopLine is moved to the totals header underline, so the rules drawn later frame only the
        ' totals block.
        TopLine = LeftpadN

        Printing.PDrawWidth = 1.5
        Printing.PrintLine(e, 0, LeftpadN, 765, LeftpadN)
        Printing.PDrawWidth = 1

        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False

        'Card 1
        If Val(DayTakeAy0(1).card10) <> 0 Or Val(DayTakeAy0(0).card10) <> 0 Then
            LeftpadN = LeftpadN + 12
            Printing.PrintText(e, AllSetup0.card1name0, 20, LeftpadN, True)
            Printing.PrintText(e, Format(Val(DayTakeAy0(1).card10), "c"), 250, LeftpadN, False)
            Printing.PrintText(e, Format(Val(DayTakeAy0(0).card10), "c"), 350, LeftpadN, False)
            Printing.PrintText(e, Format(taxontype(1), "c"), 435, LeftpadN, False)
        End If

        'card 2
        If Val(DayTakeAy0(1).card20) <> 0 Or Val(DayTakeAy0(0).card20) <> 0 Then
            LeftpadN = LeftpadN + 12
            Printing.PrintText(e, AllSetup0.card2name0, 20, LeftpadN, True)
            Printing.PrintText(e, Format(Val(DayTakeAy0(1).card20), "c"), 250, LeftpadN, False)
            Printing.PrintText(e, Format(Val(DayTakeAy0(0).card20), "c"), 350, LeftpadN, False)
            Printing.PrintText(e, Format(taxontype(2), "c"), 435, LeftpadN, False)
        End If
        ' card 3
        If Val(DayTakeAy0(1).card30) <> 0 Or Val(DayTakeAy0(0).card30) <> 0 Then
            LeftpadN = LeftpadN + 12
            Printing.PrintText(e, AllSetup0.card3name0, 20, LeftpadN, True)
            Printing.PrintText(e, Format(Val(DayTakeAy0(1).card30), "c"), 250, LeftpadN, False)
            Printing.PrintText(e, Format(Val(DayTakeAy0(0).card30), "c"), 350, LeftpadN, False)
            Printing.PrintText(e, Format(taxontype(3), "c"), 435, LeftpadN, False)
        End If

        'card4
        If Val(DayTakeAy0(1).card40) <> 0 Or Val(DayTakeAy0(0).card40) <> 0 Then
            LeftpadN = LeftpadN + 12
            Printing.PrintText(e, AllSetup0.card4name0, 20, LeftpadN, True)
            Printing.PrintText(e, Format(Val(DayTakeAy0(1).card40), "c"), 250, LeftpadN, False)
            Printing.PrintText(e, Format(Val(DayTakeAy0(0).card40), "c"), 350, LeftpadN, False)
            Printing.PrintText(e, Format(taxontype(4), "c"), 435, LeftpadN, False)
        End If

        'Card 5
        If Val(DayTakeAy0(1).card50) <> 0 Or Val(DayTakeAy0(0).card50) <> 0 Then
            LeftpadN = LeftpadN + 12
            Printing.PrintText(e, AllSetup0.card5name0, 20, LeftpadN, True)
            Printing.PrintText(e, Format(Val(DayTakeAy0(1).card50), "c"), 250, LeftpadN, False)
            Printing.PrintText(e, Format(Val(DayTakeAy0(0).card50), "c"), 350, LeftpadN, False)
            Printing.PrintText(e, Format(taxontype(5), "c"), 435, LeftpadN, False)
        End If

        'Cheque
        If Val(DayTakeAy0(1).Cheque0) <> 0 Or Val(DayTakeAy0(0).Cheque0) <> 0 Then
            LeftpadN = LeftpadN + 12
            Printing.PrintText(e, "Cheque", 20, LeftpadN, True)
            Printing.PrintText(e, Format(Val(DayTakeAy0(1).Cheque0), "c"), 250, LeftpadN, False)
            Printing.PrintText(e, Format(Val(DayTakeAy0(0).Cheque0), "c"), 350, LeftpadN, False)
            Printing.PrintText(e, Format(taxontype(6), "c"), 435, LeftpadN, False)
        End If

        'Eftpos
        LeftpadN = LeftpadN + 12
        Printing.PrintText(e, "Eftpos", 20, LeftpadN, True)
        Printing.PrintText(e, Format(Val(DayTakeAy0(1).eftpos0), "c"), 250, LeftpadN, False)
        Printing.PrintText(e, Format(Val(DayTakeAy0(0).eftpos0), "c"), 350, LeftpadN, False)
        Printing.PrintText(e, Format(taxontype(7), "c"), 435, LeftpadN, False)

        'cash
        LeftpadN = LeftpadN + 12
        Printing.PrintText(e, "Cash", 20, LeftpadN, True)

        ' The label and the netting of both columns depend on the cash out in row 1 or row 0.
        If Val(DayTakeAy0(1).cashout0) <> 0 Or Val(DayTakeAy0(0).cashout0) <> 0 Then
            Printing.PrintText(e, "- Less Cash Out", 50, LeftpadN, True)
            ' The cash figure is netted of cash out, so cash of 200 with 50 cashed out prints 150.
            Printing.PrintText(e, Format(Val(DayTakeAy0(1).cash0) - Val(DayTakeAy0(1).cashout0), "c"), 250, LeftpadN, False)
            Printing.PrintText(e, Format(Val(DayTakeAy0(0).cash0) - Val(DayTakeAy0(0).cashout0), "c"), 350, LeftpadN, False)
        Else
            Printing.PrintText(e, Format(Val(DayTakeAy0(1).cash0), "c"), 250, LeftpadN, False)
            Printing.PrintText(e, Format(Val(DayTakeAy0(0).cash0), "c"), 350, LeftpadN, False)
        End If
        Printing.PrintText(e, Format(taxontype(8), "c"), 435, LeftpadN, False)
        LeftpadN = LeftpadN + 15

        ' Total Rectangle Lines
        Printing.PrintLine(e, 352, LeftpadN, 765, LeftpadN) ' X, y, x2,y2
        LeftpadN = LeftpadN + 5
        ' This line under the rule holds the row-0 totals across the Tax, Cash Out, Received, On
        ' Account and Day Gross columns. Cash out is shown negated.
        Printing.PrintText(e, Format(Val(DayTakeAy0(0).tottax0), "c"), 435, LeftpadN, False)
        If Val(DayTakeAy0(0).cashout0) <> 0 Then Printing.PrintText(e, Format(-Val(DayTakeAy0(0).cashout0), "c"), 512, LeftpadN, False)
        Printing.PrintText(e, Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).onAccount0), "c"), 592, LeftpadN, False)
        If Val(DayTakeAy0(0).onAccount0) <> 0 Then Printing.PrintText(e, Format(Val(DayTakeAy0(0).onAccount0), "c"), 672, LeftpadN, False)   'on account total
        ' Day Gross is total minus cash out, so a total of 500 with 40 cash out gives 460.
        Printing.PrintText(e, Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0), "c"), 760, LeftpadN, False)
        LeftpadN = LeftpadN + 12
        If Val(DayTakeAy0(0).cashout0) <> 0 Then
            Printing.PrintText(e, "Less cash out", 513, LeftpadN, False)
            ' The net line subtracts both cash out and on-account, so 500 - 40 - 60 gives 400.
            Printing.PrintText(e, Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).onAccount0), "c"), 592, LeftpadN, False)
            LeftpadN = LeftpadN + 15
        End If
        Printing.PDrawWidth = 1
        ' The same x positions as the detail table are used, which keeps the totals columns
        ' aligned with the rows above. The rule at x 92 and the ones to its left are left out.
        Printing.PrintLine(e, 0, TopLine, 0, LeftpadN) ' X, y, x2,y2
        Printing.PDrawWidth = 0.25

        Printing.PrintLine(e, 352, TopLine, 352, LeftpadN) ' X, y, x2,y2
        Printing.PrintLine(e, 437, TopLine, 437, LeftpadN) ' X, y, x2,y2
        Printing.PrintLine(e, 515, TopLine, 515, LeftpadN) ' X, y, x2,y2
        Printing.PrintLine(e, 595, TopLine, 595, LeftpadN) ' X, y, x2,y2
        Printing.PrintLine(e, 675, TopLine, 675, LeftpadN) ' X, y, x2,y2
        Printing.PDrawWidth = 1
        Printing.PrintLine(e, 765, TopLine, 765, LeftpadN) ' X, y, x2,y2
        Printing.PDrawWidth = 1

        Printing.PDrawWidth = 1
        Printing.PrintLine(e, 0, LeftpadN, 765, LeftpadN) ' X, y, x2,y2
        Printing.PDrawWidth = 0.25
        'MONEY RECONCILIATION
        LeftpadN = LeftpadN + 5
        Printing.PFontBold = True
        Printing.PrintText(e, "Log Amount To Ledger =", 20, LeftpadN, True)
        ' The ledger amount is row 1's total less its cash out and on-account.
        Printing.PrintText(e, Format((Val(DayTakeAy0(1).total0) - Val(DayTakeAy0(1).cashout0) - Val(DayTakeAy0(1).onAccount0)), "c"), 250, LeftpadN, False)  ' Total of Ledger Amount

        Printing.PrintText(e, "Gross Income and On-Account =", 660, LeftpadN, False)
        Printing.PrintText(e, Format((Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0)), "c"), 760, LeftpadN, False)    '  TOTAL GROSS ACCOUNTS

        LeftpadN = LeftpadN + 15

        Printing.PrintText(e, "* Already Sent To Ledger =", 15, LeftpadN, True)
        ' The difference between row 0's net and row 1's net, each net being total minus cash out
        ' minus on-account. With row 0 at 400 and row 1 at 250, it prints 150.
        Printing.PrintText(e, Format((Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).onAccount0) - (Val(DayTakeAy0(1).total0) - Val(DayTakeAy0(1).cashout0) - Val(DayTakeAy0(1).onAccount0))), "c"), 250, LeftpadN, False)  ' Difference of Ledger and Gross
        Printing.PrintText(e, "All New Sales, Paid and On-Account =", 660, LeftpadN, False)
        Printing.PrintText(e, Format((Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).Name0)), "c"), 760, LeftpadN, False)

        LeftpadN = LeftpadN + 15
        Printing.PrintText(e, "Till Total To Ledger =", 20, LeftpadN, True)
        Printing.PrintText(e, Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).onAccount0), "c"), 350, LeftpadN, False) ' Accurals Total
        Printing.PrintText(e, "Profit On New Sales, Paid and On-Account less Tax =", 660, LeftpadN, False)
        ' Cash out appears both in the subtraction and inside the cost term, so it cancels and the
        ' figure is total minus cost minus tottax. A total of 500 with cost 300 and tax 45 gives
        ' 155.
        Printing.PrintText(e, Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - (Val(DayTakeAy0(0).cost0) - Val(DayTakeAy0(0).cashout0)) - Val(DayTakeAy0(0).tottax0), "c"), 760, LeftpadN, False)

        ' Resetting pageNum to 0 marks the report as finished once the reconciliation block is
        ' printed.
        pageNum = 0

        Printing.PFontBold = False
        Exit Sub
PROC_ERR:
        ' The message includes J, the row index reached when the error occurred. pageNum is then
        ' reset so that no further pages follow.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0

    End Sub

End Class
End Namespace
