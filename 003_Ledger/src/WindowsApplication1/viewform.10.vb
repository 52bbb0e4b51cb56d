Imports System.Data.SqlClient
Imports Extool
Imports Microsoft.VisualBasic.Compatibility
Namespace WindowsApplication1
Partial Public Class viewform
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#Region " Printing encoders "
    Sub balance(ByVal e As Object)
        ' Any runtime error jumps to the handler at the end, which shows the error and clears
        ' pageNum instead of finishing the page.
        On Error GoTo there
        ' Rub carries the report title to PrintTopBox, with the tax year's text appended.
        Rub = "Trial Balance Sheet for "
        Rub = Rub + taxyear
        PrintTopBox(e, Rub, False)
        Dim z As Integer
        Dim x As Integer
        Dim rubb As String
        ' z sets the indent for dotted placeholder names (z + 20 = 25, the same column as real
        ' names). x starts at 65, below the title box.
        z = 5
        x = 65
        Printing.PFontName = "times new roman"
        Printing.PFontBold = True
        Printing.PFontItalic = True
        Printing.PFontSize = 8
        rubb = "Category totals are Ex-Tax and Personal "
        Call PrintText(e, rubb, 5, x, True)
        x = x + 15
        Printing.PFontSize = 11
        Printing.PFontName = "Arial"
        ' Amounts are later placed at 450, 540, 640 and 760, next to the vertical rules dopage
        ' draws at 450, 540, 640 and 765. That gives the Debit, Credit, Sub Total and Total
        ' columns named here.
        rubb = "Category "
        Call PrintText(e, rubb, 40, x, True)
        rubb = "Code"
        Call PrintText(e, rubb, 245, x, True)
        rubb = "Debit"
        Call PrintText(e, rubb, 380, x, True)
        rubb = "Credit"
        Call PrintText(e, rubb, 470, x, True)
        rubb = "Sub Total"
        Call PrintText(e, rubb, 550, x, True)
        rubb = "Total"
        Call PrintText(e, rubb, 685, x, True)
        Printing.PFontSize = 8
        ' After 65 + 15 + 19 the heading rule lands at 99, which is where dopage starts every
        ' vertical column rule.
        x = x + 19
        Printing.PDrawWidth = 1
        ' The heading rule uses width 1, and width 0.25 is restored for the thinner rules that
        ' follow.
        Call PrintLine(e, 0, x, 765, x)
        Printing.PDrawWidth = 0.25
        x = x + 3
        Printing.PFontItalic = False
        Printing.PFontBold = False
        ' J = 0 means a fresh report: print the expenses heading and zero every running total. A
        ' resumed call arrives with J already past 0, so this heading and these resets happen only
        ' on the first page.
        If J = 0 Then
            Printing.PFontSize = 10
            Printing.PFontItalic = True
            Printing.PFontBold = True
            rubb = "** EXPENSES **"
            Call PrintText(e, rubb, 5, x, True)
            Printing.PFontSize = 8
            x = x + 18
            Printing.PFontItalic = False
            Printing.PFontBold = False
            ' negtot gathers the Debit column and postot the Credit column. subtot is the current
            ' group's signed total, tot the section total and Gtot the grand total.
            postot = 0
            negtot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            ' Stage 1 starts at group H = 1 and category I = 1.
            J = 1
            H = 1
            I = 1
        End If
        ' Stage 1 lists expense categories 1 to 100 group by group. The outer loop runs groups 1
        ' to 5, and the inner loop scans every category for the current group, so a category
        ' prints under whichever group its catgroup0 names.
        If J = 1 Then               ''''expenses
            Do While H <= 5
                Do While I <= 100
                    ' Font size and weight are set on every pass because subtotal lines change
                    ' them, and on a resumed page the last settings came from the headings.
                    Printing.PFontSize = 8
                    Printing.PFontBold = False
                    ' Only categories in the current group with a nonzero amount in column 13 of
                    ' catXtot print. Other categories take no vertical space.
                    If Val(cat0(I).catgroup0) = H And catXtot(I, 13) <> 0 Then
                        rubb = (Trim$(Str(I)))
                        Call PrintText(e, rubb, 5, x, True)
                        ' A name of XXX prints a dotted filler instead, at z + 20 = 25.
                        If Trim$(cat0(I).catnam0) <> "XXX" Then
                            Call PrintText(e, cat0(I).catnam0, 25, x, True)
                        Else
                            rubb = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                            Call PrintText(e, rubb, z + 20, x, True)
                        End If
                        ' The Code column text is the group label, the four Field values joined by
                        ' commas, then catper0 after a hyphen. Each of the five If pairs builds
                        ' and prints this text for one group code.
                        If cat0(I).catgroup0 = "1" Then rubb = _
                        "General" & "-" & Trim$(cat0(I).Field10) & "," & Trim$(cat0(I).Field20) & "," & Trim$(cat0(I).Field30) & "," & Trim$(cat0(I).Field40) & "-" & Trim$(cat0(I).catper0)
                        If cat0(I).catgroup0 = "1" Then Call PrintText(e, rubb, 220, x, True)
                        If cat0(I).catgroup0 = "2" Then rubb = _
                        "Sales" & "-" & Trim$(cat0(I).Field10) & "," & Trim$(cat0(I).Field20) & "," & Trim$(cat0(I).Field30) & "," & Trim$(cat0(I).Field40) & "-" & Trim$(cat0(I).catper0)
                        If cat0(I).catgroup0 = "2" Then Call PrintText(e, rubb, 220, x, True)
                        If cat0(I).catgroup0 = "3" Then rubb = _
                        "Capital" & "-" & Trim$(cat0(I).Field10) & "," & Trim$(cat0(I).Field20) & "," & Trim$(cat0(I).Field30) & "," & Trim$(cat0(I).Field40) & "-" & Trim$(cat0(I).catper0)

                        If cat0(I).catgroup0 = "3" Then Call PrintText(e, rubb, 220, x, True)
                        If cat0(I).catgroup0 = "4" Then rubb = _
                        "Miscs" & "-" & Trim$(cat0(I).Field10) & "," & Trim$(cat0(I).Field20) & "," & Trim$(cat0(I).Field30) & "," & Trim$(cat0(I).Field40) & "-" & Trim$(cat0(I).catper0)

                        If cat0(I).catgroup0 = "4" Then Call PrintText(e, rubb, 220, x, True)
                        If cat0(I).catgroup0 = "5" Then rubb = _
                        "Taxes" & "-" & Trim$(cat0(I).Field10) & "," & Trim$(cat0(I).Field20) & "," & Trim$(cat0(I).Field30) & "," & Trim$(cat0(I).Field40) & "-" & Trim$(cat0(I).catper0)

                        If cat0(I).catgroup0 = "5" Then Call PrintText(e, rubb, 220, x, True)
                        ' Expenses are subtracted, so group subtotals come out negative while the
                        ' Debit column gets the positive amount. Example: an amount of 200 makes
                        ' subtot -200, adds 200 to negtot and prints 200 at 450.
                        subtot = subtot - catXtot(I, 13)
                        temptot = catXtot(I, 13)
                        negtot = negtot + temptot

                        rubb = Format(temptot, "currency")
                        Call PrintText(e, rubb, 450, x, False)
                        x = x + 12
                    End If
                    I = I + 1
                    If x > 1050 Then
                        pageNum = pageNum + 1
                        GoTo dopage
                    End If
                Loop
                ' A group with nothing printed leaves subtot at 0 and gets no total line.
                If subtot <> 0 Then
                    Printing.PFontSize = 10
                    Printing.PFontBold = False
                    If H = 1 Then
                        rubb = "TOTAL GENERAL EXPENSES"
                        Call PrintText(e, rubb, 5, x, True)
                    End If
                    If H = 2 Then
                        rubb = "TOTAL COST OF SALES"
                        Call PrintText(e, rubb, 5, x, True)
                    End If
                    If H = 3 Then
                        rubb = "TOTAL CAPITAL PURCHASES"
                        Call PrintText(e, rubb, 5, x, True)
                    End If
                    If H = 4 Then
                        rubb = "TOTAL MISCELLANEOUS EXPENSES"
                        Call PrintText(e, rubb, 5, x, True)
                    End If
                    If H = 5 Then
                        rubb = "TOTAL OTHER TAX PAYMENTS"
                        Call PrintText(e, rubb, 5, x, True)
                    End If
                    ' The group total goes in the Sub Total column, for example -200 for the
                    ' single row above.
                    rubb = Format(subtot, "currency")
                    Call PrintText(e, rubb, 640, x, False)
                    x = x + 15
                    Call PrintLine(e, 0, x, 640, x)
                    x = x + 5
                End If
' Every group's subtotal is folded into both tot and Gtot and then cleared.
SkipTotal:      Gtot = Gtot + subtot
                tot = tot + subtot
                subtot = 0
                ' After group 4, a running line shows tot for groups 1 to 4, before group 5 is
                ' added.
                If H = 4 Then
                    Printing.PFontBold = True
                    rubb = "EXTAX BUSINESS EXPENSES TOTAL"
                    Call PrintText(e, rubb, 5, x, True)
                    rubb = Format(tot, "currency")
                    Call PrintText(e, rubb, 640, x, False)
                    Printing.PFontBold = False
                    x = x + 15
                    Call PrintLine(e, 0, x, 640, x)
                    x = x + 5
                End If
                ' The next group starts again from category 1, since categories of any group can
                ' sit anywhere in 1 to 100.
                H = H + 1
                I = 1
            Loop
            ' J = 2 is set only after all five groups, so a page break inside the loops resumes in
            ' stage 1.
            J = 2
        End If

        ' Stage 2 reports the tax held against expenses, from row 151 of catXtax. The sign decides
        ' the column: a positive value is a debit, and a negative one is flipped into Credit.
        ' Example: -30 prints 30 under Credit and leaves subtot at +30.
        If J = 2 Then
            rubb = "G.S.TAX IN BUSINESS EXPENSES"
            Call PrintText(e, rubb, 5, x, True)
            subtot = 0
            ' As with expense categories, the row is subtracted into subtot.
            subtot = subtot - catXtax(151, 13)
            temptot = catXtax(151, 13)
            If temptot < 0 Then
                temptot = 0 - temptot
                postot = postot + temptot
                rubb = Format(temptot, "currency")
                Call PrintText(e, rubb, 540, x, False)
            Else
                negtot = negtot + temptot
                rubb = Format(temptot, "currency")
                Call PrintText(e, rubb, 450, x, False)
            End If
SkipTax:    rubb = Format(subtot, "currency")
            Call PrintText(e, rubb, 640, x, False)
            ' The tax joins tot and Gtot, so the gross figure in stage 3 includes it.
            Gtot = Gtot + subtot
            tot = tot + subtot
            x = x + 15
            Call PrintLine(e, 0, x, 640, x)
            x = x + 5
            J = 3
        End If
        ' Stage 3 prints gross expenses, which is tot after the five groups and the tax row. J
        ' advances before the page check, so a break here resumes at stage 4 without repeating
        ' this line.
        If J = 3 Then
            Printing.PFontBold = True
            rubb = "GROSS BUSINESS EXPENSES"
            Call PrintText(e, rubb, 5, x, True)
            rubb = Format(tot, "currency")
            Call PrintText(e, rubb, 640, x, False)
            Printing.PFontBold = False
            x = x + 15
            Call PrintLine(e, 0, x, 640, x)
            x = x + 5
            J = 4
            If x > 1050 Then
                pageNum = pageNum + 1
                GoTo dopage
            End If
        End If
        ' Stage 4 adds drawings from row 151 of catper with the same rules as the tax row. The
        ' value is subtracted into subtot, a positive value goes to Debit and a negative one is
        ' flipped to Credit.
        If J = 4 Then
            Printing.PFontSize = 8
            Printing.PFontBold = False
            rubb = "PERSONAL (DRAWINGS)"
            Call PrintText(e, rubb, 5, x, True)
            subtot = 0
            subtot = subtot - catper(151, 13)
            temptot = catper(151, 13)
            If temptot < 0 Then
                temptot = 0 - temptot
                postot = postot + temptot
                rubb = Format(temptot, "currency")
                Call PrintText(e, rubb, 540, x, False)
            Else
                negtot = negtot + temptot
                rubb = Format(temptot, "currency")
                Call PrintText(e, rubb, 450, x, False)
            End If
SkipPersonal: rubb = Format(subtot, "currency")
            Call PrintText(e, rubb, 640, x, False)
            Gtot = Gtot + subtot
            tot = tot + subtot
            x = x + 15
            Call PrintLine(e, 0, x, 640, x)
            x = x + 5
            J = 5
            If x > 1050 Then
                pageNum = pageNum + 1
                GoTo dopage
            End If
        End If
        ' Stage 5 closes the expense side at the Total column. temprub keeps the expense total
        ' because tot is cleared here for the income side and stage 11 prints the figure again.
        If J = 5 Then
            Printing.PFontBold = True
            rubb = "TOTAL EXPENSES"
            Call PrintText(e, rubb, 5, x, True)
            rubb = Format(tot, "currency")
            Call PrintText(e, rubb, 760, x, False)
            temprub = tot
            Printing.PFontBold = False
            x = x + 15
            tot = 0
            subtot = 0
            Printing.PDrawWidth = 1
            Call PrintLine(e, 0, x, 765, x)
            Printing.PDrawWidth = 0.25
            x = x + 5
            J = 6
            If x > 1050 Then
                pageNum = pageNum + 1
                GoTo dopage
            End If
        End If
        ' Stage 6 starts the income side under a stricter limit of 1020. Past that, the page
        ' closes and the income heading prints on the next page.
        If J = 6 Then
            If x > 1020 Then
                pageNum = pageNum + 1
                GoTo dopage
            End If
            ' x is backed up 5 before this rule, so the rule sits 5 above the heading text.
            x = x - 5
            Printing.PFontItalic = True
            Printing.PFontBold = True
            Printing.PFontSize = 10
            Call PrintLine(e, 0, x, 765, x)
            x = x + 5
            rubb = "** INCOME **"
            Call PrintText(e, rubb, 5, x, True)
            Printing.PFontSize = 8
            x = x + 18
            Printing.PFontItalic = False
            Printing.PFontBold = False
            tot = 0
            subtot = 0
            I = 101
            H = 1
            J = 7
        End If  ''' income
        ' Stage 7 mirrors stage 1 for income, with the same group and skip rules. Amounts are
        ' added instead, so subtot is positive and the values go to the Credit column at 540.
        If J = 7 Then      'income
            Do While H <= 5
                Do While I <= 150
                    Printing.PFontSize = 8
                    Printing.PFontBold = False
                    If Val(cat0(I).catgroup0) = H And catXtot(I, 13) <> 0 Then
                        rubb = (Trim$(Str(I)))
                        Call PrintText(e, rubb, 5, x, True)

                        If Trim$(cat0(I).catnam0) <> "XXX" Then
                            Call PrintText(e, cat0(I).catnam0, 25, x, True)
                        Else
                            rubb = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                            Call PrintText(e, rubb, z + 20, x, True)
                        End If
                        If cat0(I).catgroup0 = "1" Then rubb = _
                        "General" & "-" & Trim$(cat0(I).Field10) & "," & Trim$(cat0(I).Field20) & "," & Trim$(cat0(I).Field30) & "," & Trim$(cat0(I).Field40) & "-" & Trim$(cat0(I).catper0)

                        If cat0(I).catgroup0 = "1" Then Call PrintText(e, rubb, 220, x, True)
                        If cat0(I).catgroup0 = "2" Then rubb = _
                        "Sales" & "-" & Trim$(cat0(I).Field10) & "," & Trim$(cat0(I).Field20) & "," & Trim$(cat0(I).Field30) & "," & Trim$(cat0(I).Field40) & "-" & Trim$(cat0(I).catper0)

                        If cat0(I).catgroup0 = "2" Then Call PrintText(e, rubb, 220, x, True)
                        If cat0(I).catgroup0 = "3" Then rubb = _
                        "Capital" & "-" & Trim$(cat0(I).Field10) & "," & Trim$(cat0(I).Field20) & "," & Trim$(cat0(I).Field30) & "," & Trim$(cat0(I).Field40) & "-" & Trim$(cat0(I).catper0)

                        If cat0(I).catgroup0 = "3" Then Call PrintText(e, rubb, 220, x, True)
                        If cat0(I).catgroup0 = "4" Then rubb = _
                        "Miscs" & "-" & Trim$(cat0(I).Field10) & "," & Trim$(cat0(I).Field20) & "," & Trim$(cat0(I).Field30) & "," & Trim$(cat0(I).Field40) & "-" & Trim$(cat0(I).catper0)

                        If cat0(I).catgroup0 = "4" Then Call PrintText(e, rubb, 220, x, True)
                        If cat0(I).catgroup0 = "5" Then rubb = _
                        "Taxes" & "-" & Trim$(cat0(I).Field10) & "," & Trim$(cat0(I).Field20) & "," & Trim$(cat0(I).Field30) & "," & Trim$(cat0(I).Field40) & "-" & Trim$(cat0(I).catper0)

                        If cat0(I).catgroup0 = "5" Then Call PrintText(e, rubb, 220, x, True)
                        ' Example: an income amount of 500 makes subtot +500 and adds 500 to
                        ' postot.
                        subtot = subtot + catXtot(I, 13)
                        temptot = catXtot(I, 13)
                        postot = postot + temptot

                        rubb = Format(temptot, "currency")
                        Call PrintText(e, rubb, 540, x, False)
                        x = x + 12
                    End If
                    I = I + 1
                    If x > 1050 Then
                        pageNum = pageNum + 1
                        GoTo dopage
                    End If
                Loop
NoBreakk1:      Printing.PFontSize = 8
                Printing.PFontBold = False
                If subtot <> 0 Then
                    If H = 1 Then
                        rubb = "TOTAL GENERAL INCOME"
                        Call PrintText(e, rubb, 5, x, True)
                    End If
                    If H = 2 Then
                        rubb = "TOTAL SALES INCOME"
                        Call PrintText(e, rubb, 5, x, True)
                    End If
                    If H = 3 Then
                        rubb = "TOTAL CAPITAL SALES"
                        Call PrintText(e, rubb, 5, x, True)
                    End If
                    If H = 4 Then
                        rubb = "TOTAL MISCELLANEOUS INCOME"
                        Call PrintText(e, rubb, 5, x, True)
                    End If
                    If H = 5 Then
                        rubb = "TOTAL OTHER TAX REFUNDS"
                        Call PrintText(e, rubb, 5, x, True)
                    End If
                    rubb = Format(subtot, "currency")
                    Call PrintText(e, rubb, 640, x, False)
                    x = x + 15
                    Call PrintLine(e, 0, x, 640, x)
                    x = x + 5
                End If
                ' The group subtotal is folded into tot and Gtot, then cleared.
                Gtot = Gtot + subtot
                tot = tot + subtot
                subtot = 0
                ' After group 4, the running line shows income tot for groups 1 to 4.
                If H = 4 Then
                    Printing.PFontBold = True
                    rubb = "EXTAX BUSINESS INCOME TOTAL"
                    Call PrintText(e, rubb, 5, x, True)
                    rubb = Format(tot, "currency")
                    Call PrintText(e, rubb, 640, x, False)
                    Printing.PFontBold = False
                    x = x + 15
                    Call PrintLine(e, 0, x, 640, x)
                    x = x + 5
                End If
                H = H + 1
                ' The next group rescans from 101.
                I = 101
            Loop
            J = 8
        End If
        ' Stage 8 takes income tax from row 152 of catXtax, with signs opposite to stage 2. The
        ' value is added into subtot, a positive value goes to Credit and a negative one is
        ' flipped to Debit.
        If J = 8 Then
            rubb = "G.S.TAX IN BUSINESS INCOME"
            Call PrintText(e, rubb, 5, x, True)
            subtot = 0
            subtot = subtot + catXtax(152, 13)
            temptot = catXtax(152, 13)
            If temptot < 0 Then
                temptot = 0 - temptot
                negtot = negtot + temptot
                rubb = Format(temptot, "currency")
                Call PrintText(e, rubb, 450, x, False)
            Else
                postot = postot + temptot
                rubb = Format(temptot, "currency")
                Call PrintText(e, rubb, 540, x, False)
            End If
SkipTax2:   rubb = Format(subtot, "currency")
            Call PrintText(e, rubb, 640, x, False)
            Gtot = Gtot + subtot
            tot = tot + subtot
            x = x + 15
            Call PrintLine(e, 0, x, 640, x)
            x = x + 5
            J = 9
        End If
        ' Stage 9 prints gross income. J advances before the page check, as in stage 3.
        If J = 9 Then
            Printing.PFontBold = True
            rubb = "GROSS BUSINESS INCOME"
            Call PrintText(e, rubb, 5, x, True)
            rubb = Format(tot, "currency")
            Call PrintText(e, rubb, 640, x, False)
            Printing.PFontBold = False
            x = x + 15
            Call PrintLine(e, 0, x, 640, x)
            x = x + 5
            J = 10
            If x > 1050 Then
                pageNum = pageNum + 1
                GoTo dopage
            End If
        End If
        ' Stage 10 adds row 152 of catper, labelled as a personal injection, with the income sign
        ' rules of stage 8.
        If J = 10 Then
            Printing.PFontSize = 8
            Printing.PFontBold = False
            rubb = "PERSONAL INJECTION"
            Call PrintText(e, rubb, 5, x, True)
            subtot = 0
            subtot = subtot + catper(152, 13)
            temptot = catper(152, 13)
            If temptot < 0 Then
                temptot = 0 - temptot
                negtot = negtot + temptot
                rubb = Format(temptot, "currency")
                Call PrintText(e, rubb, 450, x, False)
            Else
                postot = postot + temptot
                rubb = Format(temptot, "currency")
                Call PrintText(e, rubb, 540, x, False)
            End If
SkipPers2:  rubb = Format(subtot, "currency")
            Call PrintText(e, rubb, 640, x, False)
            Gtot = Gtot + subtot
            tot = tot + subtot
            x = x + 15
            Call PrintLine(e, 0, x, 640, x)
            x = x + 5
            J = 11
            If x > 1050 Then
                pageNum = pageNum + 1
                GoTo dopage
            End If
        End If
        ' Stage 11 prints the negated expense total from temprub beside the income total. Example:
        ' expenses tot of -600 and income 1,000 print 600 under Debit and 1,000 under Credit, then
        ' 1,000 as total income.
        If J = 11 Then
            rubb = Format(0 - temprub, "currency")
            Call PrintText(e, rubb, 450, x, False)
            rubb = Format(tot, "currency")
            Call PrintText(e, rubb, 540, x, False)
            x = x + 5
            Printing.PFontBold = True
            Printing.PFontSize = 8
            rubb = "TOTAL INCOME"
            Call PrintText(e, rubb, 5, x, True)
            rubb = Format(tot, "currency")
            Call PrintText(e, rubb, 760, x, False)
            Printing.PFontBold = False
            x = x + 15
            Printing.PDrawWidth = 1
            Call PrintLine(e, 0, x, 765, x)
            x = x + 5
            Printing.PDrawWidth = 0.25
            J = 12
        End If
        ' The banks heading needs x at most 1000. Otherwise the page closes and the heading opens
        ' the next one.
        If J = 12 Then
            If x > 1000 Then
                pageNum = pageNum + 1
                GoTo dopage
            End If
            Printing.PFontItalic = True
            Printing.PFontBold = True
            Printing.PFontSize = 10
            rubb = "** BANKS **"
            Call PrintText(e, rubb, 5, x, True)
            rubb = "Assets"
            Call PrintText(e, rubb, 440, x, False)
            rubb = "Liabilities"
            Call PrintText(e, rubb, 535, x, False)
            Printing.PFontSize = 8
            x = x + 3
            rubb = "START BALANCE"
            Call PrintText(e, rubb, 210, x, False)
            rubb = "BANK BALANCE"
            Call PrintText(e, rubb, 355, x, False)
            x = x + 17
            Printing.PFontItalic = False
            Printing.PFontBold = False
            tot = 0
            subtot = 0
            I = 1
            H = 1
            J = 13
        End If
        Static bnegtot, bpostot As Decimal
        If J = 13 Then
            ' They are cleared only when the loop starts from the first bank, so a resumed call
            ' keeps the amounts already counted.
            If I = 1 Then
                bnegtot = 0
                bpostot = 0
            End If
            ' Bank slots run 1 to 20. The page check comes first in each pass, so a break resumes
            ' at the same slot before it has been printed.
            Do While I <= 20
                If x > 1050 Then
                    pageNum = pageNum + 1
                    GoTo dopage
                End If
                Printing.PFontSize = 8
                Printing.PFontBold = False
                ' A bank prints only when it has movement in banktot or a start balance in start0,
                ' which is text read with Val.
                If banktot(I) <> 0 Or Val(start0(I)) <> 0 Then
                    Call PrintText(e, bank0(I).bankname0, 5, x, True)
                    ' The start balance prints at 215 and the closing balance, start plus
                    ' movement, at 360. Example: a start of 1,000 and banktot of -250 print 1,000
                    ' and 750.
                    rubb = Format(Val(start0(I)), "currency")
                    Call PrintText(e, rubb, 215, x, False)
                    tot = tot + CDec(Val(start0(I)))
                    rubb = Format(Val(start0(I)) + banktot(I), "currency")
                    Call PrintText(e, rubb, 360, x, False)

                    subtot = subtot + banktot(I)
                    temptot = banktot(I)
                    ' Sign handling is the reverse of the income rows: a negative banktot is
                    ' flipped into Credit and a positive one goes to Debit. Example: -250 adds 250
                    ' to postot and bpostot.
                    If temptot < 0 Then
                        temptot = 0 - temptot
                        postot = postot + temptot
                        bpostot = bpostot + temptot
                        rubb = Format(temptot, "currency")
                        Call PrintText(e, rubb, 540, x, False)
                    Else
                        negtot = negtot + temptot
                        bnegtot = bnegtot + temptot
                        rubb = Format(temptot, "currency")
                        Call PrintText(e, rubb, 450, x, False)
                    End If

                    x = x + 12
                End If
                I = I + 1
            Loop
            ' These short underlines sit under the four bank amount columns before the totals row.
            Call PrintLine(e, 130, x, 215, x)
            Call PrintLine(e, 275, x, 360, x)
            Call PrintLine(e, 375, x, 450, x)
            Call PrintLine(e, 465, x, 541, x)
            x = x + 5
            Printing.PFontBold = True
            ' The totals row shows the start balances, the closing balances (subtot + tot), the
            ' net movement at 760 and 640, and the banks' own Debit and Credit sums.
            rubb = Format(tot, "currency")
            Call PrintText(e, rubb, 215, x, False)
            rubb = Format(subtot + tot, "currency")
            Call PrintText(e, rubb, 360, x, False)

            rubb = Format(subtot, "currency")
            Call PrintText(e, rubb, 760, x, False)
            rubb = Format(bnegtot, "currency")
            Call PrintText(e, rubb, 450, x, False)
            rubb = Format(bpostot, "currency")
            Call PrintText(e, rubb, 540, x, False)
            Printing.PFontBold = False
            rubb = Format(subtot, "currency")
            Call PrintText(e, rubb, 640, x, False)
' Subtracting the net bank movement from Gtot gives the trial balance figure. Example: income of
' 1,000 and expenses of 600 leave Gtot at 400, and bank movements summing to 400 bring it to 0.
ContBank:   Gtot = Gtot - subtot
            x = x + 15
            Printing.PDrawWidth = 1
            Call PrintLine(e, 0, x, 765, x)
            x = x + 5
            Printing.PFontItalic = True
            Printing.PFontBold = True
            Printing.PFontSize = 10
            rubb = "*TRIAL BALANCE TO BANKS*"
            Call PrintText(e, rubb, 5, x, True)
            Printing.PFontItalic = False
            Printing.PFontSize = 8
            x = x + 2
            ' Here negtot and postot are the Debit and Credit sums of every stage so far.
            rubb = Format(negtot, "currency")
            Call PrintText(e, rubb, 450, x, False)
            rubb = Format(postot, "currency")
            Call PrintText(e, rubb, 540, x, False)
            rubb = Format(Gtot, "currency")
            Call PrintText(e, rubb, 760, x, False)

            x = x + 18
            Printing.PFontBold = False
            Call PrintLine(e, 0, x, 765, x)
            x = x + 5
            J = 14
        End If

        '' debtors and credtisors
        If debcredYes = 6 Or stockYes = 6 Then
            ' Stages 14 to 18 run only when debcredYes or stockYes is 6. Otherwise the Else below
            ' ends the report after the banks. The section starts only with x at most 900, or else
            ' on a new page.
            If J = 14 Then
                If x > 900 Then
                    pageNum = pageNum + 1
                    GoTo dopage
                End If
                Printing.PFontBold = True
                Printing.PFontItalic = True
                Printing.PFontSize = 11
                x = x + 25
                rubb = "Other Trading Balances"
                Call PrintText(e, rubb, 5, x, True)
                rubb = "Amounts"
                Call PrintText(e, rubb, 245, x, True)
                rubb = "Debit"
                Call PrintText(e, rubb, 380, x, True)
                rubb = "Credit"
                Call PrintText(e, rubb, 470, x, True)
                rubb = "Sub Total"
                Call PrintText(e, rubb, 550, x, True)
                rubb = "Total"
                Call PrintText(e, rubb, 685, x, True)
                Printing.PFontSize = 8
                x = x + 19
                Call PrintLine(e, 0, x, 765, x)
                x = x + 5
                Printing.PDrawWidth = 0.25
                Printing.PFontItalic = False
                ' negtot and postot restart, so this section's Debit and Credit sums leave out the
                ' trial balance figures.
                negtot = 0
                postot = 0
                ' subtot + tot is the total closing bank balance from stage 13, and it becomes the
                ' starting Gtot. A negative total is labelled liabilities and shown as a positive
                ' Debit, and a positive one is labelled assets under Credit.
                temptot = subtot + tot

                Gtot = subtot + tot
                If temptot < 0 Then
                    temptot = 0 - temptot
                    negtot = negtot + temptot
                    rubb = "BANK TOTAL LIABILITIES"
                    Call PrintText(e, rubb, 5, x, True)
                    rubb = Format(Gtot, "currency")
                    Call PrintText(e, rubb, 760, x, False)
                    Printing.PFontBold = False
                    rubb = Format(temptot, "currency")
                    Call PrintText(e, rubb, 450, x, False)
                Else
                    postot = postot + temptot
                    rubb = "BANK TOTAL ASSETS"
                    Call PrintText(e, rubb, 5, x, True)
                    rubb = Format(Gtot, "currency")
                    Call PrintText(e, rubb, 760, x, False)
                    Printing.PFontBold = False
                    rubb = Format(temptot, "currency")
                    Call PrintText(e, rubb, 540, x, False)
                End If
                Printing.PFontItalic = False
                x = x + 15
                Call PrintLine(e, 0, x, 765, x)
                ' tot and subtot are cleared so the debtor and creditor stages sum only their own
                ' rows.
                tot = 0
                subtot = 0
                J = 15
            End If

            ' Stage 15 prints stock only when stockYes is 6, but J advances either way. Slot 21 of
            ' start0 holds the stock start value, and the variation is totstock minus it. Example:
            ' a start of 4,000 and totstock of 4,500 show a variation of 500, and 4,500 is added
            ' to Gtot.
            If J = 15 Then
                If stockYes = 6 Then
                    If x > 1020 Then
                        pageNum = pageNum + 1
                        GoTo dopage
                    End If
                    Printing.PFontBold = True
                    Printing.PFontItalic = True
                    x = x + 5
                    Printing.PFontSize = 10
                    rubb = "** STOCK INVENTORY **"
                    Call PrintText(e, rubb, 5, x, True)
                    x = x + 15
                    Printing.PFontSize = 8
                    Printing.PFontItalic = False
                    Printing.PFontBold = False
                    rubb = "Stock year start total"
                    Call PrintText(e, rubb, 5, x, True)
                    rubb = Format(Val(start0(21)), "currency")
                    Call PrintText(e, rubb, 360, x, False)
                    x = x + 12
                    rubb = "Stock Variation"
                    Call PrintText(e, rubb, 5, x, True)
                    rubb = Format(totstock - Val(start0(21)), "currency")
                    Call PrintText(e, rubb, 360, x, False)
                    x = x + 12
                    Printing.PFontBold = True
                    rubb = "Stock current inventory"
                    Call PrintText(e, rubb, 5, x, True)

                    ' Current stock joins Gtot. A positive value goes to Credit and a negative one
                    ' is flipped to Debit.
                    Gtot = Gtot + totstock
                    temptot = totstock
                    Printing.PFontBold = False
                    If temptot < 0 Then
                        temptot = 0 - temptot
                        negtot = negtot + temptot
                        rubb = Format(temptot, "currency")
                        Call PrintText(e, rubb, 450, x, False)
                    Else
                        postot = postot + temptot
                        rubb = Format(temptot, "currency")
                        Call PrintText(e, rubb, 540, x, False)
                    End If
                    rubb = Format(totstock, "currency")
                    Call PrintText(e, rubb, 640, x, False)
                    x = x + 15
                    Call PrintLine(e, 0, x, 640, x)
                End If
                J = 16
            End If

            ' Stage 16 prints debtors only when debcredYes is 6. Its page check runs even when the
            ' block is skipped.
            If J = 16 Then
                If x > 1020 Then
                    pageNum = pageNum + 1
                    GoTo dopage
                End If
                If debcredYes = 6 Then
                    Printing.PFontBold = True
                    Printing.PFontItalic = True
                    x = x + 5
                    Printing.PFontSize = 10
                    rubb = "** DEBITORS & CREDITORS **"
                    Call PrintText(e, rubb, 5, x, True)
                    x = x + 15
                    Printing.PFontSize = 8
                    Printing.PFontItalic = False
                    Printing.PFontBold = False
                    rubb = "Ex-Tax Income not recieved"
                    Call PrintText(e, rubb, 5, x, True)

                    ' The debtors' ex-tax amount and their tax are each added to Gtot and subtot.
                    ' Positive values go under Credit.
                    Gtot = Gtot + debXtot
                    subtot = subtot + debXtot
                    temptot = debXtot
                    If temptot < 0 Then
                        temptot = 0 - temptot
                        negtot = negtot + temptot
                        rubb = Format(temptot, "currency")
                        Call PrintText(e, rubb, 450, x, False)
                    Else
                        postot = postot + temptot
                        rubb = Format(temptot, "currency")
                        Call PrintText(e, rubb, 540, x, False)
                    End If
                    x = x + 12
                    rubb = "Income GST not recieved"
                    Call PrintText(e, rubb, 5, x, True)

                    Gtot = Gtot + debtottax
                    subtot = subtot + debtottax
                    temptot = debtottax
                    If temptot < 0 Then
                        temptot = 0 - temptot
                        negtot = negtot + temptot
                        rubb = Format(temptot, "currency")
                        Call PrintText(e, rubb, 450, x, False)
                    Else
                        postot = postot + temptot
                        rubb = Format(temptot, "currency")
                        Call PrintText(e, rubb, 540, x, False)
                    End If
                    x = x + 12
                    Printing.PFontBold = True
                    ' The sum of both debtor figures goes in the Sub Total column.
                    rubb = "TOTAL DEBITORS INVOICES"
                    Call PrintText(e, rubb, 5, x, True)
                    rubb = Format(debXtot + debtottax, "currency")
                    Call PrintText(e, rubb, 640, x, False)
                    Printing.PFontBold = False
                    x = x + 15
                    Call PrintLine(e, 0, x, 640, x)
                End If
                J = 17
            End If

            ' Stage 17 subtracts the creditors' ex-tax amount and tax. Positive creditor values go
            ' to Debit and negative ones are flipped to Credit.
            If J = 17 Then
                If x > 1050 Then
                    pageNum = pageNum + 1
                    GoTo dopage
                End If
                If debcredYes = 6 Then
                    Printing.PFontSize = 8
                    Printing.PFontBold = False
                    x = x + 5
                    rubb = "Ex-Tax Expenses not paid"
                    Call PrintText(e, rubb, 5, x, True)

                    Gtot = Gtot - credXtot
                    subtot = subtot - credXtot
                    temptot = credXtot
                    If temptot < 0 Then
                        temptot = 0 - temptot
                        postot = postot + temptot
                        rubb = Format(temptot, "currency")
                        Call PrintText(e, rubb, 540, x, False)
                    Else
                        negtot = negtot + temptot
                        rubb = Format(temptot, "currency")
                        Call PrintText(e, rubb, 450, x, False)
                    End If
                    x = x + 12
                    rubb = "Expenses GST not paid"
                    Call PrintText(e, rubb, 5, x, True)

                    Gtot = Gtot - credtottax
                    subtot = subtot - credtottax
                    temptot = credtottax
                    If temptot < 0 Then
                        temptot = 0 - temptot
                        postot = postot + temptot
                        rubb = Format(temptot, "currency")
                        Call PrintText(e, rubb, 540, x, False)
                    Else
                        negtot = negtot + temptot
                        rubb = Format(temptot, "currency")
                        Call PrintText(e, rubb, 450, x, False)
                    End If
                    x = x + 12
                    Printing.PFontBold = True
                    rubb = "TOTAL CREDITORS BILLS"
                    Call PrintText(e, rubb, 5, x, True)
                    ' The creditors' total is shown negated, so 300 and 30 print as -330.
                    rubb = Format(0 - (credXtot + credtottax), "currency")
                    Call PrintText(e, rubb, 640, x, False)
                    x = x + 15
                    Call PrintLine(e, 0, x, 640, x)
                    x = x + 5
                    ' subtot is debtors minus creditors here, since stage 14 cleared it and stage
                    ' 15 leaves it alone. Example: debtors of 1,100 and creditors of 330 give 770.
                    rubb = "DEBTORS & CREDITORS VARIATION"
                    Call PrintText(e, rubb, 5, x, True)
                    rubb = Format(subtot, "currency")
                    Call PrintText(e, rubb, 760, x, False)
                    Printing.PFontBold = False
                    x = x + 15
                    Call PrintLine(e, 0, x, 765, x)
                    x = x + 5
                End If
                J = 18
            End If

            ' Stage 18 labels Gtot as liabilities when negative and as assets otherwise, prints
            ' this section's Debit and Credit sums, then draws a double rule.
            If J = 18 Then
                If x > 1050 Then
                    pageNum = pageNum + 1
                    GoTo dopage
                End If
                Printing.PFontBold = True
                Printing.PFontSize = 8
                If Gtot < 0 Then
                    rubb = "TOTAL CURRENT LIABILITIES"
                    Call PrintText(e, rubb, 5, x, True)
                    rubb = Format(Gtot, "currency")
                    Call PrintText(e, rubb, 760, x, False)
                Else
                    rubb = "TOTAL CURRENT ASSETS"
                    Call PrintText(e, rubb, 5, x, True)
                    rubb = Format(Gtot, "currency")
                    Call PrintText(e, rubb, 760, x, False)
                End If
                rubb = Format(negtot, "currency")
                Call PrintText(e, rubb, 450, x, False)
                rubb = Format(postot, "currency")
                Call PrintText(e, rubb, 540, x, False)
                x = x + 15
                Printing.PDrawWidth = 1
                Call PrintLine(e, 0, x, 765, x)
                x = x + 5
                Call PrintLine(e, 0, x, 765, x)
                Printing.PDrawWidth = 0.25
                ' Every total and J return to 0, so the next call starts a fresh report at the
                ' expenses heading.
                tot = 0
                subtot = 0
                negtot = 0
                postot = 0
                Gtot = 0
                J = 0
            End If
        Else
            ' Without stock or debtor and creditor reporting, the report ends after the banks and
            ' J and the main sums reset here. tot and subtot are left as they are, and stage 0
            ' clears them when the next report begins.
            J = 0
            Gtot = 0
            postot = 0
            negtot = 0
            temptot = 0
        End If
        ' Reaching here means the report is finished. pageNum = 0 makes dopage draw the closing
        ' rule instead of the continuation note.
        pageNum = 0
' dopage closes every page. It is reached both by falling through at the end and by each
' page-break GoTo, and it draws the vertical column rules from 99 down to the current x.
dopage:
        Printing.PDrawWidth = 1
        Call PrintLine(e, 0, 99, 0, x)  ' this the left down reign
        Printing.PDrawWidth = 0.25
        Call PrintLine(e, 215, 99, 215, x)
        Call PrintLine(e, 360, 99, 360, x)
        Call PrintLine(e, 450, 99, 450, x)
        Call PrintLine(e, 540, 99, 540, x)
        Call PrintLine(e, 640, 99, 640, x)
        Printing.PDrawWidth = 1
        Call PrintLine(e, 765, 99, 765, x) ' this the right down reign
        If pageNum > 0 Then
            Printing.PDrawWidth = 0.25
            Call PrintLine(e, 0, x, 765, x)
            x = x + 10
            rubb = "*** MORE ON NEXT PAGE ***"
            Call PrintText(e, rubb, 5, x, True)
            Exit Sub
        End If
        ' On the final page, a bottom rule closes the table.
        Call PrintLine(e, 0, x, 765, x)
        Printing.PDrawWidth = 0.25
        Exit Sub
' The error handler shows the error number and text, then clears pageNum so no continuation is
' signalled.
there:
        MsgBox(" Error in document " + Str(Err.Number) + Err.Description)
        pageNum = 0
        Exit Sub

    End Sub

#End Region


#End Region


End Class
End Namespace
