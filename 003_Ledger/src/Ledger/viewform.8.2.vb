' Prints one page of a cash flow report through a print event argument, using category totals and
' other values shared with the rest of the form. The cashflow routine draws a title box and column
' headings, then an expenses block and an income block, then optional stock and debtors/creditors
' blocks. It keeps a running vertical position and adds signed amounts into a grand total. The
' font, line-width and position fields it sets are read by PrintText and PrintLine, so each
' setting must come before the calls it affects. If the position passes the page limit, it stops
' early, flags that more follows and still draws the column rules.
Imports System.Drawing.Printing
Imports System.Object
Namespace Ledger
Partial Public Class viewform
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds the report from the top each time it is called, sharing tot, subtot, Gtot, temptot
    ''' and pageNum with the rest of the form; any runtime error jumps to cashErr.
    ''' </summary>
    Sub cashflow(ByVal e As Object)


        On Error GoTo cashErr

        Rub = "Cash Flow for all "
        ' When MonYearselect is 1, the title names the tax year or selected quarters; otherwise it
        ' joins the date parts.
        If MonYearselect = 1 Then
            ' Only when at least one quarter box is clear are the checked ones listed, e.g. 1st
            ' and 3rd give "Cash Flow for all 1st 3rd Quarters in " & taxyear; all four checked
            ' gives just the tax year.
            If Not abkform.firstQck.Checked Or Not abkform.secondQck.Checked Or Not abkform.thirdQck.Checked Or Not abkform.ForthQck.Checked Then
                If abkform.firstQck.Checked Then Rub = Rub & "1st "
                If abkform.secondQck.Checked Then Rub = Rub & "2nd "
                If abkform.thirdQck.Checked Then Rub = Rub & "3rd "
                If abkform.ForthQck.Checked Then Rub = Rub & "4th "
                Rub = Rub & "Quarters in " & taxyear
            Else
                Rub = Rub & taxyear
            End If
        Else
            Rub = Rub & datemonth0 & datedash0 & dateyear0
        End If
        PrintTopBox(e, Rub, 0)

        Dim pos As Integer
        Dim Pos2 As Integer
        Pos = 5
        ' Pos2 is the vertical print position: 65 + 15 = 80 for the heading row, then + 19 = 99
        ' for the heavy rule, which is where the column rules at cashEnd begin.
        Pos2 = 65

        PFontName = "times new roman"
        PFontBold = True
        PFontItalic = True
        PFontSize = 10
        Pos2 += 15
        PFontName = "Arial"
        PrintText(e, "Category ", 40, pos2, True)
        PrintText(e, "Other", 285, pos2, True)
        PrintText(e, "Debit / Exp.", 365, pos2, True)
        PrintText(e, "Credit / Inc.", 455, pos2, True)
        PrintText(e, "Sub Total", 550, pos2, True)
        PrintText(e, "Total", 685, pos2, True)

        Pos2 += 19
        PDrawWidth = 1
        PrintLine(e, 0, pos2, 765, pos2)
        PDrawWidth = 0.25
        Pos2 += 3
        PFontSize = 10
        PrintText(e, "** EXPENSES **", 5, pos2, True)
        PFontSize = 8
        Pos2 += 18
        PFontItalic = False
        PFontBold = False

        tot = 0
        subtot = 0
        Gtot = 0
        PrintText(e, "EXTAX BUSINESS EXPENSES TOTAL", 5, pos2, True)
        ' Expenses are subtracted, so subtot goes negative: an ex-tax expense total of 500 leaves
        ' subtot at -500.
        subtot = subtot - catXtot(151, 13)
        temptot = catXtot(151, 13)
        ' A positive expense is printed in the debit column at 450; a negative one is printed as
        ' its absolute value in the credit column at 540.
        If temptot < 0 Then
            temptot = temptot * -1
            PrintText(e, Format(temptot, "currency"), 540, pos2, False)
        Else
            PrintText(e, Format(temptot, "currency"), 450, pos2, False)
        End If
        ' The sub-total column shows the negated figure, matching what was added to subtot.
        PrintText(e, Format(0 - catXtot(151, 13), "currency"), 640, pos2, False)
        Pos2 += 15
        PrintLine(e, 0, pos2, 640, pos2)
        Pos2 += 5
        PrintText(e, "G.S.TAX IN BUSINESS EXPENSES", 5, pos2, True)
        subtot = subtot - catXtax(151, 13)
        temptot = catXtax(151, 13)
        If temptot < 0 Then
            temptot = temptot * -1
            PrintText(e, Format(temptot, "currency"), 540, pos2, False)
        Else
            PrintText(e, Format(temptot, "currency"), 450, pos2, False)
        End If
        PrintText(e, Format(0 - catXtax(151, 13), "currency"), 640, pos2, False)
        ' Gross business expenses are minus the sum of ex-tax expenses and their GST, e.g. 500 +
        ' 50 gives -550.
        tot = subtot
        Pos2 += 15
        PrintLine(e, 0, pos2, 640, pos2)
        Pos2 += 5
        PFontBold = True
        PrintText(e, "GROSS BUSINESS EXPENSES", 5, pos2, True)
        PrintText(e, Format(tot, "currency"), 640, pos2, False)
        PFontBold = False

        Pos2 += 15
        PrintLine(e, 0, pos2, 640, pos2)
        Pos2 += 5

        ' Past 1050 the page is full, so pageNum is raised and the routine jumps to cashEnd to
        ' close the columns and print the continuation note.
        If Pos2 > 1050 Then
            pageNum += 1
            GoTo cashEnd
        End If
        PrintText(e, "PERSONAL (DRAWINGS)", 5, pos2, True)
        ' Drawings are also subtracted, so TOTAL EXPENSES includes personal withdrawals.
        subtot = subtot - catper(151, 13)
        temptot = catper(151, 13)
        If temptot < 0 Then
            temptot = temptot * -1
            PrintText(e, Format(temptot, "currency"), 540, pos2, False)
        Else
            PrintText(e, Format(temptot, "currency"), 450, pos2, False)
        End If
        PrintText(e, Format(0 - catper(151, 13), "currency"), 640, pos2, False)
        tot = subtot
        Pos2 += 15
        PrintLine(e, 0, pos2, 640, pos2)
        Pos2 += 5
        PFontBold = True
        PrintText(e, "TOTAL EXPENSES", 5, pos2, True)
        ' Block totals go in the Total column at 760, and sub-totals at 640.
        PrintText(e, Format(tot, "currency"), 760, pos2, False)

        PFontBold = False

        Pos2 += 15

        ' Gtot takes the negative expense total before the income block reuses tot and subtot.
        Gtot = tot
        tot = 0
        subtot = 0

        PDrawWidth = 1
        PrintLine(e, 0, pos2, 765, pos2)
        PDrawWidth = 0.25

        Pos2 += 5
        pos2 -= 5
        PFontItalic = True
        PFontBold = True
        PFontSize = 10
        PrintLine(e, 0, pos2, 765, pos2)
        Pos2 += 5

        PrintText(e, "** INCOME **", 5, pos2, True)
        PFontSize = 8
        Pos2 += 18
        PFontItalic = False
        PFontBold = False

        tot = 0
        subtot = 0
        PrintText(e, "EXTAX BUSINESS INCOME TOTAL", 5, pos2, True)
        ' Income keeps its sign, so the column placement is the reverse of expenses: positive
        ' amounts go in the credit column at 540 and negative amounts in the debit column at 450.
        subtot = catXtot(152, 13)
        temptot = catXtot(152, 13)
        If temptot < 0 Then
            temptot = temptot * -1
            PrintText(e, Format(temptot, "currency"), 450, pos2, False)
        Else
            PrintText(e, Format(temptot, "currency"), 540, pos2, False)
        End If

        PrintText(e, Format(subtot, "currency"), 640, pos2, False)
        Pos2 += 15

        PrintLine(e, 0, pos2, 640, pos2)
        Pos2 += 5

        PrintText(e, "G.S.TAX IN BUSINESS INCOME", 5, pos2, True)
        subtot = subtot + catXtax(152, 13)
        temptot = catXtax(152, 13)
        If temptot < 0 Then
            temptot = temptot * -1
            PrintText(e, Format(temptot, "currency"), 450, pos2, False)
        Else
            PrintText(e, Format(temptot, "currency"), 540, pos2, False)
        End If
        PrintText(e, Format(catXtax(152, 13), "currency"), 640, pos2, False)
        tot = subtot

        Pos2 += 15

        PrintLine(e, 0, pos2, 640, pos2)

        Pos2 += 5


        PFontBold = True
        PrintText(e, "GROSS BUSINESS INCOME", 5, pos2, True)
        PrintText(e, Format(tot, "currency"), 640, pos2, False)
        PFontBold = False

        Pos2 += 15

        PrintLine(e, 0, pos2, 640, pos2)

        Pos2 += 5

        PrintText(e, "PERSONAL INJECTION", 5, pos2, True)
        ' Personal injections are added to the business income sub-total, so TOTAL INCOME includes
        ' them.
        subtot = subtot + catper(152, 13)
        temptot = catper(152, 13)
        If temptot < 0 Then
            temptot = temptot * -1
            PrintText(e, Format(temptot, "currency"), 450, pos2, False)
        Else
            PrintText(e, Format(temptot, "currency"), 540, pos2, False)
        End If
        PrintText(e, Format(catper(152, 13), "currency"), 640, pos2, False)
        tot = subtot

        Pos2 += 15

        PrintLine(e, 0, pos2, 640, pos2)

        Pos2 += 5


        PFontBold = True
        PrintText(e, "TOTAL INCOME", 5, pos2, True)
        PrintText(e, Format(tot, "currency"), 760, pos2, False)
        ' Adding income to the negative expense total gives the net, e.g. -1,100 + 3,300 = 2,200.
        Gtot += tot
        PFontBold = False
        Pos2 += 15

        PDrawWidth = 1
        PrintLine(e, 0, pos2, 765, pos2)

        Pos2 += 5

        PDrawWidth = 0.25
        PFontBold = True
        PrintText(e, "TOTAL ", 5, pos2, True)
        PrintText(e, Format(Gtot, "currency"), 760, pos2, False)
        PFontBold = False
        Pos2 += 15

        PDrawWidth = 1
        PrintLine(e, 0, pos2, 765, pos2)

        Pos2 += 5
        ' With neither the debtors/creditors flag nor the stock flag equal to 6, no optional block
        ' prints: the accumulators and pageNum are cleared and the routine goes straight to
        ' drawing the column rules.
        If debcredYes <> 6 And stockyes <> 6 Then
            PDrawWidth = 0.25
            J = 0
            Gtot = 0
            postot = 0
            negtot = 0
            temptot = 0
            pageNum = 0
            GoTo cashEnd
        End If

        If Stockyes = 6 Then
            PFontBold = True
            PFontItalic = True
            Pos2 += 5
            PFontSize = 10
            PrintText(e, "** STOCK INVENTORY **", 5, pos2, True)
            Pos2 += 15
            PFontSize = 8
            PFontItalic = False
            PFontBold = False
            PrintText(e, "Stock year start total", 5, pos2, True)
            PrintText(e, Format(Val(start0(41)), "currency"), 360, pos2, False)
            Pos2 += 12
            PrintText(e, "Stock current inventory", 5, pos2, True)
            PrintText(e, Format(totstock, "currency"), 360, pos2, False)
            Pos2 += 12
            PFontBold = True
            PrintText(e, "STOCK VARIATION", 5, pos2, True)
            ' The stock variation is current stock minus the start figure stored as text in
            ' start0(41), e.g. 6,500 - 5,000 = 1,500, which prints in the credit column and raises
            ' Gtot.
            tot = totstock - CDec(Val(start0(41)))
            subtot = tot
            temptot = tot
            PFontBold = False
            If temptot < 0 Then
                temptot = temptot * -1
                PrintText(e, Format(temptot, "currency"), 450, pos2, False)
            Else
                PrintText(e, Format(temptot, "currency"), 540, pos2, False)
            End If
            PFontBold = True
            PrintText(e, Format(tot, "currency"), 760, pos2, False)
            Gtot += tot
            PFontBold = False

            Pos2 += 15

            PDrawWidth = 1
            PrintLine(e, 0, pos2, 765, pos2)
            PDrawWidth = 0.25
        End If


        If debCredyes = 6 Then
            PFontBold = True
            PFontItalic = True
            Pos2 += 5
            PFontSize = 10
            PrintText(e, "** DEBTORS **", 5, pos2, True)
            Pos2 += 15
            PFontSize = 8
            PFontItalic = False
            PFontBold = False
            PrintText(e, "Ex-Tax Income not received", 5, pos2, True)
            tot += debXtot
            ' subtot starts again here, so it holds only debtors, ex-tax amount plus GST.
            subtot = debXtot
            temptot = debXtot
            If temptot < 0 Then
                temptot = temptot * -1
                PrintText(e, Format(temptot, "currency"), 450, pos2, False)
            Else
                PrintText(e, Format(temptot, "currency"), 540, pos2, False)
            End If
            Pos2 += 12
            PrintText(e, "Income GST not received", 5, pos2, True)
            tot += debtottax
            subtot += debtottax
            temptot = debtottax
            If temptot < 0 Then
                temptot = temptot * -1
                PrintText(e, Format(temptot, "currency"), 450, pos2, False)
            Else
                PrintText(e, Format(temptot, "currency"), 540, pos2, False)

            End If
            Pos2 += 12
            PFontBold = True
            PrintText(e, "TOTAL DEBTORS INVOICES", 5, pos2, True)
            PrintText(e, Format(subtot, "currency"), 640, pos2, False)
            PFontBold = False

            Pos2 += 15

            PrintLine(e, 0, pos2, 640, pos2)

        End If
        If debCredyes = 6 Then
            PFontBold = True
            PFontItalic = True
            Pos2 += 5
            PFontSize = 10
            PrintText(e, "** CREDITORS **", 5, pos2, True)
            Pos2 += 15
            PFontSize = 8
            PFontItalic = False
            PFontBold = False
            PrintText(e, "Ex-Tax Expenses not paid", 5, pos2, True)
            ' Creditors are subtracted from the same subtot, so after this block it holds debtors
            ' minus creditors.
            tot += (0 - credXtot)
            subtot += (0 - credXtot)
            temptot = credXtot
            ' The creditor columns are swapped compared with debtors: a positive unpaid amount
            ' prints in the debit column at 450.
            If temptot < 0 Then
                temptot = temptot * -1
                postot += temptot
                PrintText(e, Format(temptot, "currency"), 540, pos2, False)
            Else
                negtot += temptot
                PrintText(e, Format(temptot, "currency"), 450, pos2, False)
            End If

            Pos2 += 12
            PrintText(e, "Expenses GST not paid", 5, pos2, True)
            Tot += (0 - credtottax)
            Subtot += (0 - credtottax)
            temptot = credtottax
            If temptot < 0 Then
                temptot = temptot * -1
                PrintText(e, Format(temptot, "currency"), 540, pos2, False)
            Else
                PrintText(e, Format(temptot, "currency"), 450, pos2, False)

            End If

            Pos2 += 12
            PFontBold = True
            PrintText(e, "TOTAL CREDITORS BILLS", 5, pos2, True)
            ' The creditors total is shown negated, as the sum of ex-tax amount and GST.
            PrintText(e, Format(0 - (credXtot + credtottax), "currency"), 640, pos2, False)
            Pos2 += 15
            PrintLine(e, 0, pos2, 640, pos2)
            Pos2 += 5
            PrintText(e, "DEBTORS & CREDITORS VARIATION", 5, pos2, True)
            ' The variation is debtors minus creditors, e.g. 1,100 - 440 = 660, and it is added to
            ' Gtot.
            PrintText(e, Format(subtot, "currency"), 760, pos2, False)
            Gtot += subtot
            PFontBold = False
            Pos2 += 15
            PDrawWidth = 1
            PrintLine(e, 0, pos2, 765, pos2)

            PDrawWidth = 0.25
            Pos2 += 5

        End If

        ' This is a second page-full check, placed before the final total is printed.
        If Pos2 > 1050 Then
            pageNum += 1
            GoTo cashEnd
        End If
        ' The printed CASH FLOW TOTAL is Gtot: net expenses and income, plus any stock variation
        ' and any debtor/creditor variation.
        PFontBold = True
        PrintText(e, "CASH FLOW TOTAL", 5, pos2, True)
        PrintText(e, Format(Gtot, "currency"), 760, pos2, False)

        Pos2 += 15
        PDrawWidth = 1
        PrintLine(e, 0, pos2, 765, pos2)
        Pos2 += 5
        PrintLine(e, 0, pos2, 765, pos2)
        PDrawWidth = 0.25

        ' The shared accumulators and pageNum are cleared so the next call starts from zero.
        tot = 0
        subtot = 0
        negtot = 0
        postot = 0
        Gtot = 0
        pageNum = 0

' This point is reached from both overflow checks, from the early exit when no optional block
' prints, and from the normal end.
cashEnd:
        PDrawWidth = 1
        ' Column rules run from the heading rule at 99 down to the current position; the outer
        ' edges at 0 and 765 are heavy and the inner dividers thin.
        PrintLine(e, 0, 99, 0, pos2)
        PDrawWidth = 0.25
        PrintLine(e, 215, 99, 215, pos2)
        PrintLine(e, 360, 99, 360, pos2)
        PrintLine(e, 450, 99, 450, pos2)
        PrintLine(e, 540, 99, 540, pos2)
        PrintLine(e, 640, 99, 640, pos2)
        PDrawWidth = 1
        PrintLine(e, 765, 99, 765, pos2)
        ' A positive pageNum means the page overflowed, so a thin closing line and a continuation
        ' note are printed; otherwise the closing line uses the heavy width still set for the
        ' right edge.
        If pageNum > 0 Then
            PDrawWidth = 0.25
            PrintLine(e, 0, pos2, 765, pos2)
            Pos2 += 10
            PrintText(e, "*** MORE ON NEXT PAGE ***", 5, pos2, True)
        Else
            PrintLine(e, 0, pos2, 765, pos2)
            PDrawWidth = 0.25
        End If
        Exit Sub

cashErr:
        ' An error shows its number and description and clears pageNum, so no continuation is
        ' marked.
        MsgBox(" Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub

End Class
End Namespace
