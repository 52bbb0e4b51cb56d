' Lays out one printed cash-flow page for a ledger period. The cashflow routine builds a title
' from the selected quarters or month and prints the column headings. It then prints expense and
' income sections from the catXtot, catXtax and catper totals, and optionally stock, debtor and
' creditor sections. Each amount row puts the absolute value in the Debit or Credit column
' according to its sign, while the running totals tot, subtot and Gtot feed the Sub Total and
' Total columns. Vertical column rules are drawn last, down to wherever the text ended, and a y
' position past 1050 raises pageNum and ends the page with a continuation notice.
Imports System
Imports RareFind.DigitalDocumentCreation
Imports System.ComponentModel
Imports System.Windows.Forms
Namespace Ledger
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the whole report onto the print page e using the shared drawing helpers and the shared
    ''' font and line-width fields; every position is an absolute page coordinate, advanced down the
    ''' page through pagey.
    ''' </summary>
    Sub cashflow(ByVal e)
        ' Any runtime error jumps to err_, which reports it and resets pageNum so that a later
        ' print starts again from the first page.
        On Error GoTo err_
        Rub = "Cash Flow for all "
        ' With MonYearselect = 1 the title names quarters of taxyear; with any other value it
        ' names a single month and year.
        If MonYearselect = 1 Then
            ' Quarters are listed only when at least one box is clear. For example, 1st and 2nd
            ' checked gives "Cash Flow for all 1st 2nd Quarters in " followed by taxyear, while
            ' all four checked gives just the year.
            If abkform.firstQck.Checked = False Or abkform.secondQck.Checked = False Or abkform.thirdQck.Checked = False Or abkform.ForthQck.Checked = False Then
                If abkform.firstQck.Checked = True Then Rub = Rub & "1st "
                If abkform.secondQck.Checked = True Then Rub = Rub & "2nd "
                If abkform.thirdQck.Checked = True Then Rub = Rub & "3rd "
                If abkform.ForthQck.Checked = True Then Rub = Rub & "4th "
                Rub = Rub & "Quarters in " & taxyear
            Else
                Rub = Rub & taxyear
            End If
        Else

            Rub = Rub & datemonth0 & datedash0 & dateyear0
        End If
        PrintTopBox(e, Rub, 0)

        Dim cury As Integer = 5

        Dim pagey As Integer = 65
        PFontName = "times new roman"
        PFontBold = True
        PFontItalic = True
        PFontSize = 10
        ' Headings sit at y = 65 + 15 = 80 and the rule under them at 80 + 19 = 99, which is the y
        ' where the vertical column rules drawn at CFend begin.
        pagey = pagey + 15
        PFontName = "Arial"
        PrintText(e, "Category ", 40, pagey, True)
        PrintText(e, "Other", 285, pagey, True)
        PrintText(e, "Debit / Exp.", 365, pagey, True)
        PrintText(e, "Credit / Inc.", 455, pagey, True)
        PrintText(e, "Sub Total", 550, pagey, True)
        PrintText(e, "Total", 685, pagey, True)
        pagey = pagey + 19
        PDrawWidth = 1
        PrintLine(e, 0, pagey, 765, pagey)
        PDrawWidth = 0.25
        pagey = pagey + 3

        PFontSize = 10
        PrintText(e, "** EXPENSES **", 5, pagey, True)
        PFontSize = 8
        pagey = pagey + 18

        PFontItalic = False
        PFontBold = False
        ' The three running totals are shared fields, so each report sets them to zero before
        ' accumulating.
        tot = 0
        subtot = 0
        Gtot = 0

        PrintText(e, "EXTAX BUSINESS EXPENSES TOTAL", 5, pagey, True)
        ' Expenses are accumulated negated so that the sub total shows them as outflow; for
        ' example, a catXtot(151, 13) of 1200 makes subtot -1200.
        subtot = subtot - catXtot(151, 13)
        temptot = catXtot(151, 13)
        ' A positive expense amount prints in the Debit / Exp. column at x 450, while a negative
        ' one such as -50 prints as 50 in the Credit / Inc. column at x 540.
        If temptot < 0 Then
            temptot = 0 - temptot
            PrintText(e, Format(temptot, "currency"), 540, pagey, False)
        Else
            PrintText(e, Format(temptot, "currency"), 450, pagey, False)
        End If

        ' The Sub Total column repeats the amount with its cash-flow sign, so 1200 of expenses
        ' shows here as -1200.
        PrintText(e, Format(0 - catXtot(151, 13), "currency"), 640, pagey, False)
        pagey = pagey + 15
        PrintLine(e, 0, pagey, 640, pagey)
        pagey = pagey + 5

        PrintText(e, "G.S.TAX IN BUSINESS EXPENSES", 5, pagey, True)

        subtot = subtot - catXtax(151, 13)
        temptot = catXtax(151, 13)
        If temptot < 0 Then
            temptot = 0 - temptot
            PrintText(e, Format(temptot, "currency"), 540, pagey, False)
        Else
            PrintText(e, Format(temptot, "currency"), 450, pagey, False)
        End If
        PrintText(e, Format(0 - catXtax(151, 13), "currency"), 640, pagey, False)
        ' tot now holds the negated sum of ex-tax expenses and their GST, which is printed as
        ' gross business expenses.
        tot = subtot
        pagey = pagey + 15
        PrintLine(e, 0, pagey, 640, pagey)
        pagey = pagey + 5
        PFontBold = True

        PrintText(e, "GROSS BUSINESS EXPENSES", 5, pagey, True)
        PrintText(e, Format(tot, "currency"), 640, pagey, False)
        PFontBold = False
        pagey = pagey + 15
        PrintLine(e, 0, pagey, 640, pagey)
        pagey = pagey + 5

        ' Past y 1050 the page counts as full: pageNum is raised and the remaining rows are
        ' skipped, and CFend closes the columns and prints the continuation note.
        If pagey > 1050 Then
            pageNum = pageNum + 1
            GoTo CFend
        End If

        PrintText(e, "PERSONAL (DRAWINGS)", 5, pagey, True)

        ' Personal drawings are subtracted into the same subtot, so TOTAL EXPENSES is the negated
        ' sum of all three expense rows.
        subtot = subtot - catper(151, 13)
        temptot = catper(151, 13)
        If temptot < 0 Then
            temptot = 0 - temptot
            PrintText(e, Format(temptot, "currency"), 540, pagey, False)
        Else
            PrintText(e, Format(temptot, "currency"), 450, pagey, False)
        End If
        PrintText(e, Format(0 - catper(151, 13), "currency"), 640, pagey, False)
        tot = subtot
        pagey = pagey + 15
        PrintLine(e, 0, pagey, 640, pagey)
        pagey = pagey + 5
        PFontBold = True

        PrintText(e, "TOTAL EXPENSES", 5, pagey, True)
        PrintText(e, Format(tot, "currency"), 760, pagey, False)
        PFontBold = False
        pagey = pagey + 15
        ' Gtot keeps the expense total while tot and subtot are reused for the income section.
        Gtot = tot
        tot = 0
        subtot = 0
        PDrawWidth = 1
        PrintLine(e, 0, pagey, 765, pagey)
        PDrawWidth = 0.25

        pagey = pagey + 5
        pagey = pagey - 5


        PFontItalic = True
        PFontBold = True
        PFontSize = 10
        PrintLine(e, 0, pagey, 765, pagey)
        pagey = pagey + 5
        PrintText(e, "** INCOME **", 5, pagey, True)
        PFontSize = 8
        pagey = pagey + 18
        PFontItalic = False
        PFontBold = False
        tot = 0
        subtot = 0

        PrintText(e, "EXTAX BUSINESS INCOME TOTAL", 5, pagey, True)
        ' Income keeps its own sign, unlike expenses: subtot starts at the income total instead of
        ' subtracting it.
        subtot = catXtot(152, 13)
        temptot = catXtot(152, 13)
        ' Column placement mirrors the expense rows: positive income such as 3000 goes to the
        ' Credit / Inc. column at 540, and a negative amount goes to Debit / Exp. at 450.
        If temptot < 0 Then
            temptot = 0 - temptot
            PrintText(e, Format(temptot, "currency"), 450, pagey, False)
        Else
            PrintText(e, Format(temptot, "currency"), 540, pagey, False)
        End If

        PrintText(e, Format(subtot, "currency"), 640, pagey, False)
        pagey = pagey + 15
        PrintLine(e, 0, pagey, 640, pagey)
        pagey = pagey + 5


        PrintText(e, "G.S.TAX IN BUSINESS INCOME", 5, pagey, True)

        subtot = subtot + catXtax(152, 13)
        temptot = catXtax(152, 13)
        If temptot < 0 Then
            temptot = 0 - temptot
            PrintText(e, Format(temptot, "currency"), 450, pagey, False)
        Else
            PrintText(e, Format(temptot, "currency"), 540, pagey, False)
        End If
        PrintText(e, Format(catXtax(152, 13), "currency"), 640, pagey, False)
        tot = subtot
        pagey = pagey + 15
        PrintLine(e, 0, pagey, 640, pagey)
        pagey = pagey + 5
        PFontBold = True

        PrintText(e, "GROSS BUSINESS INCOME", 5, pagey, True)
        PrintText(e, Format(tot, "currency"), 640, pagey, False)
        PFontBold = False
        pagey = pagey + 15
        PrintLine(e, 0, pagey, 640, pagey)
        pagey = pagey + 5


        PrintText(e, "PERSONAL INJECTION", 5, pagey, True)

        ' Personal injection is added, so TOTAL INCOME is ex-tax income plus its GST plus the
        ' injection.
        subtot = subtot + catper(152, 13)
        temptot = catper(152, 13)
        If temptot < 0 Then
            temptot = 0 - temptot
            PrintText(e, Format(temptot, "currency"), 450, pagey, False)
        Else

            PrintText(e, Format(temptot, "currency"), 540, pagey, False)
        End If
        PrintText(e, Format(catper(152, 13), "currency"), 640, pagey, False)
        tot = subtot
        pagey = pagey + 15
        PrintLine(e, 0, pagey, 640, pagey)
        pagey = pagey + 5
        PFontBold = True

        PrintText(e, "TOTAL INCOME", 5, pagey, True)
        PrintText(e, Format(tot, "currency"), 760, pagey, False)
        ' Gtot becomes income minus expenses; for example, expenses totalling -1500 and income of
        ' 4000 give a TOTAL of 2500.
        Gtot = Gtot + tot
        PFontBold = False
        pagey = pagey + 15
        PDrawWidth = 1
        PrintLine(e, 0, pagey, 765, pagey)
        PDrawWidth = 0.25

        pagey = pagey + 5
        PFontBold = True

        PrintText(e, "TOTAL ", 5, pagey, True)
        PrintText(e, Format(Gtot, "currency"), 760, pagey, False)
        PFontBold = False
        pagey = pagey + 15

        PDrawWidth = 1
        PrintLine(e, 0, pagey, 765, pagey)
        pagey = pagey + 5

        ' The extra sections run only when either flag equals 6. Otherwise the totals and pageNum
        ' are cleared and the page is closed at CFend without a cash flow total line.
        If debcredYes = 6 Or stockYes = 6 Then
            GoTo CF1
        End If

        PDrawWidth = 0.25
        J = 0
        Gtot = 0
        postot = 0
        negtot = 0
        temptot = 0
        pageNum = 0
        GoTo CFend

' Each block below adds its variation into Gtot, which still holds the income-minus-expenses
' total.
CF1:
        If stockYes = 6 Then

            PFontBold = True
            PFontItalic = True
            pagey = pagey + 5
            PFontSize = 10
            PrintText(e, "** STOCK INVENTORY **", 5, pagey, True)
            pagey = pagey + 15
            PFontSize = 8
            PFontItalic = False
            PFontBold = False
            PrintText(e, "Stock year start total", 5, pagey, True)
            PrintText(e, Format(Val(start0(41)), "currency"), 360, pagey, False)
            pagey = pagey + 12
            PrintText(e, "Stock current inventory", 5, pagey, True)
            PrintText(e, Format(totstock, "currency"), 360, pagey, False)
            pagey = pagey + 12
            PFontBold = True
            PrintText(e, "STOCK VARIATION", 5, pagey, True)
            ' Stock variation is current stock less the year-start figure read from start0(41)
            ' through Val. A start of 800 and a current value of 1000 give 200, which is printed
            ' in the credit column and added to Gtot.
            tot = totstock - CDec(Val(start0(41)))
            subtot = tot
            temptot = tot

            PFontBold = False
            If temptot < 0 Then
                temptot = 0 - temptot
                PrintText(e, Format(temptot, "currency"), 450, pagey, False)
            Else
                PrintText(e, Format(temptot, "currency"), 540, pagey, False)
            End If
            PFontBold = True
            PrintText(e, Format(tot, "currency"), 760, pagey, False)
            Gtot = Gtot + tot
            PFontBold = False
            pagey = pagey + 15
            PDrawWidth = 1
            PrintLine(e, 0, pagey, 765, pagey)
            PDrawWidth = 0.25

        End If

        If debcredYes = 6 Then
            PFontBold = True
            PFontItalic = True
            pagey = pagey + 5
            PFontSize = 10
            PrintText(e, "** DEBTORS **", 5, pagey, True)
            pagey = pagey + 15
            PFontSize = 8
            PFontItalic = False
            PFontBold = False
            PrintText(e, "Ex-Tax Income not received", 5, pagey, True)
            tot = tot + debXtot
            ' The debtor total shown and carried forward is subtot, the sum of ex-tax income and
            ' its GST not yet received.
            subtot = debXtot
            temptot = debXtot
            If temptot < 0 Then
                temptot = 0 - temptot
                PrintText(e, Format(temptot, "currency"), 450, pagey, False)
            Else
                PrintText(e, Format(temptot, "currency"), 540, pagey, False)
            End If

            pagey = pagey + 12
            PrintText(e, "Income GST not received", 5, pagey, True)
            tot = tot + debtottax
            subtot = subtot + debtottax
            temptot = debtottax
            If temptot < 0 Then
                temptot = 0 - temptot
                PrintText(e, Format(temptot, "currency"), 450, pagey, False)
            Else
                PrintText(e, Format(temptot, "currency"), 540, pagey, False)

            End If
            pagey = pagey + 12
            PFontBold = True
            PrintText(e, "TOTAL DEBTORS INVOICES", 5, pagey, True)
            PrintText(e, Format(subtot, "currency"), 640, pagey, False)
            PFontBold = False
            pagey = pagey + 15
            PrintLine(e, 0, pagey, 640, pagey)

        End If

        If debcredYes = 6 Then
            PFontBold = True
            PFontItalic = True
            pagey = pagey + 5
            PFontSize = 10
            PrintText(e, "** CREDITORS **", 5, pagey, True)
            pagey = pagey + 15
            PFontSize = 8
            PFontItalic = False
            PFontBold = False
            PrintText(e, "Ex-Tax Expenses not paid", 5, pagey, True)
            ' Creditors are subtracted from the debtor subtot, so after both rows subtot equals
            ' debtors less creditors.
            tot = tot - credXtot
            subtot = subtot - credXtot
            temptot = credXtot
            If temptot < 0 Then
                temptot = 0 - temptot
                ' postot and negtot collect the ex-tax creditor amount by sign, and both are
                ' cleared again when the page completes.
                postot = postot + temptot
                PrintText(e, Format(temptot, "currency"), 540, pagey, False)
            Else
                negtot = negtot + temptot
                PrintText(e, Format(temptot, "currency"), 450, pagey, False)
            End If
            pagey = pagey + 12
            PrintText(e, "Expenses GST not paid", 5, pagey, True)
            tot = tot - credtottax
            subtot = subtot - credtottax
            temptot = credtottax
            If temptot < 0 Then
                temptot = 0 - temptot
                PrintText(e, Format(temptot, "currency"), 540, pagey, False)
            Else
                PrintText(e, Format(temptot, "currency"), 450, pagey, False)

            End If
            pagey = pagey + 12
            PFontBold = True
            PrintText(e, "TOTAL CREDITORS BILLS", 5, pagey, True)
            ' The creditor total is shown negated; for example, 300 ex-tax plus 30 GST prints as
            ' -330.
            PrintText(e, Format(0 - (credXtot + credtottax), "currency"), 640, pagey, False)
            pagey = pagey + 15
            PrintLine(e, 0, pagey, 640, pagey)
            pagey = pagey + 5
            PrintText(e, "DEBTORS & CREDITORS VARIATION", 5, pagey, True)
            PrintText(e, Format(subtot, "currency"), 760, pagey, False)
            ' The debtors-and-creditors difference is added to Gtot, so debtors of 500 against
            ' creditors of 330 add 170.
            Gtot = Gtot + subtot
            PFontBold = False
            pagey = pagey + 15
            PDrawWidth = 1
            PrintLine(e, 0, pagey, 765, pagey)
            PDrawWidth = 0.25
            pagey = pagey + 5
        End If
        ' This second overflow check works like the first: the page ends with a continuation note,
        ' and CASH FLOW TOTAL is left off.
        If pagey > 1050 Then
            pageNum = pageNum + 1
            GoTo CFend
        End If

        PFontBold = True

        ' Gtot here is income minus expenses, plus any stock variation and any
        ' debtors-and-creditors difference.
        PrintText(e, "CASH FLOW TOTAL", 5, pagey, True)

        PrintText(e, Format(Gtot, "currency"), 760, pagey, False)
        pagey = pagey + 15
        PDrawWidth = 1
        PrintLine(e, 0, pagey, 765, pagey)
        pagey = pagey + 5
        PrintLine(e, 0, pagey, 765, pagey)
        PDrawWidth = 0.25

        ' Reaching the end clears the running totals and pageNum, so the next print starts a fresh
        ' report.
        tot = 0
        subtot = 0
        negtot = 0
        postot = 0
        Gtot = 0
        pageNum = 0

' Column rules run from y 99 down to the final pagey at x 0, 215, 360, 450, 540, 640 and 765, with
' heavier outer edges. They are drawn after all rows so that their length matches the height of
' the text.
CFend:
        PDrawWidth = 1
        PrintLine(e, 0, 99, 0, pagey)
        PDrawWidth = 0.25
        PrintLine(e, 215, 99, 215, pagey)
        PrintLine(e, 360, 99, 360, pagey)
        PrintLine(e, 450, 99, 450, pagey)
        PrintLine(e, 540, 99, 540, pagey)
        PrintLine(e, 640, 99, 640, pagey)
        PDrawWidth = 1
        PrintLine(e, 765, 99, 765, pagey)
        ' A positive pageNum means the page was cut short, so a thin closing rule and a
        ' continuation note are added below the columns.
        If pageNum > 0 Then
            PDrawWidth = 0.25
            PrintLine(e, 0, pagey, 765, pagey)
            pagey = pagey + 10
            PrintText(e, "*** MORE ON NEXT PAGE ***", 5, pagey, True)
        Else
            PrintLine(e, 0, pagey, 765, pagey)
            PDrawWidth = 0.25
        End If

        Exit Sub
err_:
        ' The error number and description go to a message box and pageNum is reset, and whatever
        ' was drawn before the error stays on the page.
        MsgBox(" Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub

End Class

End Namespace
