Imports DigitalDocumentCreation.Printing

Namespace Ledger
Partial Public Class viewform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints one page per call, and e is only passed on to the drawing helpers. The value of J on
    ''' entry decides what appears: 0 starts a new report, and any other value resumes the stage
    ''' left by the previous page. Amounts sit at fixed x positions: 450 and 540 for the debit-side
    ''' and credit-side figures, 640 for group subtotals, 760 for section totals, and 215 and 360
    ''' for bank start and closing balances. These match the vertical rules drawn at TheEnd.
    ''' </summary>
    Public Sub balance(ByVal e)
        'trial balance sheet
        On Error GoTo ErrAttach

        ' The title box is printed on every page, including continuation pages, with taxyear
        ' appended to the title text.
        Rub = "Trial Balance Sheet for "
        Rub = Rub + taxyear
        PrintTopBox(e, Rub, 0)
        ' t stays 5 throughout, so t + 20 puts the dotted placeholder at x 25, the same column as
        ' category names.
        Dim t, y As Integer
        t = 5
        ' y is the vertical print position for the page. Every printed row advances it, and the
        ' page-full tests below compare it against limits between 900 and 1050.
        y = 65
        PFontName = "times new roman"
        PFontBold = True
        PFontItalic = True
        PFontSize = 8

        Dim GToText As String
        GToText = "Category totals are Ex-Tax and Personal "
        PrintText(e, GToText, 5, y, True)
        PFontName = "Arial"

        ' The column heading depends on the stage being resumed. Stages 0 to 11 use the expense
        ' and income headings, 13 (a break inside the bank list) repeats the bank headings, and 15
        ' onward use the other-trading headings. Stages 12 and 14 only get spacing, because their
        ' own blocks print the headings they need.
        If J < 12 Then

            PFontSize = 11
            y = y + 15
            GToText = "Category "
            PrintText(e, GToText, 40, y, True)

            GToText = "Code"
            PrintText(e, GToText, 245, y, True)

            GToText = "Expences"
            PrintText(e, GToText, 370, y, True)

            GToText = "Income"
            PrintText(e, GToText, 470, y, True)

            GToText = "Sub Total"
            PrintText(e, GToText, 550, y, True)

            GToText = "Total"
            PrintText(e, GToText, 685, y, True)
        Else
            ' This repeats the bank heading that stage 12 prints, for a page that continues the
            ' bank list.
            If J = 13 Then
                PFontItalic = True
                PFontBold = True
                PFontSize = 10
                y = y + 15
                GToText = "** BANKS **"
                PrintText(e, GToText, 5, y, True)

                GToText = "Assets"
                PrintText(e, GToText, 440, y, False)

                GToText = "Liabilities"
                PrintText(e, GToText, 535, y, False)

                PFontSize = 8
                y = y + 3

                GToText = "START BALANCE"
                PrintText(e, GToText, 210, y, False)

                GToText = "BANK BALANCE"
                PrintText(e, GToText, 355, y, False)

            End If
            If J > 14 Then
                PFontBold = True
                PFontItalic = True
                PFontSize = 11
                y = y + 15
                GToText = "Other Trading Balances"
                PrintText(e, GToText, 5, y, True)

                GToText = "Amounts"
                PrintText(e, GToText, 245, y, True)

                GToText = "Debit"
                PrintText(e, GToText, 380, y, True)

                GToText = "Credit"
                PrintText(e, GToText, 470, y, True)

                GToText = "Sub Total"
                PrintText(e, GToText, 550, y, True)

                GToText = "Total"
                PrintText(e, GToText, 685, y, True)
                PFontSize = 8
            End If
            If J = 14 Or J = 12 Then
                y = y + 15
            End If
        End If

        PFontSize = 8
        y = y + 19
        ' A heavy rule goes under the heading line, then the pen drops back to the thin width used
        ' for later subtotal rules.
        PDrawWidth = 1
        PrintLine(e, 0, y, 765, y)
        PDrawWidth = 0.25
        y = y + 3
        PFontItalic = False
        PFontBold = False
        ' Stage 0 runs only on the first page of a report. Assigning Nothing sets these numeric
        ' totals to zero. postot and negtot collect the figures printed in the 540 and 450
        ' columns, subtot holds the current group, tot the current section and Gtot the running
        ' grand total.
        If J = 0 Then
            PFontSize = 10
            PFontItalic = True
            PFontBold = True
            GToText = "** EXPENSES **"
            PrintText(e, GToText, 5, y, True)
            PFontSize = 8
            y = y + 18
            PFontItalic = False
            PFontBold = False
            postot = Nothing
            negtot = Nothing
            tot = Nothing
            subtot = Nothing
            Gtot = Nothing
            J = 1
            ' H is set here but is always overwritten from the group order string before it is
            ' used.
            H = 1
            I = 1
            cntH = 1
        End If
        ' Stage 1 lists expense categories 1 to 100 by group. It makes one full pass over all 100
        ' entries for each of the five groups, so a category appears only in the pass whose group
        ' number matches its own.
        If J = 1 Then
            While cntH <= 5
                ' Groups are taken in the order 1, 2, 4, 3, 5, not in numeric order. For example
                ' cntH = 3 reads the third character, giving H = 4. Because of this order, tot
                ' after group 4 covers groups 1, 2 and 4, and tot after group 3 covers groups 1 to
                ' 4.
                Dim temp As String = "12435"
                H = Val(Mid(temp, cntH, 1))

                While I <= 100
                    PFontSize = 8
                    PFontBold = False
                    ' A category is listed only when its group matches H and its catXtot value at
                    ' index 13 is nonzero. Rows whose value is zero are skipped without output.
                    If Val(cat0(I).catgroup0) = H And catXtot(I, 13) <> 0 Then
                        GToText = Trim(Str(I))
                        PrintText(e, GToText, 5, y, True)
                        ' A name of exactly XXX after trimming is replaced by a dotted leader, and
                        ' the category number is still printed before it.
                        If Trim(cat0(I).catnam0) <> "XXX" Then
                            PrintText(e, cat0(I).catnam0, 25, y, True)
                        Else
                            GToText = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                            PrintText(e, GToText, t + 20, y, True)
                        End If
                        ' The five checks compare the raw group text with the digits 1 to 5, so at
                        ' most one matches a row. Each builds a label from the group word, the
                        ' four Field values and catper0.
                        If cat0(I).catgroup0 = "1" Then
                            GToText = "General-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0)

                            PrintText(e, GToText, 220, y, True)
                        End If
                        If cat0(I).catgroup0 = "2" Then
                            GToText = "Sales-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0)
                            PrintText(e, GToText, 220, y, True)
                        End If

                        If cat0(I).catgroup0 = "3" Then
                            GToText = "Capital-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0)
                            PrintText(e, GToText, 220, y, True)
                        End If

                        If cat0(I).catgroup0 = "4" Then
                            GToText = "Miscs-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0)
                            PrintText(e, GToText, 220, y, True)
                        End If

                        If cat0(I).catgroup0 = "5" Then
                            GToText = "Taxes-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0)
                            PrintText(e, GToText, 220, y, True)
                        End If

                        ' Expenses are subtracted from subtot, so expense subtotals and tot come
                        ' out negative, while negtot takes the amount with its own sign. For
                        ' example, rows of 100 and 50 in group 1 leave subtot at -150 and add 150
                        ' to negtot.
                        subtot = subtot - catXtot(I, 13)
                        temptot = catXtot(I, 13)
                        negtot = negtot + temptot
                        GToText = Format(temptot, "currency")
                        PrintText(e, GToText, 450, y, False)
                        y = y + 12
                    End If
                    I = I + 1
                    If y > 1050 Then
                        pageNum = pageNum + 1
                        GoTo TheEnd
                    End If
                End While

                ' A group with no listed rows prints no subtotal line, but its zero still passes
                ' into Gtot and tot below.
                If subtot <> 0 Then
                    PFontSize = 8
                    PFontBold = False
                    y = y + 2
                    If H = 1 Then
                        GToText = "TOTAL GENERAL EXPENSES"
                        PrintText(e, GToText, 5, y, True)
                    End If
                    If H = 2 Then
                        GToText = "TOTAL COST OF SALES"
                        PrintText(e, GToText, 5, y, True)
                    End If

                    If H = 3 Then
                        GToText = "TOTAL CAPITAL ASSET PURCHASES"
                        PrintText(e, GToText, 5, y, True)
                    End If

                    If H = 4 Then
                        GToText = "TOTAL MISCELLANEOUS EXPENSES"
                        PrintText(e, GToText, 5, y, True)
                    End If

                    If H = 5 Then
                        GToText = "TOTAL OTHER TAX PAYMENTS"
                        PrintText(e, GToText, 5, y, True)
                    End If

                    GToText = Format(subtot, "currency")
                    PrintText(e, GToText, 640, y, False)
                    y = y + 15
                    PrintLine(e, Nothing, y, 640, y)
                    y = y + 5
                End If

                Gtot = Gtot + subtot
                tot = tot + subtot

                ' subtot is cleared so each group starts at zero, while tot keeps running across
                ' all five groups.
                subtot = Nothing
                ' Because of the group order, the H = 4 line follows groups 1, 2 and 4, and the H
                ' = 3 line follows those groups plus group 3. Both lines print tot, not the group
                ' subtotal, and both print even when their groups were empty.
                If H = 4 Then
                    PFontBold = True
                    GToText = "EXTAX BUSINESS EXPENSES TOTAL"
                    PrintText(e, GToText, 5, y, True)
                    GToText = Format(tot, "currency")
                    PrintText(e, GToText, 640, y, False)
                    PFontBold = False
                    y = y + 15
                    PrintLine(e, Nothing, y, 640, y)
                    y = y + 5
                End If
                If H = 3 Then
                    PFontBold = True
                    GToText = "EXTAX GROSS EXPENSES TOTAL"
                    PrintText(e, GToText, 5, y, True)
                    GToText = Format(tot, "currency")
                    PrintText(e, GToText, 640, y, False)
                    PFontBold = False
                    y = y + 15
                    PrintLine(e, Nothing, y, 640, y)
                    y = y + 5
                End If

                ' Moves to the next group and rescans from category 1.
                cntH = cntH + 1
                I = 1
            End While
            J = 2
        End If
        ' The expense GST row uses catXtax(151, 13). A positive value goes in the debit column and
        ' is subtracted from subtot. A negative value is shown as a positive figure in the credit
        ' column. For example, -10 prints 10 at 540, adds 10 to postot and makes subtot +10.
        If J = 2 Then
            GToText = "G.S.TAX IN BUSINESS EXPENSES"
            PrintText(e, GToText, 5, y, True)
            subtot = Nothing
            subtot = subtot - catXtax(151, 13)
            temptot = catXtax(151, 13)

            If temptot < 0 Then
                temptot = 0 - temptot
                postot = postot + temptot
                GToText = Format(temptot, "currency")
                PrintText(e, GToText, 540, y, False)
            Else
                negtot = negtot + temptot

                GToText = Format(temptot, "currency")
                PrintText(e, GToText, 450, y, False)
            End If

            GToText = Format(subtot, "currency")
            PrintText(e, GToText, 640, y, False)
            Gtot = Gtot + subtot
            tot = tot + subtot
            y = y + 15
            PrintLine(e, Nothing, y, 640, y)
            y = y + 5
            J = 3
        End If

        ' The page-full test comes after J has already moved to 4, so a break here resumes with
        ' the drawings row instead of repeating this total.
        If J = 3 Then
            PFontBold = True
            GToText = "GROSS BUSINESS EXPENSES"
            PrintText(e, GToText, 5, y, True)

            GToText = Format(tot, "currency")
            PrintText(e, GToText, 640, y, False)
            PFontBold = False
            y = y + 15
            PrintLine(e, Nothing, y, 640, y)
            y = y + 5
            J = 4
            If y > 1050 Then
                pageNum = pageNum + 1
                GoTo TheEnd
            End If
        End If

        ' Drawings from catper(151, 13) follow the same sign rules as the expense GST row and feed
        ' the same totals.
        If J = 4 Then
            PFontSize = 8
            PFontBold = False
            GToText = "PERSONAL (DRAWINGS)"
            PrintText(e, GToText, 5, y, True)
            subtot = Nothing
            subtot = subtot - catper(151, 13)
            temptot = catper(151, 13)

            If temptot < 0 Then
                temptot = 0 - temptot
                postot = postot + temptot
                GToText = Format(temptot, "currency")
                PrintText(e, GToText, 540, y, False)
            Else
                negtot = negtot + temptot
                GToText = Format(temptot, "currency")
                PrintText(e, GToText, 450, y, False)
            End If
            GToText = Format(subtot, "currency")
            PrintText(e, GToText, 640, y, False)
            Gtot = Gtot + subtot
            tot = tot + subtot
            y = y + 15
            PrintLine(e, Nothing, y, 640, y)
            y = y + 5
            J = 5
            If y > 1050 Then
                pageNum = pageNum + 1
                GoTo TheEnd
            End If
        End If
        ' The expense section total goes to column 760. temprub keeps it for the sub balance line,
        ' because tot and subtot are cleared right after.
        If J = 5 Then
            PFontBold = True
            GToText = "TOTAL EXPENSES"
            PrintText(e, GToText, 5, y, True)

            GToText = Format(tot, "currency")
            PrintText(e, GToText, 760, y, False)
            temprub = tot
            PFontBold = False
            y = y + 15
            tot = Nothing
            subtot = Nothing
            PDrawWidth = 1
            PrintLine(e, Nothing, y, 765, y)
            PDrawWidth = 0.25
            y = y + 5
            J = 6
            If y > 1050 Then
                pageNum = pageNum + 1
                GoTo TheEnd
            End If
        End If
        If J = 6 Then
            ' The income heading uses a lower limit of 1020, so it moves to a new page when less
            ' than 30 units of room remain.
            If y > 1020 Then
                pageNum = pageNum + 1
                GoTo TheEnd
            End If
            y = y - 5
            PFontItalic = True
            PFontBold = True
            PFontSize = 10
            PrintLine(e, Nothing, y, 765, y)
            y = y + 15
            GToText = "** INCOME **"
            PrintText(e, GToText, 5, y, True)
            PFontSize = 8
            y = y + 18
            PFontItalic = False
            PFontBold = False
            tot = Nothing
            subtot = Nothing
            ' Income categories occupy entries 101 to 150 of the same cat0 and catXtot tables.
            I = 101
            H = 1
            cntH = 1
            J = 7
        End If

        ' Stage 7 mirrors stage 1 for income, with the same group order and page-break handling.
        ' The difference is that amounts are added to subtot and postot and printed in the credit
        ' column, so income subtotals and tot come out positive.
        If J = 7 Then
            While cntH <= 5
                Dim temp As String = "12435"
                H = Val(Mid(temp, cntH, 1))

                While I <= 150
                    PFontSize = 8
                    PFontBold = False

                    If Val(cat0(I).catgroup0) = H And catXtot(I, 13) <> 0 Then
                        GToText = Trim(Str(I))
                        PrintText(e, GToText, 5, y, True)
                        If Trim(cat0(I).catnam0) <> "XXX" Then
                            PrintText(e, cat0(I).catnam0, 25, y, True)
                        Else
                            GToText = " . . . . . . . . . . . . . . . . . . . . . . . . . "
                            PrintText(e, GToText, t + 20, y, True)
                        End If

                        If cat0(I).catgroup0 = "1" Then
                            GToText = "General-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0)
                            PrintText(e, GToText, 220, y, True)
                        End If
                        If cat0(I).catgroup0 = "2" Then
                            GToText = "Sales-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0)
                            PrintText(e, GToText, 220, y, True)
                        End If

                        If cat0(I).catgroup0 = "3" Then
                            GToText = "Capital-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0)
                            PrintText(e, GToText, 220, y, True)
                        End If

                        If cat0(I).catgroup0 = "4" Then
                            GToText = "Miscs-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0)
                            PrintText(e, GToText, 220, y, True)
                        End If

                        If cat0(I).catgroup0 = "5" Then
                            GToText = "Taxes-" & Trim(cat0(I).Field10) & "," & Trim(cat0(I).Field20) & "," & Trim(cat0(I).Field30) & "," & Trim(cat0(I).Field40) & "-" & Trim(cat0(I).catper0)
                            PrintText(e, GToText, 220, y, True)
                        End If

                        subtot = subtot + catXtot(I, 13)
                        temptot = catXtot(I, 13)
                        postot = postot + temptot
                        GToText = Format(temptot, "currency")
                        PrintText(e, GToText, 540, y, False)
                        y = y + 12
                    End If
                    I = I + 1
                    If y > 1050 Then
                        pageNum = pageNum + 1
                        GoTo TheEnd
                    End If
                End While
                PFontSize = 8
                PFontBold = False
                If subtot <> 0 Then
                    y = y + 2
                    If H = 1 Then
                        GToText = "TOTAL GENERAL INCOME"
                        PrintText(e, GToText, 5, y, True)
                    End If
                    If H = 2 Then
                        GToText = "TOTAL SALES INCOME"
                        PrintText(e, GToText, 5, y, True)
                    End If

                    If H = 3 Then
                        GToText = "TOTAL CAPITAL ASSET SALES"
                        PrintText(e, GToText, 5, y, True)
                    End If

                    If H = 4 Then
                        GToText = "TOTAL MISCELLANEOUS INCOME"
                        PrintText(e, GToText, 5, y, True)
                    End If

                    If H = 5 Then
                        GToText = "TOTAL OTHER TAX REFUNDS"
                        PrintText(e, GToText, 5, y, True)
                    End If

                    GToText = Format(subtot, "currency")
                    PrintText(e, GToText, 640, y, False)
                    y = y + 15
                    PrintLine(e, Nothing, y, 640, y)
                    y = y + 5

                End If
                Gtot = Gtot + subtot
                tot = tot + subtot
                subtot = Nothing
                If H = 4 Then
                    PFontBold = True
                    GToText = "EXTAX BUSINESS INCOME TOTAL"
                    PrintText(e, GToText, 5, y, True)
                    GToText = Format(tot, "currency")
                    PrintText(e, GToText, 640, y, False)
                    PFontBold = False
                    y = y + 15
                    PrintLine(e, Nothing, y, 640, y)
                    y = y + 5
                End If
                If H = 3 Then
                    PFontBold = True
                    GToText = "EXTAX GROSS INCOME TOTAL"
                    PrintText(e, GToText, 5, y, True)
                    GToText = Format(tot, "currency")
                    PrintText(e, GToText, 640, y, False)
                    PFontBold = False
                    y = y + 15
                    PrintLine(e, Nothing, y, 640, y)
                    y = y + 5
                End If
                cntH = cntH + 1
                ' Each income group rescans from entry 101.
                I = 101
            End While
            J = 8
        End If

        ' Income GST from catXtax(152, 13) uses the reverse of the expense GST rule. A positive
        ' value is added to subtot and credited at 540. A negative value is shown as a positive
        ' debit at 450 and added to negtot.
        If J = 8 Then
            GToText = "G.S.TAX IN BUSINESS INCOME"
            PrintText(e, GToText, 5, y, True)
            subtot = Nothing
            subtot = subtot + catXtax(152, 13)
            temptot = catXtax(152, 13)

            If temptot < 0 Then
                temptot = 0 - temptot
                negtot = negtot + temptot
                GToText = Format(temptot, "currency")
                PrintText(e, GToText, 450, y, False)
            Else
                postot = postot + temptot
                GToText = Format(temptot, "currency")
                PrintText(e, GToText, 540, y, False)
            End If

            GToText = Format(subtot, "currency")
            PrintText(e, GToText, 640, y, False)
            Gtot = Gtot + subtot
            tot = tot + subtot
            y = y + 15
            PrintLine(e, Nothing, y, 640, y)
            y = y + 5
            J = 9
        End If

        If J = 9 Then
            PFontBold = True
            GToText = "GROSS BUSINESS INCOME"
            PrintText(e, GToText, 5, y, True)

            GToText = Format(tot, "currency")
            PrintText(e, GToText, 640, y, False)
            PFontBold = False
            y = y + 15
            PrintLine(e, Nothing, y, 640, y)
            y = y + 5
            J = 10
            If y > 1050 Then
                pageNum = pageNum + 1
                GoTo TheEnd
            End If
        End If

        ' Personal injection from catper(152, 13) follows the same sign rule as income GST.
        If J = 10 Then
            PFontSize = 8
            PFontBold = False

            GToText = "PERSONAL INJECTION"
            PrintText(e, GToText, 5, y, True)

            subtot = Nothing
            subtot = subtot + catper(152, 13)
            temptot = catper(152, 13)

            If temptot < 0 Then
                temptot = 0 - temptot
                negtot = negtot + temptot
                GToText = Format(temptot, "currency")
                PrintText(e, GToText, 450, y, False)
            Else
                postot = postot + temptot
                GToText = Format(temptot, "currency")
                PrintText(e, GToText, 540, y, False)
            End If
            GToText = Format(subtot, "currency")
            PrintText(e, GToText, 640, y, False)
            Gtot = Gtot + subtot
            tot = tot + subtot
            y = y + 15
            PrintLine(e, Nothing, y, 640, y)
            y = y + 5
            J = 11
            If y > 1050 Then
                pageNum = pageNum + 1
                GoTo TheEnd
            End If
        End If

        ' This stage has no page-full test of its own and prints wherever the previous stage left
        ' y.
        If J = 11 Then
            y = y + 5
            PFontBold = True
            PFontSize = 8
            GToText = "TOTAL INCOME"
            PrintText(e, GToText, 5, y, True)
            GToText = Format(tot, "currency")
            PrintText(e, GToText, 760, y, False)
            PFontBold = False
            y = y + 15
            PDrawWidth = 1
            PrintLine(e, Nothing, y, 765, y)
            y = y + 10
            PDrawWidth = 0.25
            J = 12
        End If

        If J = 12 Then
            ' Breaks the page when y exceeds 1000, so the sub balance line and the bank headings
            ' below it start together on a page.
            If y > 1000 Then
                pageNum = pageNum + 1
                GoTo TheEnd
            End If
            PFontBold = True
            GToText = "SUB BALANCE TOTALS"
            PrintText(e, GToText, 5, y, True)
            ' Nothing - temprub negates the expense total, giving its size as a positive debit
            ' figure. For example, expenses of -500 and income of 800 print 500 at 450, 800 at
            ' 540, and 800 - 500 = 300 at 760.
            GToText = Format(Nothing - temprub, "currency")
            PrintText(e, GToText, 450, y, False)
            GToText = Format(tot, "currency")
            PrintText(e, GToText, 540, y, False)
            GToText = Format(tot - (Nothing - temprub), "currency")
            PrintText(e, GToText, 760, y, False)
            y = y + 15
            PDrawWidth = 1
            PrintLine(e, Nothing, y, 765, y)
            y = y + 15
            PDrawWidth = 0.25
            PFontItalic = True
            PFontSize = 10
            GToText = "** BANKS **"
            PrintText(e, GToText, 5, y, True)

            GToText = "Assets"
            PrintText(e, GToText, 440, y, False)

            GToText = "Liabilities"
            PrintText(e, GToText, 535, y, False)

            PFontSize = 8
            y = y + 3

            GToText = "START BALANCE"
            PrintText(e, GToText, 210, y, False)

            GToText = "BANK BALANCE"
            PrintText(e, GToText, 355, y, False)
            y = y + 17
            PFontItalic = False
            PFontBold = False
            ' tot and subtot are reused below: tot for the sum of bank start balances and subtot
            ' for the sum of bank movements.
            tot = Nothing
            subtot = Nothing
            I = 1
            H = 1
            J = 13
        End If
        ' These two persist between calls and are reset when the bank list starts at I = 1, so
        ' after a page break inside the bank list they still hold every row printed.
        Static datest, topos As Decimal
        If I = 1 Then
            datest = Nothing
            topos = Nothing
        End If
        If J = 13 Then
            While I <= 40
                If y > 1050 Then
                    pageNum = pageNum + 1
                    GoTo TheEnd
                End If
                PFontSize = 8
                PFontBold = False
                ' A bank is listed when it has a movement in banktot or a nonzero start balance.
                ' The start balance is text in start0 and is read through Val.
                If banktot(I) <> 0 Or Val(start0(I)) <> 0 Then
                    PrintText(e, bank0(I).bankname0, 5, y, True)

                    GToText = Format(Val(start0(I)), "currency")
                    PrintText(e, GToText, 215, y, False)

                    ' Val returns a Double, so the start balance is converted to Decimal before it
                    ' is added to tot.
                    tot = tot + CDec(Val(start0(I)))

                    ' The closing balance is start plus movement. For example, a start of 1000 and
                    ' a movement of -250 print 750 at 360 and 250 in the credit column.
                    GToText = Format((Val(start0(I)) + banktot(I)), "currency")
                    PrintText(e, GToText, 360, y, False)

                    subtot = subtot + banktot(I)
                    temptot = banktot(I)
                    ' Only the movement is split by sign. A negative movement adds to postot and
                    ' topos in the credit column, and a positive one adds to negtot and datest in
                    ' the debit column. The start balance feeds neither.
                    If temptot < 0 Then
                        temptot = 0 - temptot
                        postot = postot + temptot
                        topos = topos + temptot
                        GToText = Format(temptot, "currency")
                        PrintText(e, GToText, 540, y, False)

                    Else
                        negtot = negtot + temptot
                        datest = datest + temptot
                        GToText = Format(temptot, "currency")
                        PrintText(e, GToText, 450, y, False)
                    End If
                    y = y + 12
                End If
                I = I + 1
            End While
            ' Short rules close off each bank column above the total row.
            PrintLine(e, 130, y, 215, y)
            PrintLine(e, 275, y, 360, y)
            PrintLine(e, 375, y, 450, y)
            PrintLine(e, 465, y, 541, y)

            y = y + 5
            PFontBold = True
            ' The total row shows the summed start balances at 215, the total closing balance at
            ' 360, the debit and credit movements at 450 and 540 from the static totals, and the
            ' net movement at 640 and 760.
            GToText = Format(tot, "currency")
            PrintText(e, GToText, 215, y, False)
            GToText = Format(subtot + tot, "currency")
            PrintText(e, GToText, 360, y, False)
            GToText = Format(subtot, "currency")
            PrintText(e, GToText, 760, y, False)
            GToText = Format(datest, "currency")
            PrintText(e, GToText, 450, y, False)
            GToText = Format(topos, "currency")
            PrintText(e, GToText, 540, y, False)

            PFontBold = False
            GToText = Format(subtot, "currency")
            PrintText(e, GToText, 640, y, False)

            ' Gtot so far holds the net of the expense and income sections. Subtracting the net
            ' bank movement leaves their difference, which is printed below as the trial balance
            ' to banks. For example, a net of 300 against a bank movement of 300 leaves 0.
            Gtot = Gtot - subtot

            y = y + 15
            PDrawWidth = 1
            PrintLine(e, Nothing, y, 765, y)
            y = y + 5
            PFontItalic = True
            PFontBold = True
            PFontSize = 10
            GToText = "*TRIAL BALANCE TO BANKS*"
            PrintText(e, GToText, 5, y, True)
            PFontItalic = False
            PFontSize = 8
            y = y + 2
            ' negtot and postot here include every debit and credit figure from the category, GST,
            ' personal and bank rows.
            GToText = Format(negtot, "currency")
            PrintText(e, GToText, 450, y, False)
            GToText = Format(postot, "currency")
            PrintText(e, GToText, 540, y, False)
            GToText = Format(Gtot, "currency")
            PrintText(e, GToText, 760, y, False)
            y = y + 18
            PFontBold = False
            PrintLine(e, Nothing, y, 765, y)
            y = y + 4
            PrintLine(e, Nothing, y, 765, y)
            y = y + 5
            J = 14
        End If

        'all trial data must have been sent to screen then - so publish it and finish
        If debcredYes <> 6 And stockYes <> 6 Then
            y = y + 5
            PDrawWidth = 0.25
            PFontItalic = False
            negtot = Nothing
            postot = Nothing
            ' subtot + tot is the bank movement plus the start balances, which is the total
            ' closing bank balance. Its sign picks the liabilities or assets label, and its size
            ' goes in the 360 column.
            temptot = subtot + tot
            Gtot = subtot + tot
            If temptot < 0 Then
                temptot = 0 - temptot
                negtot = negtot + temptot
                GToText = "BANK TOTAL LIABILITIES"
                PrintText(e, GToText, 5, y, True)
                GToText = Format(Gtot, "currency")
                PrintText(e, GToText, 760, y, False)
                PFontBold = False
                GToText = Format(temptot, "currency")
                PrintText(e, GToText, 360, y, False)
            Else
                postot = postot + temptot
                GToText = "BANK TOTAL ASSETS"
                PrintText(e, GToText, 5, y, True)
                GToText = Format(Gtot, "currency")
                PrintText(e, GToText, 760, y, False)
                PFontBold = False
                GToText = Format(temptot, "currency")
                PrintText(e, GToText, 360, y, False)
            End If

            PFontItalic = False
            y = y + 15
            PrintLine(e, Nothing, y, 765, y)

            tot = Nothing
            subtot = Nothing

            J = Nothing
            Gtot = Nothing
            postot = Nothing
            negtot = Nothing
            temptot = Nothing
            ' Clearing pageNum makes TheEnd take its final branch, which also clears J, so the
            ' next call begins a new report.
            pageNum = Nothing

            GoTo TheEnd
        End If

        If J = 14 Then
            ' Stage 14 is reached only when debcredYes or stockYes equals 6. It breaks the page
            ' when y exceeds 900, a lower limit than the other stages use.
            If y > 900 Then
                pageNum = pageNum + 1
                GoTo TheEnd
            End If
            PFontBold = True
            PFontItalic = True
            PFontSize = 11
            y = y + 25
            GToText = "Other Trading Balances"
            PrintText(e, GToText, 5, y, True)

            GToText = "Amounts"
            PrintText(e, GToText, 245, y, True)

            GToText = "Debit"
            PrintText(e, GToText, 380, y, True)

            GToText = "Credit"
            PrintText(e, GToText, 470, y, True)

            GToText = "Sub Total"
            PrintText(e, GToText, 550, y, True)

            GToText = "Total"
            PrintText(e, GToText, 685, y, True)
            PFontSize = 8
            y = y + 19
            PrintLine(e, Nothing, y, 765, y)
            y = y + 5
            PDrawWidth = 0.25
            PFontItalic = False
            ' negtot, postot and Gtot restart here, so the figures printed at stages 17 and 19
            ' begin from the bank closing total instead of the category sums.
            negtot = Nothing
            postot = Nothing
            temptot = subtot + tot
            Gtot = subtot + tot
            ' Unlike the block above, the size goes into a debit or credit column. A negative
            ' closing balance goes to 450 and negtot, and a positive one to 540 and postot.
            If temptot < 0 Then
                temptot = 0 - temptot
                negtot = negtot + temptot
                GToText = "BANK TOTAL LIABILITIES"
                PrintText(e, GToText, 5, y, True)
                GToText = Format(Gtot, "currency")
                PrintText(e, GToText, 760, y, False)
                PFontBold = False
                GToText = Format(temptot, "currency")
                PrintText(e, GToText, 450, y, False)
            Else
                postot = postot + temptot
                GToText = "BANK TOTAL ASSETS"
                PrintText(e, GToText, 5, y, True)
                GToText = Format(Gtot, "currency")
                PrintText(e, GToText, 760, y, False)
                PFontBold = False
                GToText = Format(temptot, "currency")
                PrintText(e, GToText, 540, y, False)
            End If

            PFontItalic = False
            y = y + 15
            PrintLine(e, Nothing, y, 765, y)

            ' subtot is cleared so it can hold the debtors and creditors variation.
            tot = Nothing
            subtot = Nothing

            J = 15
        End If

        If J = 15 Then
            ' Stages 15 to 19 each advance J even when their flag is not 6, so sections that are
            ' turned off are passed over without printing.
            If debcredYes = 6 Then
                If y > 1020 Then
                    pageNum = pageNum + 1
                    GoTo TheEnd
                End If
                PFontBold = True
                PFontItalic = True
                y = y + 5
                PFontSize = 9
                GToText = "** DEBTORS **"
                PrintText(e, GToText, 5, y, True)
                y = y + 15
                PFontSize = 8
                PFontItalic = False
                PFontBold = False
                GToText = "Ex-Tax Income not received"
                PrintText(e, GToText, 5, y, True)
                ' Debtor amounts are added to Gtot and subtot. A positive amount goes to postot
                ' and the 540 column, and a negative one goes as a positive figure to negtot and
                ' 450.
                Gtot = Gtot + debXtot
                subtot = subtot + debXtot
                temptot = debXtot
                If temptot < 0 Then
                    temptot = 0 - temptot
                    negtot = negtot + temptot
                    GToText = Format(temptot, "currency")
                    PrintText(e, GToText, 450, y, False)
                Else
                    postot = postot + temptot
                    GToText = Format(temptot, "currency")
                    PrintText(e, GToText, 540, y, False)
                End If
                y = y + 12
                GToText = "Income GST not received"
                PrintText(e, GToText, 5, y, True)
                Gtot = Gtot + debtottax
                subtot = subtot + debtottax
                temptot = debtottax
                If temptot < 0 Then
                    temptot = 0 - temptot
                    negtot = negtot + temptot
                    GToText = Format(temptot, "currency")
                    PrintText(e, GToText, 450, y, False)
                Else
                    postot = postot + temptot
                    GToText = Format(temptot, "currency")
                    PrintText(e, GToText, 540, y, False)
                End If
                y = y + 12
                PFontBold = True
                GToText = "TOTAL DEBTORS INVOICES"
                PrintText(e, GToText, 5, y, True)
                GToText = Format(debXtot + debtottax, "currency")
                PrintText(e, GToText, 640, y, False)
                PFontBold = False
                y = y + 15
                PrintLine(e, Nothing, y, 640, y)
            End If
            J = 16
        End If

        If J = 16 Then
            If debcredYes = 6 Then
                If y > 1050 Then
                    pageNum = pageNum + 1
                    GoTo TheEnd
                End If

                PFontSize = 8
                PFontBold = False
                y = y + 5
                PFontBold = True
                PFontItalic = True
                PFontSize = 9
                GToText = "** CREDITORS **"
                PrintText(e, GToText, 5, y, True)
                y = y + 15
                PFontSize = 8
                PFontItalic = False
                PFontBold = False
                GToText = "Ex-Tax Expenses not paid"
                PrintText(e, GToText, 5, y, True)
                ' Creditor amounts are subtracted from Gtot and subtot, since Nothing - x is the
                ' negation of x, and a positive amount is placed in the debit column. For example,
                ' debtors of 200 + 20 and creditors of 150 + 15 leave the variation in subtot at
                ' 55.
                Gtot = Gtot + (Nothing - credXtot)
                subtot = subtot + (Nothing - credXtot)
                temptot = credXtot
                If temptot < 0 Then
                    temptot = 0 - temptot
                    postot = postot + temptot
                    GToText = Format(temptot, "currency")
                    PrintText(e, GToText, 540, y, False)
                Else
                    negtot = negtot + temptot
                    GToText = Format(temptot, "currency")
                    PrintText(e, GToText, 450, y, False)
                End If
                y = y + 12
                GToText = "Expenses GST not paid"
                PrintText(e, GToText, 5, y, True)
                Gtot = Gtot + (Nothing - credtottax)
                subtot = subtot + (Nothing - credtottax)
                temptot = credtottax
                If temptot < 0 Then
                    temptot = 0 - temptot
                    postot = postot + temptot
                    GToText = Format(temptot, "currency")
                    PrintText(e, GToText, 540, y, False)
                Else
                    negtot = negtot + temptot
                    GToText = Format(temptot, "currency")
                    PrintText(e, GToText, 450, y, False)
                End If
                y = y + 12
                PFontBold = True
                GToText = "TOTAL CREDITORS BILLS"
                PrintText(e, GToText, 5, y, True)
                ' The creditors total is printed negated, matching the way it was applied to Gtot.
                GToText = Format(Nothing - (credXtot + credtottax), "currency")
                PrintText(e, GToText, 640, y, False)
                y = y + 15
                PrintLine(e, Nothing, y, 640, y)
                y = y + 5

                GToText = "DEBTORS & CREDITORS VARIATION"
                PrintText(e, GToText, 5, y, True)
                GToText = Format(subtot, "currency")
                PrintText(e, GToText, 760, y, False)
                PFontBold = False
                y = y + 15
                PrintLine(e, Nothing, y, 765, y)
                y = y + 5
            End If
            J = 17
        End If

        If J = 17 Then
            If debcredYes = 6 Then
                If y > 1050 Then
                    pageNum = pageNum + 1
                    GoTo TheEnd
                End If

                PFontBold = True
                PFontSize = 8

                ' Gtot is now the bank closing balance adjusted by debtors and creditors. Its sign
                ' picks the liabilities or assets label, and the printed figure keeps its sign.
                If Gtot < 0 Then
                    GToText = "TOTAL MONETARY LIABILITIES"
                    PrintText(e, GToText, 5, y, True)
                    GToText = Format(Gtot, "currency")
                    PrintText(e, GToText, 760, y, False)
                Else
                    GToText = "TOTAL MONETARY ASSETS"
                    PrintText(e, GToText, 5, y, True)
                    GToText = Format(Gtot, "currency")
                    PrintText(e, GToText, 760, y, False)
                End If
                GToText = Format(negtot, "currency")
                PrintText(e, GToText, 450, y, False)
                GToText = Format(postot, "currency")
                PrintText(e, GToText, 540, y, False)
                y = y + 15
                PDrawWidth = 1
                PrintLine(e, Nothing, y, 765, y)
                ' A second rule 4 units lower gives a double underline under the monetary total.
                y = y + 4
                PrintLine(e, Nothing, y, 765, y)

                PDrawWidth = 0.25

            End If
            J = 18
        End If

        If J = 18 Then
            If stockYes = 6 Then
                If y > 1020 Then
                    pageNum = pageNum + 1
                    GoTo TheEnd
                End If
                PFontBold = True
                PFontItalic = True
                y = y + 5
                PFontSize = 9
                GToText = "** STOCK INVENTORY **"
                PrintText(e, GToText, 5, y, True)
                y = y + 15
                PFontSize = 8
                PFontItalic = False
                PFontBold = False
                GToText = "Stock year start total"
                PrintText(e, GToText, 5, y, True)
                ' Entry 41 of start0, just past the 40 bank rows, supplies the stock start value.
                GToText = Format(Val(start0(41)), "currency")
                PrintText(e, GToText, 360, y, False)
                y = y + 12
                GToText = "Stock Variation"
                PrintText(e, GToText, 5, y, True)
                ' The variation is current stock minus start. For example, stock of 900 against a
                ' start of 700 prints 200.
                GToText = Format(totstock - Val(start0(41)), "currency")
                PrintText(e, GToText, 360, y, False)
                y = y + 12
                PFontBold = True
                GToText = "Stock current inventory"
                PrintText(e, GToText, 5, y, True)
                ' Only the current stock value changes Gtot and the debit or credit totals. The
                ' start and variation lines do not change any total.
                Gtot = Gtot + totstock
                temptot = totstock
                PFontBold = False
                If temptot < 0 Then
                    temptot = 0 - temptot
                    negtot = negtot + temptot
                    GToText = Format(temptot, "currency")
                    PrintText(e, GToText, 450, y, False)
                Else
                    postot = postot + temptot
                    GToText = Format(temptot, "currency")
                    PrintText(e, GToText, 540, y, False)
                End If
                GToText = Format(totstock, "currency")
                PrintText(e, GToText, 640, y, False)
                y = y + 15
                PrintLine(e, Nothing, y, 640, y)
                y = y + 5
            End If
            J = 19
        End If

        If J = 19 Then
            If stockYes = 6 Then
                If y > 1050 Then
                    pageNum = pageNum + 1
                    GoTo TheEnd
                End If

                PFontBold = True
                PFontSize = 8
                GToText = "TOTAL MONETARY WITH STOCK VALUE BALANCE"
                PrintText(e, GToText, 5, y, True)
                GToText = Format(Gtot, "currency")
                PrintText(e, GToText, 760, y, False)
                GToText = Format(negtot, "currency")
                PrintText(e, GToText, 450, y, False)
                GToText = Format(postot, "currency")
                PrintText(e, GToText, 540, y, False)
                y = y + 15
                PDrawWidth = 1
                PrintLine(e, Nothing, y, 765, y)
                y = y + 4
                PrintLine(e, Nothing, y, 765, y)
                PDrawWidth = 0.25
            End If
            ' Totals are cleared here, and J is cleared at TheEnd.
            tot = Nothing
            subtot = Nothing
            negtot = Nothing
            postot = Nothing
            Gtot = Nothing
            ' J is left at 19 here so TheEnd shortens the rule at 215, then clears it.
            J = 19

        End If

        ' Reaching this line means every stage finished on this call. pageNum counts breaks since
        ' the report began and is not cleared when a page breaks, so it must be cleared here for
        ' TheEnd to treat this page as the last one.
        pageNum = Nothing
' TheEnd runs on every page. It draws the frame rules from y = 99 down to the current y at x
' positions 0, 215, 360, 450, 540, 640 and 765, with heavier rules at the outer edges.
TheEnd:
        PDrawWidth = 1
        PrintLine(e, Nothing, 99, Nothing, y)
        PDrawWidth = 0.25
        If J = 19 Then
            PrintLine(e, 215, 99, 215, y - 25)
        Else
            PrintLine(e, 215, 99, 215, y)
        End If
        PrintLine(e, 360, 99, 360, y)
        PrintLine(e, 450, 99, 450, y)
        PrintLine(e, 540, 99, 540, y)
        PrintLine(e, 640, 99, 640, y)
        PDrawWidth = 1
        PrintLine(e, 765, 99, 765, y)
        ' pageNum above zero means this page stopped early. A thin bottom rule and a continuation
        ' notice are printed, and J, I, cntH and all totals are kept for the next call. Otherwise
        ' the bottom rule keeps the heavy width and J is cleared, so the next call begins again at
        ' stage 0.
        If pageNum > 0 Then
            PDrawWidth = 0.25
            PrintLine(e, Nothing, y, 765, y)
            y = y + 10
            GToText = "*** MORE ON NEXT PAGE ***"
            PrintText(e, GToText, 5, y, True)
        Else
            PrintLine(e, Nothing, y, 765, y)
            PDrawWidth = 0.25
            J = Nothing
        End If

        Exit Sub
' ErrAttach reports the error number and text in a message box and clears pageNum, while J and the
' totals keep their values.
ErrAttach:
        MsgBox(" Error in document " & Str(Err.Number) & Err.Description)
        pageNum = Nothing

    End Sub
End Class
End Namespace
