' Prints one page of a trial balance sheet per call onto the print target passed in e, using the
' Printing helper for text, fonts and rules. The field J acts as a section counter: expenses,
' income, sub-balance, banks, then optional debtors/creditors and stock sections, each moving J
' forward when it finishes. I, H, cntH and the running totals (tot, subtot, Gtot, postot, negtot,
' temprub) live outside the method, so they survive between calls. When the vertical cursor passes
' a section's limit, pageNum is raised and the method jumps to PROC_EXIT. That path draws the
' column rules and a continuation note and leaves J unchanged, so the next call resumes at the
' same section, category or bank. Finishing every section sets pageNum to 0 and J back to 0, so
' the next call starts a fresh report.
Option Explicit On
Imports RareFind.DigitalDocumentCreation
Namespace Ledger
Partial Public Class viewform
    Inherits Form

    ''' <summary>
    ''' Each call draws from the top of a page, because ub is local and restarts at 65. The sections
    ''' to print come from the shared J rather than from any argument.
    ''' </summary>
    Public Sub balance(ByVal e As Object)
        ' ua is fixed at 5 and only used as ua + 20, which puts dot-leader placeholders at x 25,
        ' the same column as category names. ub is the vertical cursor and is compared against the
        ' page limits (900 to 1050) before each section.
        Dim ua As Integer, ub As Integer
        Dim auxb As String
        ' Static so the bank-column totals keep their values across the page calls that print one
        ' bank list; they are zeroed when the bank section starts at J = 12.
        Static tot1 As Decimal
        Static tot2 As Decimal
        ' Any runtime error jumps to PROC_ERR, which reports it and clears pageNum, so the page is
        ' not flagged as continuing.
        On Error GoTo PROC_ERR
        ''''''''''''''''''''''''''''''''''
        ' PRINT OUT BALANCE TOTALS
        ''''''''''''''''''''''''''''''''''
        Rub = "Trial Balance Sheet for "
        ' The page title is the fixed text followed by taxyear, passed to PrintTopBox along with
        ' e.
        Rub = Rub + taxyear
        PrintTopBox(e, Rub, 0)
        ' Column headings start at y 65; every later y position is built up from here by adding
        ' offsets to ub.
        ua = 5
        ub = 65
        Printing.PFontName = "times new roman"
        Printing.PFontBold = True
        Printing.PFontItalic = True
        Printing.PFontSize = 8
        Printing.PrintText(e, "Category totals are Ex-Tax and Personal ", 5, ub, True)
        Printing.PFontName = "Arial"
        ' The heading printed depends on the section being resumed. J below 12 (including the
        ' fresh start at 0) gets the category column headings, J = 13 gets the bank headings, and
        ' J above 14 gets the other-trading headings.
        If J < 12 Then
            Printing.PFontSize = 11
            ub = ub + 15
            Printing.PrintText(e, "Category ", 40, ub, True)
            Printing.PrintText(e, "Code", 245, ub, True)
            Printing.PrintText(e, "Expences", 370, ub, True)
            Printing.PrintText(e, "Income", 470, ub, True)
            Printing.PrintText(e, "Sub Total", 550, ub, True)
            Printing.PrintText(e, "Total", 685, ub, True)
        ElseIf J = 13 Then
            Printing.PFontItalic = True
            Printing.PFontBold = True
            Printing.PFontSize = 10
            ub = ub + 15
            Printing.PrintText(e, "** BANKS **", 5, ub, True)
            Printing.PrintText(e, "Assets", 440, ub, False)
            Printing.PrintText(e, "Liabilities", 535, ub, False)
            Printing.PFontSize = 8
            ub = ub + 3
            Printing.PrintText(e, "START BALANCE", 210, ub, False)
            Printing.PrintText(e, "BANK BALANCE", 355, ub, False)
        End If
        ' J = 12 and J = 14 only get the spacer below, because those sections print their own
        ' headings further down.
        If J > 14 Then
            Printing.PFontBold = True
            Printing.PFontItalic = True
            Printing.PFontSize = 11
            ub = ub + 15
            Printing.PrintText(e, "Other Trading Balances", 5, ub, True)
            Printing.PrintText(e, "Amounts", 245, ub, True)
            Printing.PrintText(e, "Debit", 380, ub, True)
            Printing.PrintText(e, "Credit", 470, ub, True)
            Printing.PrintText(e, "Sub Total", 550, ub, True)
            Printing.PrintText(e, "Total", 685, ub, True)
            Printing.PFontSize = 8
        End If
        If J = 14 Or J = 12 Then
            ub = ub + 15
        End If
        Printing.PFontSize = 8

        ' The thick rule under the headings marks where the body starts; drawing width is set back
        ' to 0.25 for all later thin lines.
        ub = ub + 19
        Printing.PDrawWidth = 1
        Printing.PrintLine(e, 0, ub, 765, ub)
        Printing.PDrawWidth = 0.25
        ub = ub + 3
        Printing.PFontItalic = False
        Printing.PFontBold = False
        ' J = 0 marks a new report: it prints the expenses banner and zeroes every running total.
        ' I, H and cntH are then set to begin the expense scan at category 1, group position 1.
        If J = 0 Then
            Printing.PFontSize = 10
            Printing.PFontItalic = True
            Printing.PFontBold = True
            Printing.PrintText(e, "** EXPENSES **", 5, ub, True)
            Printing.PFontSize = 8
            ub = ub + 18
            Printing.PFontItalic = False
            Printing.PFontBold = False
            postot = 0
            negtot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            J = 1
            H = 1
            I = 1
            cntH = 1
        End If
        ' Expenses section: categories 1 to 100 are scanned once for each of the five groups, so
        ' each group's categories print together under its own subtotal.
        If J = 1 Then
            Do While cntH <= 5
                ' The groups are visited in the order of the digit string, so H takes the values
                ' 1, 2, 4, 3, 5. For example, cntH = 3 takes the third character "4". Group 4
                ' therefore closes before group 3, which is why the two running-total lines below
                ' appear in that order.
                H = Val(Mid$("12435", cntH, 1))
                Do While I <= 100
                    Printing.PFontSize = 8
                    Printing.PFontBold = False
                    ' A category prints only when its group digit equals H and column 13 of
                    ' catXtot is nonzero. Zero-value categories are skipped entirely and do not
                    ' use a line.
                    If Val(cat0(I).catgroup0) = H And catXtot(I, 13) <> 0 Then
                        Printing.PrintText(e, Trim(Str(I)), 5, ub, True)
                        ' A category named "XXX" gets a dotted leader instead of its name, while
                        ' its number and amounts still print.
                        If Trim(cat0(I).catnam0) <> "XXX" Then
                            Printing.PrintText(e, cat0(I).catnam0, 25, ub, True)
                        Else
                            auxb = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                            Printing.PrintText(e, auxb, ua + 20, ub, True)
                        End If
                        ' Only group digits "1" to "5" produce a code line at x 220; any other
                        ' catgroup0 value prints number, name and amount with no code text.
                        If cat0(I).catgroup0 = "1" Then
                            Printing.PrintText(e, "General-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, ub, True)
                        End If
                        If cat0(I).catgroup0 = "2" Then
                            Printing.PrintText(e, "Sales-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, ub, True)
                        End If
                        If cat0(I).catgroup0 = "3" Then
                            Printing.PrintText(e, "Capital-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, ub, True)
                        End If
                        If cat0(I).catgroup0 = "4" Then
                            Printing.PrintText(e, "Miscs-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, ub, True)
                        End If
                        If cat0(I).catgroup0 = "5" Then
                            Printing.PrintText(e, "Taxes-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, ub, True)
                        End If

                        ' Expenses are carried as negatives in subtot but as positives in negtot.
                        ' For example, categories of 100.00 and 50.00 in group 1 give subtot =
                        ' -150.00 and add 150.00 to negtot, with each amount shown at x 450.
                        subtot = subtot - catXtot(I, 13)
                        temptot = catXtot(I, 13)
                        negtot = negtot + temptot
                        auxb = Format$(temptot, "currency")
                        Printing.PrintText(e, auxb, 450, ub, False)
                        ub = ub + 12
                    End If
                    I += 1
                    If ub > 1050 Then
                        pageNum = pageNum + 1
                        GoTo PROC_EXIT
                    End If
                Loop
                ' A group with nothing printed gets no subtotal line, because its subtot stays 0.
                If subtot <> 0 Then
                    Printing.PFontSize = 8
                    Printing.PFontBold = False
                    ub = ub + 2
                    If H = 1 Then
                        Printing.PrintText(e, "TOTAL GENERAL EXPENSES", 5, ub, True)
                    End If
                    If H = 2 Then
                        Printing.PrintText(e, "TOTAL COST OF SALES", 5, ub, True)
                    End If
                    If H = 3 Then
                        Printing.PrintText(e, "TOTAL CAPITAL ASSET PURCHASES", 5, ub, True)
                    End If
                    If H = 4 Then
                        Printing.PrintText(e, "TOTAL MISCELLANEOUS EXPENSES", 5, ub, True)
                    End If
                    If H = 5 Then
                        Printing.PrintText(e, "TOTAL OTHER TAX PAYMENTS", 5, ub, True)
                    End If
                    auxb = Format$(subtot, "currency")
                    Printing.PrintText(e, auxb, 640, ub, False)
                    ub = ub + 15
                    Printing.PrintLine(e, 0, ub, 640, ub)
                    ub = ub + 5
                End If
                ' The group subtotal is folded into both the section total tot and the grand
                ' running total Gtot, then cleared for the next group.
                Gtot = Gtot + subtot
                tot = tot + subtot
                subtot = 0
                ' Reached after groups 1, 2 and 4, so tot here is the business expense total
                ' before capital purchases (group 3) are added.
                If H = 4 Then
                    Printing.PFontBold = True
                    Printing.PrintText(e, "EXTAX BUSINESS EXPENSES TOTAL", 5, ub, True)
                    auxb = Format$(tot, "currency")
                    Printing.PrintText(e, auxb, 640, ub, False)
                    Printing.PFontBold = False
                    ub = ub + 15
                    Printing.PrintLine(e, 0, ub, 640, ub)
                    ub = ub + 5
                End If
                ' Reached after group 3 has been added on top of 1, 2 and 4. Taxes (group 5) are
                ' not included yet.
                If H = 3 Then
                    Printing.PFontBold = True
                    Printing.PrintText(e, "EXTAX GROSS EXPENSES TOTAL", 5, ub, True)
                    auxb = Format$(tot, "currency")
                    Printing.PrintText(e, auxb, 640, ub, False)
                    Printing.PFontBold = False
                    ub = ub + 15
                    Printing.PrintLine(e, 0, ub, 640, ub)
                    ub = ub + 5
                End If
                cntH += 1
                I = 1
            Loop
            ' The expense scan is only marked done once all five groups have finished without a
            ' page break.
            J = 2
        End If

        ' GST on expenses is read from row 151, column 13 of catXtax, outside the 1 to 150
        ' category range.
        If J = 2 Then
            Printing.PrintText(e, "G.S.TAX IN BUSINESS EXPENSES", 5, ub, True)
            subtot = 0
            ' Like other expenses, the GST amount goes into subtot negated. For example, 30.00
            ' gives subtot = -30.00, and 30.00 is added to negtot at x 450.
            subtot = subtot - catXtax(151, 13)
            temptot = catXtax(151, 13)
            ' A negative GST value is shown as a positive amount in the x 540 column and counted
            ' in postot instead of negtot.
            If temptot < 0 Then
                temptot = 0 - temptot
                postot = postot + temptot
                auxb = Format$(temptot, "currency")
                Printing.PrintText(e, auxb, 540, ub, False)
            Else
                negtot = negtot + temptot
                auxb = Format$(temptot, "currency")
                Printing.PrintText(e, auxb, 450, ub, False)
            End If
            auxb = Format$(subtot, "currency")
            Printing.PrintText(e, auxb, 640, ub, False)
            Gtot = Gtot + subtot
            tot = tot + subtot
            ub = ub + 15
            Printing.PrintLine(e, 0, ub, 640, ub)
            ub = ub + 5
            J = 3
        End If

        ' tot now holds all five expense groups plus GST, all as negatives.
        If J = 3 Then
            Printing.PFontBold = True
            Printing.PrintText(e, "GROSS BUSINESS EXPENSES", 5, ub, True)
            auxb = Format$(tot, "currency")
            Printing.PrintText(e, auxb, 640, ub, False)
            Printing.PFontBold = False
            ub = ub + 15
            Printing.PrintLine(e, 0, ub, 640, ub)
            ub = ub + 5
            J = 4
            ' The overflow test follows the move to J = 4, so a break here resumes at the drawings
            ' line rather than repeating this total.
            If ub > 1050 Then
                pageNum = pageNum + 1
                GoTo PROC_EXIT
            End If
        End If

        ' Drawings come from row 151, column 13 of catper, and use the same sign handling as the
        ' GST line: subtot is negated, and the sign decides between negtot at 450 and postot at
        ' 540.
        If J = 4 Then
            Printing.PFontSize = 8
            Printing.PFontBold = False
            Printing.PrintText(e, "PERSONAL (DRAWINGS)", 5, ub, True)
            subtot = 0
            subtot = subtot - catper(151, 13)
            temptot = catper(151, 13)
            If temptot < 0 Then
                temptot = 0 - temptot
                postot = postot + temptot
                auxb = Format$(temptot, "currency")
                Printing.PrintText(e, auxb, 540, ub, False)
            Else
                negtot = negtot + temptot
                auxb = Format$(temptot, "currency")
                Printing.PrintText(e, auxb, 450, ub, False)
            End If
            auxb = Format$(subtot, "currency")
            Printing.PrintText(e, auxb, 640, ub, False)
            Gtot = Gtot + subtot
            tot = tot + subtot
            ub = ub + 15
            Printing.PrintLine(e, 0, ub, 640, ub)
            ub = ub + 5
            J = 5
            If ub > 1050 Then
                pageNum = pageNum + 1
                GoTo PROC_EXIT
            End If
        End If

        ' tot is final here, covering expense groups, expense GST and drawings.
        If J = 5 Then
            Printing.PFontBold = True
            Printing.PrintText(e, "TOTAL EXPENSES", 5, ub, True)
            auxb = Format$(tot, "currency")
            Printing.PrintText(e, auxb, 760, ub, False)
            ' temprub keeps the negative expense total for the sub-balance line, because tot is
            ' reused for income below.
            temprub = tot
            Printing.PFontBold = False
            ub = ub + 15
            tot = 0
            subtot = 0
            Printing.PDrawWidth = 1
            Printing.PrintLine(e, 0, ub, 765, ub)
            Printing.PDrawWidth = 0.25
            ub = ub + 5
            J = 6
            If ub > 1050 Then
                pageNum = pageNum + 1
                GoTo PROC_EXIT
            End If
        End If
        ' The income banner needs more room, so it uses a tighter limit (1020) than the usual
        ' 1050.
        If J = 6 Then
            If ub > 1020 Then
                pageNum = pageNum + 1
                GoTo PROC_EXIT
            End If
            ' Stepping back 5 lets the banner's top rule sit over the gap left after the thick
            ' rule under TOTAL EXPENSES.
            ub = ub - 5
            Printing.PFontItalic = True
            Printing.PFontBold = True
            Printing.PFontSize = 10
            Printing.PrintLine(e, 0, ub, 765, ub)
            ub = ub + 15
            Printing.PrintText(e, "** INCOME **", 5, ub, True)
            Printing.PFontSize = 8
            ub = ub + 18
            Printing.PFontItalic = False
            Printing.PFontBold = False
            tot = 0
            subtot = 0
            ' Income categories are numbers 101 to 150, so the scan restarts at 101 with the first
            ' group position.
            I = 101
            H = 1
            cntH = 1
            J = 7

        End If
        ' Income mirrors the expense scan (same group order "12435", same skip and resume rules),
        ' but amounts are added as positives.
        If J = 7 Then
            Do While cntH <= 5
                H = Val(Mid$("12435", cntH, 1))
                Do While I <= 150
                    Printing.PFontSize = 8
                    Printing.PFontBold = False
                    ' Only categories 101 to 150 are examined here, with the same group-match and
                    ' nonzero test on column 13 of catXtot.
                    If Val(cat0(I).catgroup0) = H And catXtot(I, 13) <> 0 Then
                        Printing.PrintText(e, Trim(Str(I)), 5, ub, True)
                        If Trim(cat0(I).catnam0) <> "XXX" Then
                            Printing.PrintText(e, cat0(I).catnam0, 25, ub, True)
                        Else
                            auxb = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                            Printing.PrintText(e, auxb, ua + 20, ub, True)
                        End If
                        If cat0(I).catgroup0 = "1" Then
                            Printing.PrintText(e, "General-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, ub, True)
                        End If
                        If cat0(I).catgroup0 = "2" Then
                            Printing.PrintText(e, "Sales-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, ub, True)
                        End If
                        If cat0(I).catgroup0 = "3" Then
                            Printing.PrintText(e, "Capital-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, ub, True)
                        End If
                        If cat0(I).catgroup0 = "4" Then
                            Printing.PrintText(e, "Miscs-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, ub, True)
                        End If
                        If cat0(I).catgroup0 = "5" Then
                            Printing.PrintText(e, "Taxes-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0), 220, ub, True)
                        End If

                        ' Income goes into subtot and postot as a positive, shown at x 540. For
                        ' example, 1,000.00 in group 2 gives subtot = 1,000.00.
                        subtot = subtot + catXtot(I, 13)
                        temptot = catXtot(I, 13)
                        postot = postot + temptot
                        auxb = Format$(temptot, "currency")
                        Printing.PrintText(e, auxb, 540, ub, False)
                        ub = ub + 12
                    End If
                    I += 1
                    If ub > 1050 Then
                        pageNum = pageNum + 1
                        GoTo PROC_EXIT
                    End If
                Loop
                Printing.PFontSize = 8
                Printing.PFontBold = False
                If subtot <> 0 Then
                    ub = ub + 2
                    If H = 1 Then
                        Printing.PrintText(e, "TOTAL GENERAL INCOME", 5, ub, True)
                    End If
                    If H = 2 Then
                        Printing.PrintText(e, "TOTAL SALES INCOME", 5, ub, True)
                    End If
                    If H = 3 Then
                        Printing.PrintText(e, "TOTAL CAPITAL ASSET SALES", 5, ub, True)
                    End If
                    If H = 4 Then
                        Printing.PrintText(e, "TOTAL MISCELLANEOUS INCOME", 5, ub, True)
                    End If
                    If H = 5 Then
                        Printing.PrintText(e, "TOTAL OTHER TAX REFUNDS", 5, ub, True)
                    End If
                    auxb = Format$(subtot, "currency")
                    Printing.PrintText(e, auxb, 640, ub, False)
                    ub = ub + 15
                    Printing.PrintLine(e, 0, ub, 640, ub)
                    ub = ub + 5
                End If
                ' Group totals accumulate into tot for the income section and into Gtot for the
                ' overall balance.
                Gtot = Gtot + subtot
                tot = tot + subtot
                subtot = 0
                ' As in expenses, H = 4 is reached after groups 1, 2 and 4, and H = 3 after
                ' capital sales have been added.
                If H = 4 Then
                    Printing.PFontBold = True
                    Printing.PrintText(e, "EXTAX BUSINESS INCOME TOTAL", 5, ub, True)
                    auxb = Format$(tot, "currency")
                    Printing.PrintText(e, auxb, 640, ub, False)
                    Printing.PFontBold = False
                    ub = ub + 15
                    Printing.PrintLine(e, 0, ub, 640, ub)
                    ub = ub + 5
                End If
                If H = 3 Then
                    Printing.PFontBold = True
                    Printing.PrintText(e, "EXTAX GROSS INCOME TOTAL", 5, ub, True)
                    auxb = Format$(tot, "currency")
                    Printing.PrintText(e, auxb, 640, ub, False)
                    Printing.PFontBold = False
                    ub = ub + 15
                    Printing.PrintLine(e, 0, ub, 640, ub)
                    ub = ub + 5
                End If
                cntH += 1
                I = 101
            Loop
            ' Only set when all five income groups have finished on this page.
            J = 8
        End If
        ' GST on income is row 152 of catXtax, added as a positive.
        If J = 8 Then
            Printing.PrintText(e, "G.S.TAX IN BUSINESS INCOME", 5, ub, True)
            subtot = 0
            subtot = subtot + catXtax(152, 13)
            temptot = catXtax(152, 13)
            ' Negative income GST is shown positive at x 450 and counted in negtot, the mirror of
            ' the expense GST handling.
            If temptot < 0 Then
                temptot = 0 - temptot
                negtot = negtot + temptot
                auxb = Format$(temptot, "currency")
                Printing.PrintText(e, auxb, 450, ub, False)
            Else
                postot = postot + temptot
                auxb = Format$(temptot, "currency")
                Printing.PrintText(e, auxb, 540, ub, False)
            End If
            auxb = Format$(subtot, "currency")
            Printing.PrintText(e, auxb, 640, ub, False)
            Gtot = Gtot + subtot
            tot = tot + subtot
            ub = ub + 15
            Printing.PrintLine(e, 0, ub, 640, ub)
            ub = ub + 5
            J = 9
        End If
        ' tot now holds the income groups plus income GST.
        If J = 9 Then
            Printing.PFontBold = True
            Printing.PrintText(e, "GROSS BUSINESS INCOME", 5, ub, True)
            auxb = Format$(tot, "currency")
            Printing.PrintText(e, auxb, 640, ub, False)
            Printing.PFontBold = False
            ub = ub + 15
            Printing.PrintLine(e, 0, ub, 640, ub)
            ub = ub + 5
            J = 10
            If ub > 1050 Then
                pageNum = pageNum + 1
                GoTo PROC_EXIT
            End If
        End If
        ' Personal injection is row 152, column 13 of catper, added to income with the same sign
        ' rules as income GST.
        If J = 10 Then
            Printing.PFontSize = 8
            Printing.PFontBold = False
            Printing.PrintText(e, "PERSONAL INJECTION", 5, ub, True)
            subtot = 0
            subtot = subtot + catper(152, 13)
            temptot = catper(152, 13)
            If temptot < 0 Then
                temptot = 0 - temptot
                negtot = negtot + temptot
                auxb = Format$(temptot, "currency")
                Printing.PrintText(e, auxb, 450, ub, False)
            Else
                postot = postot + temptot
                auxb = Format$(temptot, "currency")
                Printing.PrintText(e, auxb, 540, ub, False)
            End If
            auxb = Format$(subtot, "currency")
            Printing.PrintText(e, auxb, 640, ub, False)
            Gtot = Gtot + subtot
            tot = tot + subtot
            ub = ub + 15
            Printing.PrintLine(e, 0, ub, 640, ub)
            ub = ub + 5
            J = 11
            If ub > 1050 Then
                pageNum = pageNum + 1
                GoTo PROC_EXIT
            End If
        End If
        ' tot is final here, covering income groups, income GST and personal injection.
        If J = 11 Then
            ub = ub + 5
            Printing.PFontBold = True
            Printing.PFontSize = 8
            Printing.PrintText(e, "TOTAL INCOME", 5, ub, True)
            auxb = Format$(tot, "currency")
            Printing.PrintText(e, auxb, 760, ub, False)
            Printing.PFontBold = False
            ub = ub + 15
            Printing.PDrawWidth = 1
            Printing.PrintLine(e, 0, ub, 765, ub)
            ub = ub + 10
            Printing.PDrawWidth = 0.25
            J = 12
        End If
        ' The sub-balance line and bank headings need more room, so they use a limit of 1000.
        If J = 12 Then
            If ub > 1000 Then
                pageNum = pageNum + 1
                GoTo PROC_EXIT
            End If
            Printing.PFontBold = True
            Printing.PrintText(e, "SUB BALANCE TOTALS", 5, ub, True)
            ' Expenses are shown as a positive by negating temprub. tot is income, and the
            ' right-hand figure is income minus expenses. For example, temprub = -800 and tot =
            ' 1,000 print 800, 1,000 and 200.
            auxb = Format$(0 - temprub, "currency")
            Printing.PrintText(e, auxb, 450, ub, False)
            auxb = Format$(tot, "currency")
            Printing.PrintText(e, auxb, 540, ub, False)
            auxb = Format$(tot - (0 - temprub), "currency")
            Printing.PrintText(e, auxb, 760, ub, False)
            ub = ub + 15
            Printing.PDrawWidth = 1
            Printing.PrintLine(e, 0, ub, 765, ub)
            ub = ub + 15
            Printing.PDrawWidth = 0.25
            Printing.PFontItalic = True
            Printing.PFontSize = 10
            Printing.PrintText(e, "** BANKS **", 5, ub, True)
            Printing.PrintText(e, "Assets", 440, ub, False)
            Printing.PrintText(e, "Liabilities", 535, ub, False)
            Printing.PFontSize = 8
            ub = ub + 3
            Printing.PrintText(e, "START BALANCE", 210, ub, False)
            Printing.PrintText(e, "BANK BALANCE", 355, ub, False)
            ub = ub + 17
            Printing.PFontItalic = False
            Printing.PFontBold = False
            tot = 0
            subtot = 0
            I = 1
            H = 1
            ' tot1 and tot2 collect positive and negative bank movements separately for the column
            ' totals under the bank list.
            tot1 = 0
            tot2 = 0
            J = 13
        End If
        ' Banks 1 to 40 are listed. Here the overflow test comes before each bank, so a resumed
        ' call reprints nothing.
        If J = 13 Then
            Do While I <= 40
                If ub > 1050 Then
                    pageNum = pageNum + 1
                    GoTo PROC_EXIT
                End If
                Printing.PFontSize = 8
                Printing.PFontBold = False
                ' A bank with a zero movement and a zero opening balance is skipped. start0 holds
                ' the opening balance as text and is read with Val.
                If banktot(I) <> 0 Or Val(start0(I)) <> 0 Then
                    Printing.PrintText(e, bank0(I).bankname0, 5, ub, True)
                    auxb = Format$(Val(start0(I)), "currency")
                    Printing.PrintText(e, auxb, 215, ub, False)
                    ' Opening balances add into tot. The closing balance shown at x 360 is the
                    ' opening balance plus the banktot movement.
                    tot = tot + CDec(Val(start0(I)))
                    auxb = Format$(Val(start0(I)) + banktot(I), "currency")
                    Printing.PrintText(e, auxb, 360, ub, False)
                    subtot = subtot + banktot(I)
                    temptot = banktot(I)
                    ' A negative movement is shown positive at x 540 and counted in postot and
                    ' tot2. A positive movement goes to x 450, negtot and tot1. This is the
                    ' reverse of how income and expense amounts were assigned.
                    If temptot < 0 Then
                        temptot = 0 - temptot
                        postot = postot + temptot
                        tot2 = tot2 + temptot
                        auxb = Format$(temptot, "currency")
                        Printing.PrintText(e, auxb, 540, ub, False)
                    Else
                        negtot = negtot + temptot
                        tot1 = tot1 + temptot
                        auxb = Format$(temptot, "currency")
                        Printing.PrintText(e, auxb, 450, ub, False)
                    End If
                    ub = ub + 12
                End If
                I += 1
            Loop
            ' Short rules sit above each column total: opening, closing, and the two movement
            ' columns.
            Printing.PrintLine(e, 130, ub, 215, ub)
            Printing.PrintLine(e, 275, ub, 360, ub)
            Printing.PrintLine(e, 375, ub, 450, ub)
            Printing.PrintLine(e, 465, ub, 541, ub)
            ub = ub + 5
            Printing.PFontBold = True
            auxb = Format$(tot, "currency")
            Printing.PrintText(e, auxb, 215, ub, False)
            ' The closing total is the opening total tot plus the movement total subtot. For
            ' example, opening 500 and movements -200 give 300.
            auxb = Format$(subtot + tot, "currency")
            Printing.PrintText(e, auxb, 360, ub, False)
            auxb = Format$(subtot, "currency")
            Printing.PrintText(e, auxb, 760, ub, False)
            auxb = Format$(tot1, "currency")
            Printing.PrintText(e, auxb, 450, ub, False)
            auxb = Format$(tot2, "currency")
            Printing.PrintText(e, auxb, 540, ub, False)
            Printing.PFontBold = False
            auxb = Format$(subtot, "currency")
            Printing.PrintText(e, auxb, 640, ub, False)
            ' Gtot held income minus expenses. Subtracting the net bank movement gives the
            ' trial-balance difference printed below, e.g. Gtot 200 with movements of 200 prints
            ' 0.
            Gtot = Gtot - subtot

            ub = ub + 15
            Printing.PDrawWidth = 1
            Printing.PrintLine(e, 0, ub, 765, ub)
            ub = ub + 5
            Printing.PFontItalic = True
            Printing.PFontBold = True
            Printing.PFontSize = 10
            ' This line shows the accumulated negtot and postot from every section so far, with
            ' the net Gtot at x 760.
            Printing.PrintText(e, "*TRIAL BALANCE TO BANKS*", 5, ub, True)
            Printing.PFontItalic = False
            Printing.PFontSize = 8
            ub = ub + 2
            auxb = Format$(negtot, "currency")
            Printing.PrintText(e, auxb, 450, ub, False)
            auxb = Format$(postot, "currency")
            Printing.PrintText(e, auxb, 540, ub, False)
            auxb = Format$(Gtot, "currency")
            Printing.PrintText(e, auxb, 760, ub, False)
            ub = ub + 18
            Printing.PFontBold = False
            Printing.PrintLine(e, 0, ub, 765, ub)
            ub = ub + 4
            Printing.PrintLine(e, 0, ub, 765, ub)
            ub = ub + 5
            J = 14
        End If

        ' This test runs regardless of J, but every page-break path above jumps past it, so it is
        ' only reached once J has advanced to 14 or beyond. With neither debcredYes nor stockYes
        ' equal to 6, the report ends here with the bank total and a full reset.
        If debcredYes <> 6 And stockYes <> 6 Then
            ub = ub + 5
            Printing.PDrawWidth = 0.25
            Printing.PFontItalic = False
            negtot = 0
            postot = 0
            ' The bank total is opening plus movements. Its sign picks the label: for example, 300
            ' prints BANK TOTAL ASSETS, and -300 prints BANK TOTAL LIABILITIES with 300 at x 360
            ' and -300 at x 760.
            temptot = subtot + tot
            Gtot = subtot + tot
            If temptot < 0 Then
                temptot = 0 - temptot
                negtot = negtot + temptot
                auxb = "BANK TOTAL LIABILITIES"
                Printing.PrintText(e, auxb, 5, ub, True)
                auxb = Format$(Gtot, "currency")
                Printing.PrintText(e, auxb, 760, ub, False)
                Printing.PFontBold = False
                auxb = Format$(temptot, "currency")
                Printing.PrintText(e, auxb, 360, ub, False)
            Else
                postot = postot + temptot
                auxb = "BANK TOTAL ASSETS"
                Printing.PrintText(e, auxb, 5, ub, True)
                auxb = Format$(Gtot, "currency")
                Printing.PrintText(e, auxb, 760, ub, False)
                Printing.PFontBold = False
                auxb = Format$(temptot, "currency")
                Printing.PrintText(e, auxb, 360, ub, False)
            End If
            Printing.PFontItalic = False

            ub = ub + 15

            Printing.PrintLine(e, 0, ub, 765, ub)
            tot = 0
            subtot = 0
            ' These resets, including pageNum = 0, mean the jump to PROC_EXIT finishes the report.
            ' The else branch there also leaves J at 0.
            J = 0
            Gtot = 0
            postot = 0
            negtot = 0
            temptot = 0
            pageNum = 0
            GoTo PROC_EXIT
        ElseIf J = 14 Then
            If ub > 900 Then
                pageNum = pageNum + 1
                GoTo PROC_EXIT
            End If
            Printing.PFontBold = True
            Printing.PFontItalic = True
            Printing.PFontSize = 11
            ub = ub + 25
            Printing.PrintText(e, "Other Trading Balances", 5, ub, True)
            Printing.PrintText(e, "Amounts", 245, ub, True)
            Printing.PrintText(e, "Debit", 380, ub, True)
            Printing.PrintText(e, "Credit", 470, ub, True)
            Printing.PrintText(e, "Sub Total", 550, ub, True)
            Printing.PrintText(e, "Total", 685, ub, True)
            Printing.PFontSize = 8
            ub = ub + 19
            Printing.PrintLine(e, 0, ub, 765, ub)
            ub = ub + 5
            Printing.PDrawWidth = 0.25
            Printing.PFontItalic = False
            negtot = 0
            postot = 0
            ' negtot and postot restart from the bank total alone, so the monetary and stock
            ' totals below count only banks plus the later lines. This branch places the amount at
            ' x 450 or 540 instead of 360.
            temptot = subtot + tot
            Gtot = subtot + tot
            If temptot < 0 Then
                temptot = 0 - temptot
                negtot = negtot + temptot
                auxb = "BANK TOTAL LIABILITIES"
                Printing.PrintText(e, auxb, 5, ub, True)
                auxb = Format$(Gtot, "currency")
                Printing.PrintText(e, auxb, 760, ub, False)
                Printing.PFontBold = False
                auxb = Format$(temptot, "currency")
                Printing.PrintText(e, auxb, 450, ub, False)
            Else
                postot = postot + temptot
                auxb = "BANK TOTAL ASSETS"
                Printing.PrintText(e, auxb, 5, ub, True)
                auxb = Format$(Gtot, "currency")
                Printing.PrintText(e, auxb, 760, ub, False)
                Printing.PFontBold = False
                auxb = Format$(temptot, "currency")
                Printing.PrintText(e, auxb, 540, ub, False)
            End If
            Printing.PFontItalic = False

            ub = ub + 15

            Printing.PrintLine(e, 0, ub, 765, ub)
            tot = 0
            ' Gtot keeps the bank total as the starting point for the monetary balance. subtot is
            ' cleared so it can measure the debtors and creditors variation alone.
            subtot = 0
            J = 15
        End If

        ' Debtors section; if debcredYes is not 6, J still advances past it to 16.
        If J = 15 Then
            If debcredYes = 6 Then
                If ub > 1020 Then
                    pageNum = pageNum + 1
                    GoTo PROC_EXIT
                End If
                Printing.PFontBold = True
                Printing.PFontItalic = True
                ub = ub + 5
                Printing.PFontSize = 9
                Printing.PrintText(e, "** DEBTORS **", 5, ub, True)
                ub = ub + 15
                Printing.PFontSize = 8
                Printing.PFontItalic = False
                Printing.PFontBold = False
                Printing.PrintText(e, "Ex-Tax Income not received", 5, ub, True)
                ' Unreceived income (debXtot) and its GST (debtottax) raise Gtot and subtot.
                ' Negative values go to negtot at x 450, and positive values go to postot at x
                ' 540.
                Gtot = Gtot + debXtot
                subtot = subtot + debXtot
                temptot = debXtot
                If temptot < 0 Then
                    temptot = 0 - temptot
                    negtot = negtot + temptot
                    auxb = Format$(temptot, "currency")
                    Printing.PrintText(e, auxb, 450, ub, False)
                Else
                    postot = postot + temptot
                    auxb = Format$(temptot, "currency")
                    Printing.PrintText(e, auxb, 540, ub, False)
                End If
                ub = ub + 12
                Printing.PrintText(e, "Income GST not received", 5, ub, True)
                Gtot = Gtot + debtottax
                subtot = subtot + debtottax
                temptot = debtottax
                If temptot < 0 Then
                    temptot = 0 - temptot
                    negtot = negtot + temptot
                    auxb = Format$(temptot, "currency")
                    Printing.PrintText(e, auxb, 450, ub, False)
                Else
                    postot = postot + temptot
                    auxb = Format$(temptot, "currency")
                    Printing.PrintText(e, auxb, 540, ub, False)
                End If
                ub = ub + 12
                Printing.PFontBold = True
                Printing.PrintText(e, "TOTAL DEBTORS INVOICES", 5, ub, True)
                auxb = Format$(debXtot + debtottax, "currency")
                Printing.PrintText(e, auxb, 640, ub, False)
                Printing.PFontBold = False
                ub = ub + 15
                Printing.PrintLine(e, 0, ub, 640, ub)
            End If
            ' J moves on whether or not the debtors block printed. An overflow exit above leaves J
            ' at 15, so that block is retried on the next page.
            J = 16
        End If
        ' Creditors section, printed only when debcredYes is 6.
        If J = 16 Then
            If debcredYes = 6 Then
                If ub > 1050 Then
                    pageNum = pageNum + 1
                    GoTo PROC_EXIT
                End If
                Printing.PFontSize = 8
                Printing.PFontBold = False
                ub = ub + 5
                Printing.PFontBold = True
                Printing.PFontItalic = True
                Printing.PFontSize = 9
                Printing.PrintText(e, "** CREDITORS **", 5, ub, True)
                ub = ub + 15
                Printing.PFontSize = 8
                Printing.PFontItalic = False
                Printing.PFontBold = False

                Printing.PrintText(e, "Ex-Tax Expenses not paid", 5, ub, True)
                ' Unpaid expenses reduce Gtot and subtot. A positive credXtot goes to negtot at x
                ' 450, and a negative one goes to postot at x 540.
                Gtot = Gtot - credXtot
                subtot = subtot - credXtot
                temptot = credXtot
                If temptot < 0 Then
                    temptot = 0 - temptot
                    postot = postot + temptot
                    auxb = Format$(temptot, "currency")
                    Printing.PrintText(e, auxb, 540, ub, False)
                Else
                    negtot = negtot + temptot
                    auxb = Format$(temptot, "currency")
                    Printing.PrintText(e, auxb, 450, ub, False)
                End If
                ub = ub + 12
                Printing.PrintText(e, "Expenses GST not paid", 5, ub, True)
                Gtot = Gtot - credtottax
                subtot = subtot - credtottax
                temptot = credtottax
                If temptot < 0 Then
                    temptot = 0 - temptot
                    postot = postot + temptot
                    auxb = Format$(temptot, "currency")
                    Printing.PrintText(e, auxb, 540, ub, False)
                Else
                    negtot = negtot + temptot
                    auxb = Format$(temptot, "currency")
                    Printing.PrintText(e, auxb, 450, ub, False)
                End If
                ub = ub + 12
                Printing.PFontBold = True
                Printing.PrintText(e, "TOTAL CREDITORS BILLS", 5, ub, True)
                ' Shown negated to match the sign they carry in subtot.
                auxb = Format$(0 - (credXtot + credtottax), "currency")
                Printing.PrintText(e, auxb, 640, ub, False)
                ub = ub + 15
                Printing.PrintLine(e, 0, ub, 640, ub)
                ub = ub + 5
                ' subtot is now debtors minus creditors. For example, debtors 300 + 30 and
                ' creditors 200 + 20 give a variation of 110.
                Printing.PrintText(e, "DEBTORS & CREDITORS VARIATION", 5, ub, True)
                auxb = Format$(subtot, "currency")
                Printing.PrintText(e, auxb, 760, ub, False)
                Printing.PFontBold = False
                ub = ub + 15
                Printing.PrintLine(e, 0, ub, 765, ub)
                ub = ub + 5
            End If
            J = 17
        End If

        ' Gtot is now the bank total plus the variation. For example, a bank total of 300 with a
        ' variation of 110 gives 410, labelled as assets.
        If J = 17 Then
            If debcredYes = 6 Then
                If ub > 1050 Then
                    pageNum = pageNum + 1
                    GoTo PROC_EXIT
                End If
                Printing.PFontBold = True
                Printing.PFontSize = 8
                If Gtot < 0 Then
                    Printing.PrintText(e, "TOTAL MONETARY LIABILITIES", 5, ub, True)
                    auxb = Format$(Gtot, "currency")
                    Printing.PrintText(e, auxb, 760, ub, False)
                Else
                    Printing.PrintText(e, "TOTAL MONETARY ASSETS", 5, ub, True)
                    auxb = Format$(Gtot, "currency")
                    Printing.PrintText(e, auxb, 760, ub, False)
                End If

                auxb = Format$(negtot, "currency")
                Printing.PrintText(e, auxb, 450, ub, False)
                auxb = Format$(postot, "currency")
                Printing.PrintText(e, auxb, 540, ub, False)
                ub = ub + 15
                Printing.PDrawWidth = 1
                Printing.PrintLine(e, 0, ub, 765, ub)
                ub = ub + 4
                Printing.PrintLine(e, 0, ub, 765, ub)
                Printing.PDrawWidth = 0.25
            End If
            J = 18
        End If

        ' Stock section, printed only when stockYes is 6. Entry 41 of start0 holds the starting
        ' stock value, just past the 40 bank slots.
        If J = 18 Then
            If stockYes = 6 Then
                If ub > 1020 Then
                    pageNum = pageNum + 1
                    GoTo PROC_EXIT
                End If
                Printing.PFontBold = True
                Printing.PFontItalic = True
                ub = ub + 5
                Printing.PFontSize = 9
                Printing.PrintText(e, "** STOCK INVENTORY **", 5, ub, True)
                ub = ub + 15
                Printing.PFontSize = 8
                Printing.PFontItalic = False
                Printing.PFontBold = False
                Printing.PrintText(e, "Stock year start total", 5, ub, True)
                auxb = Format$(Val(start0(41)), "currency")
                Printing.PrintText(e, auxb, 360, ub, False)
                ub = ub + 12
                Printing.PrintText(e, "Stock Variation", 5, ub, True)
                ' The variation is the current stock value totstock minus the start value. For
                ' example, start 1,000 and current 1,200 print 200.
                auxb = Format$(totstock - Val(start0(41)), "currency")
                Printing.PrintText(e, auxb, 360, ub, False)
                ub = ub + 12
                Printing.PFontBold = True
                Printing.PrintText(e, "Stock current inventory", 5, ub, True)
                ' Only the current stock value joins Gtot. A positive value goes to postot at x
                ' 540, and a negative one to negtot at x 450.
                Gtot = Gtot + totstock
                temptot = totstock
                Printing.PFontBold = False
                If temptot < 0 Then
                    temptot = 0 - temptot
                    negtot = negtot + temptot
                    auxb = Format$(temptot, "currency")
                    Printing.PrintText(e, auxb, 450, ub, False)
                Else
                    postot = postot + temptot
                    auxb = Format$(temptot, "currency")
                    Printing.PrintText(e, auxb, 540, ub, False)
                End If
                auxb = Format$(totstock, "currency")
                Printing.PrintText(e, auxb, 640, ub, False)
                ub = ub + 15
                Printing.PrintLine(e, 0, ub, 640, ub)
                ub = ub + 5
            End If
            J = 19
        End If

        ' The final balance line shows Gtot after banks, any debtors and creditors, and stock,
        ' with the accumulated negtot and postot.
        If J = 19 Then
            If stockYes = 6 Then
                If ub > 1050 Then
                    pageNum = pageNum + 1
                    GoTo PROC_EXIT
                End If
                Printing.PFontBold = True
                Printing.PFontSize = 8
                Printing.PrintText(e, "TOTAL MONETARY WITH STOCK VALUE BALANCE", 5, ub, True)
                auxb = Format$(Gtot, "currency")
                Printing.PrintText(e, auxb, 760, ub, False)
                auxb = Format$(negtot, "currency")
                Printing.PrintText(e, auxb, 450, ub, False)
                auxb = Format$(postot, "currency")
                Printing.PrintText(e, auxb, 540, ub, False)
                ub = ub + 15
                Printing.PDrawWidth = 1
                Printing.PrintLine(e, 0, ub, 765, ub)
                ub = ub + 4
                Printing.PrintLine(e, 0, ub, 765, ub)
                Printing.PDrawWidth = 0.25
            End If
            ' Totals are cleared and J is left at 19 so PROC_EXIT can recognise the end of the
            ' optional sections.
            tot = 0
            subtot = 0
            negtot = 0
            postot = 0
            Gtot = 0
            J = 19
        End If
        ' Reached only when no page break occurred. A zero pageNum sends PROC_EXIT down the
        ' closing branch.
        pageNum = 0

' Every page ends here, whether complete or broken. Vertical column rules run from y 99 down to
' the current ub at x 0, 215, 360, 450, 540, 640 and 765.
PROC_EXIT:
        Printing.PDrawWidth = 1
        Printing.PrintLine(e, 0, 99, 0, ub) ' top to bottom left
        Printing.PDrawWidth = 0.25
        ' After the optional sections, the x 215 rule stops 25 short of ub, so it does not cross
        ' the last total lines.
        If J = 19 Then
            Printing.PrintLine(e, 215, 99, 215, ub - 25)
        Else
            Printing.PrintLine(e, 215, 99, 215, ub)
        End If

        Printing.PrintLine(e, 360, 99, 360, ub)  'mid left
        Printing.PrintLine(e, 450, 99, 450, ub) 'mid left
        Printing.PrintLine(e, 540, 99, 540, ub) 'mid left

        Printing.PrintLine(e, 640, 99, 640, ub)
        Printing.PDrawWidth = 1
        Printing.PrintLine(e, 765, 99, 765, ub) ' top to bottom right
        ' pageNum > 0 means a page break: a thin closing rule and the continuation note are drawn,
        ' and J stays put so the next call resumes. Otherwise the thick rule is drawn and J
        ' returns to 0 for a fresh report.
        If pageNum > 0 Then
            Printing.PDrawWidth = 0.25
            Printing.PrintLine(e, 0, ub, 765, ub)
            ub = ub + 10
            auxb = "*** MORE ON NEXT PAGE ***"
            Printing.PrintText(e, auxb, 5, ub, True)
        Else
            Printing.PrintLine(e, 0, ub, 765, ub)
            Printing.PDrawWidth = 0.25
            J = 0
        End If


        ' Exit Sub keeps the normal path from falling into the error handler below.
        Exit Sub

' The error number and description are shown in a message box.
PROC_ERR:
        MsgBox(" Error in document " & Str(Err.Number) & Err.Description)
        ' Clearing pageNum means an error page is not flagged as having a continuation.
        pageNum = 0
    End Sub

End Class
End Namespace
