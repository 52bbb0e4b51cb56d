' Prints one page of a cash-flow report onto the print event object `e` through the shared
' `Printing` helper and `PrintTopBox`, using totals already held in form-level arrays and
' variables. `cashflow` builds a title, then lays out rows from the top of the page downward. The
' rows are expenses, then income, then optional stock and debtors/creditors sections, and each row
' advances the running y position `heading1`. Running totals `tot`, `subtot` and `Gtot` are shared
' fields that each section reads and overwrites in a fixed order. `pageNum` is left above zero
' only when a page-length check trips, which makes the method print a continuation marker instead
' of the final total.
Namespace WindowsApplication1
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

#Region "Routines"

    ''' <summary>
    ''' `e` is passed unchanged to every drawing call. The amounts come from `catXtot`, `catXtax`
    ''' and `catper` at rows 151 and 152 with column 13, and from `totstock`, `start0(21)`,
    ''' `debXtot`, `debtottax`, `credXtot` and `credtottax`. All of these must be filled before
    ''' printing starts.
    ''' </summary>
    Public Sub cashflow(ByVal e As Object)
        ' Any runtime error, such as a bad array index or a failed conversion, jumps to the
        ' handler at the end. The handler abandons the rest of the page and clears `pageNum`.
        On Error GoTo errorhandler

        Rub = "Cash Flow for "
        ' When `MonYearselect` is 1 the title names a tax year or some of its quarters. Any other
        ' value gives a month title built from the `date...0` pieces.
        If MonYearselect = 1 Then
            ' If any quarter box is unchecked, the title lists only the checked ones. For example,
            ' with the 1st and 2nd checked it reads "Cash Flow for 1st 2nd, Quarters in " plus
            ' `taxyear`. With all four checked, only `taxyear` is appended.
            If abkform.firstQck.Checked = False Or abkform.secondQck.Checked = False Or abkform.thirdQck.Checked = False Or abkform.ForthQck.Checked = False Then
                If abkform.firstQck.Checked = True Then
                    Rub = Rub + "1st "
                End If
                If abkform.secondQck.Checked = True Then
                    Rub = Rub + "2nd, "
                End If
                If abkform.thirdQck.Checked = True Then
                    Rub = Rub + "3th "
                End If
                If abkform.ForthQck.Checked = True Then
                    Rub = Rub + "4th "
                End If
                Rub = Rub + "Quarters in " + taxyear
            Else
                Rub = Rub + taxyear
            End If
        Else
            Rub = Rub + datemonth0 + datedash0 + dateyear0
        End If
        ' The title box is drawn first, and the column headings below are placed under it.
        PrintTopBox(e, Rub, 0)
        Dim topPos As Int32 = 5
        Dim heading1 As Int32 = 65
        Printing.PFontName = "times new roman"
        Printing.PFontBold = True
        Printing.PFontItalic = True
        Printing.PFontSize = 11

        ' The headings sit at y=80 (65+15). The rule below them sits at y=99 (80+19), which is
        ' where the vertical column lines drawn at the end begin.
        heading1 = heading1 + 15
        Printing.PFontName = "Arial"
        Printing.PrintText(e, "Category ", 40, heading1)
        Printing.PrintText(e, "Other", 285, heading1)
        Printing.PrintText(e, "Debit", 380, heading1)
        Printing.PrintText(e, "Credit", 470, heading1)
        Printing.PrintText(e, "Sub Total", 550, heading1)
        Printing.PrintText(e, "Total", 685, heading1)
        heading1 = heading1 + 19
        Printing.PDrawWidth = 1
        Printing.PrintLine(e, 0, heading1, 765, heading1)
        Printing.PDrawWidth = 0.25
        heading1 = heading1 + 3

        ' Font properties on `Printing` stay in force for the `PrintText` calls that follow, so
        ' each style change must come before the text it applies to.
        Printing.PFontSize = 10
        Printing.PrintText(e, "** EXPENSES **", 5, heading1)
        Printing.PFontSize = 8
        heading1 = heading1 + 18
        Printing.PFontItalic = False
        Printing.PFontBold = False
        ' These totals are shared fields that may hold values from an earlier call, so they are
        ' cleared before the expense section accumulates into them.
        tot = 0
        subtot = 0
        Gtot = 0

        Printing.PrintText(e, "EXTAX BUSINESS EXPENSES TOTAL", 5, heading1)
        ' Expenses are subtracted. If `catXtot(151,13)` is 500, `subtot` becomes -500, 500 appears
        ' in the Debit column (x=450) and -500 appears in the Sub Total column (x=640).
        subtot = subtot - catXtot(151, 13)
        temptot = catXtot(151, 13)
        ' The sign picks the column. A negative amount is shown as a positive figure in the Credit
        ' column (x=540), and a non-negative one goes in the Debit column (x=450).
        If temptot < 0 Then
            temptot = 0 - temptot
            Printing.PrintText(e, Format(temptot, "currency"), 540, heading1, False)
        Else
            Printing.PrintText(e, Format(temptot, "currency"), 450, heading1, False)
        End If

        Printing.PrintText(e, Format(0 - (catXtot(151, 13)), "currency"), 640, heading1, False)
        heading1 = heading1 + 15
        Printing.PrintLine(e, 0, heading1, 640, heading1)
        heading1 = heading1 + 5

        'now do G.S.T
        Printing.PrintText(e, "G.S.TAX IN BUSINESS EXPENSES", 5, heading1)
        ' The GST on expenses is subtracted the same way. After this line, `subtot` is minus the
        ' sum of ex-tax expense and its GST.
        subtot = subtot - catXtax(151, 13)
        temptot = catXtax(151, 13)
        If temptot < 0 Then
            temptot = 0 - temptot
            Printing.PrintText(e, Format(temptot, "currency"), 540, heading1, False)
        Else
            Printing.PrintText(e, Format(temptot, "currency"), 450, heading1, False)
        End If

        Printing.PrintText(e, Format(0 - (catXtax(151, 13)), "currency"), 640, heading1, False)
        ' `tot` takes the business-only subtotal for the GROSS BUSINESS EXPENSES row.
        tot = subtot

        heading1 = heading1 + 15
        Printing.PrintLine(e, 0, heading1, 640, heading1)
        heading1 = heading1 + 5
        'end of G.S.T
        Printing.PFontBold = True
        Printing.PrintText(e, "GROSS BUSINESS EXPENSES", 5, heading1)
        Printing.PrintText(e, Format(tot, "currency"), 640, heading1, False)
        Printing.PFontBold = False
        heading1 = heading1 + 15
        Printing.PrintLine(e, 0, heading1, 640, heading1)
        heading1 = heading1 + 5
        'end of business
        If heading1 > 1050 Then
            pageNum = pageNum + 1
        Else

            'start of Personal
            Printing.PrintText(e, "PERSONAL (DRAWINGS)", 5, heading1)
            ' Personal drawings are subtracted from the same running `subtot`, so TOTAL EXPENSES
            ' includes business and personal amounts.
            subtot = subtot - catper(151, 13)
            temptot = catper(151, 13)
            If temptot < 0 Then
                temptot = 0 - temptot
                Printing.PrintText(e, Format(temptot, "currency"), 540, heading1, False)
            Else
                Printing.PrintText(e, Format(temptot, "currency"), 450, heading1, False)
            End If

            Printing.PrintText(e, Format(0 - (catper(151, 13)), "currency"), 640, heading1, False)
            tot = subtot
            heading1 = heading1 + 15
            Printing.PrintLine(e, 0, heading1, 640, heading1)
            heading1 = heading1 + 5
            Printing.PFontBold = True
            Printing.PrintText(e, "TOTAL EXPENSES", 5, heading1)
            ' Section totals are printed at x=760 in the Total column, while row subtotals use
            ' x=640.
            Printing.PrintText(e, Format(tot, "currency"), 760, heading1, False)
            Printing.PFontBold = False
            heading1 = heading1 + 15
            'end of Personal

            Gtot = tot
            ' `Gtot` now holds the (negative) expense total. `tot` and `subtot` are cleared so the
            ' income section can start from zero.
            tot = 0
            subtot = 0
            Printing.PDrawWidth = 1
            Printing.PrintLine(e, 0, heading1, 765, heading1)
            Printing.PDrawWidth = 0.25

            heading1 = heading1 + 5
            heading1 = heading1 - 5
            Printing.PFontItalic = True
            Printing.PFontBold = True
            Printing.PFontSize = 10
            Printing.PrintLine(e, 0, heading1, 765, heading1)

            heading1 = heading1 + 5
            Printing.PrintText(e, "** INCOME **", 5, heading1)
            Printing.PFontSize = 8
            heading1 = heading1 + 18
            Printing.PFontItalic = False
            Printing.PFontBold = False
            tot = 0
            subtot = 0

            Printing.PrintText(e, "EXTAX BUSINESS INCOME TOTAL", 5, heading1)
            ' On the income side the signs and columns are reversed. Row 152 amounts are added, a
            ' non-negative amount goes in the Credit column (x=540) and a negative one goes in the
            ' Debit column (x=450).
            subtot = catXtot(152, 13)
            temptot = catXtot(152, 13)
            If temptot < 0 Then
                temptot = 0 - temptot
                Printing.PrintText(e, Format(temptot, "currency"), 450, heading1, False)
            Else
                Printing.PrintText(e, Format(temptot, "currency"), 540, heading1, False)
            End If
            Printing.PrintText(e, Format(subtot, "currency"), 640, heading1, False)
            heading1 = heading1 + 15
            Printing.PrintLine(e, 0, heading1, 640, heading1)
            heading1 = heading1 + 5
            'now do G.S.T
            Printing.PrintText(e, "G.S.TAX IN BUSINESS INCOME", 5, heading1)

            ' GST on income is added to the ex-tax income already in `subtot`.
            subtot = subtot + catXtax(152, 13)
            temptot = catXtax(152, 13)
            If temptot < 0 Then
                temptot = 0 - temptot
                Printing.PrintText(e, Format(temptot, "currency"), 450, heading1, False)
            Else
                Printing.PrintText(e, Format(temptot, "currency"), 540, heading1, False)
            End If

            Printing.PrintText(e, Format(catXtax(152, 13), "currency"), 640, heading1, False)
            'end of G.S.T
            tot = subtot
            heading1 = heading1 + 15
            Printing.PrintLine(e, 0, heading1, 640, heading1)
            heading1 = heading1 + 5
            Printing.PFontBold = True
            Printing.PrintText(e, "GROSS BUSINESS INCOME", 5, heading1)
            Printing.PrintText(e, Format(tot, "currency"), 640, heading1, False)
            Printing.PFontBold = False
            heading1 = heading1 + 15
            Printing.PrintLine(e, 0, heading1, 640, heading1)
            heading1 = heading1 + 5
            'end of business
            'start of Personal
            Printing.PrintText(e, "PERSONAL INJECTION", 5, heading1)

            ' Personal injections are added on top of gross business income to give TOTAL INCOME.
            subtot = subtot + catper(152, 13)
            temptot = catper(152, 13)
            If temptot < 0 Then
                temptot = 0 - temptot
                Printing.PrintText(e, Format(temptot, "currency"), 450, heading1, False)
            Else
                Printing.PrintText(e, Format(temptot, "currency"), 540, heading1, False)
            End If
            Printing.PrintText(e, Format(catper(152, 13), "currency"), 640, heading1, False)
            tot = subtot
            heading1 = heading1 + 15

            Printing.PrintLine(e, 0, heading1, 640, heading1)
            heading1 = heading1 + 5

            Printing.PFontBold = True
            Printing.PrintText(e, "TOTAL INCOME", 5, heading1)
            Printing.PrintText(e, Format(tot, "currency"), 760, heading1, False)
            ' `Gtot` becomes income plus the negative expense total. With expenses of 1000 ex-tax,
            ' 100 GST and 200 personal, and income of 2000 ex-tax and 200 GST, `Gtot` is -1300 +
            ' 2200 = 900.
            Gtot = Gtot + tot
            Printing.PFontBold = False
            'end of Personal
            heading1 = heading1 + 15

            Printing.PDrawWidth = 1
            Printing.PrintLine(e, 0, heading1, 765, heading1)
            heading1 = heading1 + 5

            Printing.PDrawWidth = 0.25
            Printing.PFontBold = True
            Printing.PrintText(e, "TOTAL ", 5, heading1)
            Printing.PrintText(e, Format(Gtot, "currency"), 760, heading1, False)

            Printing.PFontBold = False
            heading1 = heading1 + 15
            Printing.PDrawWidth = 1
            Printing.PrintLine(e, 0, heading1, 765, heading1)
            heading1 = heading1 + 5

            ' The optional sections print only when `debcredYes` or `stockYes` equals 6. Otherwise
            ' the totals are cleared here, and no CASH FLOW TOTAL row is printed because the TOTAL
            ' row above already shows `Gtot`.
            If Not debcredYes = 6 And Not stockYes = 6 Then
                Printing.PDrawWidth = 0.25
                J = 0
                Gtot = 0
                postot = 0
                negtot = 0
                temptot = 0
                ' Clearing `pageNum` here means the footer draws a closing rule instead of the
                ' continuation marker.
                pageNum = 0
            Else
                If stockYes = 6 Then
                    Printing.PFontBold = True
                    Printing.PFontItalic = True
                    heading1 = heading1 + 5

                    Printing.PFontSize = 10
                    Printing.PrintText(e, "** STOCK INVENTORY **", 5, heading1)
                    heading1 = heading1 + 15

                    Printing.PFontSize = 8
                    Printing.PFontItalic = False
                    Printing.PFontBold = False
                    Printing.PrintText(e, "Stock year start total", 5, heading1)
                    ' `Val` turns the stored opening stock text into a number. Text that is not
                    ' numeric gives 0.
                    Printing.PrintText(e, Format(Val(start0(21)), "currency"), 360, heading1, False)

                    heading1 = heading1 + 12
                    Printing.PrintText(e, "Stock current inventory", 5, heading1)
                    Printing.PrintText(e, Format(totstock, "currency"), 360, heading1, False)

                    heading1 = heading1 + 12
                    Printing.PFontBold = True
                    Printing.PrintText(e, "STOCK VARIATION", 5, heading1)
                    ' The variation is current stock minus opening stock. With an opening stock of
                    ' 3000 and a current stock of 3500, `tot` is 500, which is shown in the Credit
                    ' column and added to `Gtot`.
                    tot = totstock - CDec(Val(start0(21)))
                    subtot = tot
                    temptot = tot
                    Printing.PFontBold = False
                    If temptot < 0 Then
                        temptot = 0 - temptot
                        Printing.PrintText(e, Format(temptot, "currency"), 450, heading1, False)
                    Else
                        Printing.PrintText(e, Format(temptot, "currency"), 540, heading1, False)
                    End If


                    Printing.PFontBold = True
                    Printing.PrintText(e, Format(tot, "currency"), 760, heading1, False)
                    Gtot = Gtot + tot
                    Printing.PFontBold = False
                    heading1 = heading1 + 15
                    Printing.PDrawWidth = 1
                    Printing.PrintLine(e, 0, heading1, 765, heading1)
                    Printing.PDrawWidth = 0.25
                End If
                If debcredYes = 6 Then
                    Printing.PFontBold = True
                    Printing.PFontItalic = True
                    heading1 = heading1 + 5

                    Printing.PFontSize = 10
                    Printing.PrintText(e, "** DEBITORS & CREDITORS **", 5, heading1)
                    heading1 = heading1 + 15

                    Printing.PFontSize = 8
                    Printing.PFontItalic = False
                    Printing.PFontBold = False
                    Printing.PrintText(e, "Ex-Tax Income not recieved", 5, heading1)


                    ' `tot` keeps accumulating from whatever the previous section left in it. The
                    ' printed debtors figure comes from `subtot`, which restarts at `debXtot` on
                    ' the next line.
                    tot = tot + debXtot
                    ' The debtors' ex-tax amount and its GST are summed in `subtot` for the TOTAL
                    ' DEBITORS INVOICES row.
                    subtot = debXtot
                    temptot = debXtot
                    If temptot < 0 Then
                        temptot = 0 - temptot
                        Printing.PrintText(e, Format(temptot, "currency"), 450, heading1, False)
                    Else
                        Printing.PrintText(e, Format(temptot, "currency"), 540, heading1, False)
                    End If

                    heading1 = heading1 + 12
                    Printing.PrintText(e, "Income GST not recieved", 5, heading1)

                    tot = tot + debtottax
                    subtot = subtot + debtottax
                    temptot = debtottax
                    If temptot < 0 Then
                        temptot = 0 - temptot
                        Printing.PrintText(e, Format(temptot, "currency"), 450, heading1, False)
                    Else
                        Printing.PrintText(e, Format(temptot, "currency"), 540, heading1, False)
                    End If

                    heading1 = heading1 + 12
                    Printing.PFontBold = True
                    Printing.PrintText(e, "TOTAL DEBITORS INVOICES", 5, heading1)
                    Printing.PrintText(e, Format(subtot, "currency"), 640, heading1, False)
                    Printing.PFontBold = False
                    heading1 = heading1 + 15
                    Printing.PrintLine(e, 0, heading1, 640, heading1)

                End If
                ' This block continues from the debtors block above. It subtracts creditors from
                ' the `subtot` left there, so `subtot` ends as the net of the two. For example,
                ' debtors of 400 + 40 and creditors of 300 + 30 give 440 - 330 = 110.
                If debcredYes = 6 Then
                    heading1 = heading1 + 5
                    Printing.PrintText(e, "Ex-Tax Expenses not paid", 5, heading1)
                    tot = tot + (0 - credXtot)
                    subtot = subtot + (0 - credXtot)
                    temptot = credXtot
                    ' The creditor columns mirror the expense layout, with negatives in Credit and
                    ' the rest in Debit. `postot` and `negtot` are updated only on this ex-tax
                    ' line.
                    If temptot < 0 Then
                        temptot = 0 - temptot
                        postot = postot + temptot
                        Printing.PrintText(e, Format(temptot, "currency"), 540, heading1, False)
                    Else
                        negtot = negtot + temptot
                        Printing.PrintText(e, Format(temptot, "currency"), 450, heading1, False)
                    End If

                    heading1 = heading1 + 12
                    Printing.PrintText(e, "Expenses GST not paid", 5, heading1)
                    tot = tot + (0 - credtottax)
                    subtot = subtot + (0 - credtottax)
                    temptot = credtottax
                    If temptot < 0 Then
                        temptot = 0 - temptot
                        Printing.PrintText(e, Format(temptot, "currency"), 540, heading1, False)
                    Else
                        Printing.PrintText(e, Format(temptot, "currency"), 450, heading1, False)
                    End If

                    heading1 = heading1 + 12
                    Printing.PFontBold = True
                    Printing.PrintText(e, "TOTAL CREDITORS BILLS", 5, heading1)
                    ' The creditors' total is shown negated, matching how expenses are printed as
                    ' negative subtotals.
                    Printing.PrintText(e, Format(0 - (credXtot + credtottax), "currency"), 640, heading1, False)
                    heading1 = heading1 + 15
                    Printing.PrintLine(e, 0, heading1, 640, heading1)
                    heading1 = heading1 + 5

                    Printing.PrintText(e, "DEBTORS & CREDITORS VARIATION", 5, heading1)
                    Printing.PrintText(e, Format(subtot, "currency"), 760, heading1, False)
                    ' The net debtors/creditors figure is added to `Gtot`, which already includes
                    ' income minus expenses and any stock variation.
                    Gtot = Gtot + subtot
                    ' Bold was switched on before the creditors total and stays on through the
                    ' variation row, so it is turned off only here.
                    Printing.PFontBold = False
                    heading1 = heading1 + 15

                    Printing.PDrawWidth = 1
                    Printing.PrintLine(e, 0, heading1, 765, heading1)
                    Printing.PDrawWidth = 0.25
                    heading1 = heading1 + 5

                End If
                ' This is the same page-length check as before. If it trips, the final total is
                ' withheld and the continuation marker is printed instead.
                If heading1 > 1050 Then
                    pageNum = pageNum + 1

                Else

                    Printing.PFontBold = True
                    Printing.PrintText(e, "CASH FLOW TOTAL", 5, heading1)
                    Printing.PrintText(e, Format(Gtot, "currency"), 760, heading1, False)

                    heading1 = heading1 + 15

                    Printing.PDrawWidth = 1
                    Printing.PrintLine(e, 0, heading1, 765, heading1)
                    heading1 = heading1 + 5
                    Printing.PrintLine(e, 0, heading1, 765, heading1)
                    Printing.PDrawWidth = 0.25

                    ' After a complete report, every running total and `pageNum` are cleared for
                    ' the next call.
                    tot = 0

                    subtot = 0
                    negtot = 0
                    postot = 0
                    Gtot = 0
                    pageNum = 0

                End If
            End If
        End If

        ' Column dividers run from the heading rule at y=99 down to wherever the last row ended.
        ' The outer edges at x=0 and x=765 are thick, and the inner dividers are thin.
        Printing.PDrawWidth = 1
        Printing.PrintLine(e, 0, 99, 0, heading1)
        Printing.PDrawWidth = 0.25
        Printing.PrintLine(e, 215, 99, 215, heading1)
        Printing.PrintLine(e, 360, 99, 360, heading1)
        Printing.PrintLine(e, 450, 99, 450, heading1)
        Printing.PrintLine(e, 540, 99, 540, heading1)
        Printing.PrintLine(e, 640, 99, 640, heading1)
        Printing.PDrawWidth = 1
        Printing.PrintLine(e, 765, 99, 765, heading1)
        ' If `pageNum` was raised, a thin rule and a "MORE ON NEXT PAGE" note are printed below
        ' the table. Otherwise a thick closing rule is drawn. Both paths leave the pen width at
        ' 0.25.
        If pageNum > 0 Then
            Printing.PDrawWidth = 0.25

            Printing.PrintLine(e, 0, heading1, 765, heading1)
            heading1 = heading1 + 10
            Printing.PrintText(e, "*** MORE ON NEXT PAGE ***", 5, heading1)

        Else
            Printing.PrintLine(e, 0, heading1, 765, heading1)
            Printing.PDrawWidth = 0.25
        End If
        Exit Sub
errorhandler:
        ' The error number and description are shown, and `pageNum` is cleared so no continuation
        ' is pending after a failed page.
        MsgBox(" Error in document " + Str(Err.Number) + Err.Description)
        pageNum = 0

    End Sub

#End Region

End Class
End Namespace
